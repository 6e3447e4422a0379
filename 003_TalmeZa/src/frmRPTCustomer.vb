Imports System.Data.OleDb

''' <summary>
''' Shows the customer report for the SQL last built on frmCusSeek.
''' </summary>
Public Class frmRPTCustomer

    Private Sub frmRPTCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim cmdReport As Object
            Dim dsTalmeZa As New dsTalmeZa
            Dim rdsDataSource As Microsoft.Reporting.WinForms.ReportDataSource

            'Active fill the data table anable the bingding in the report viewer.

            Dim sql As String = frmCusSeek.sql
            cmdReport = New OleDbCommand(sql, connDB)

            Dim dtrReport As OleDbDataReader = cmdReport.ExecuteReader

            dsTalmeZa.dtCustomer.Clear()
            ' Reset discards the designer's data source and report path, so both are added again
            ' below.
            Me.ReportViewer1.Reset()
            'Finally fill the shema.
            dsTalmeZa.dtCustomer.Load(dtrReport)
            'Assign the instance of data source
            rdsDataSource = New Microsoft.Reporting.WinForms.ReportDataSource

            'Assign the instance of report data source
            rdsDataSource.Name = "dsTalmeZa_dtCustomer"

            ' Must equal the dataset name declared in rptCustomer.rdlc.
            rdsDataSource.Value = dsTalmeZa.dtCustomer

            'Request the information for the report usage
            Me.ReportViewer1.LocalReport.DataSources.Add(rdsDataSource)

            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "TalmeZa.rptCustomer.rdlc"

            'tell the reportviewer to complete the report
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception

            ' Shows only the message, without the stack trace.
            MessageBox.Show(ex.Message)

        End Try

    End Sub
End Class
