Imports System.Data.OleDb

''' <summary>
''' Shows the visit report for the SQL last built on frmBFSeek.
''' </summary>
Public Class frmRPTBF

    Private Sub frmRPTBF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim cmdReport As Object
            Dim dsTalmeZa As New dsTalmeZa
            Dim rdsDataSource As Microsoft.Reporting.WinForms.ReportDataSource

            'Active fill the data table anable the bingding in the report viewer.
            Dim sql As String = frmBFSeek.sql
            ' connDB must already be open, or ExecuteReader throws and the catch reports it.
            cmdReport = New OleDbCommand(sql, connDB)

            Dim dtrReport As OleDbDataReader = cmdReport.ExecuteReader

            dsTalmeZa.dtVisit.Clear()
            ' Reset drops earlier data sources and the report path, so both are set after it.
            Me.ReportViewer1.Reset()
            'Finally fill the shema.
            dsTalmeZa.dtVisit.Load(dtrReport)
            'Assign the instance of data source
            rdsDataSource = New Microsoft.Reporting.WinForms.ReportDataSource

            'Assign the instance of report data source
            rdsDataSource.Name = "dsTalmeZa_dtVisit"

            ' Must equal the dataset name declared in rptBF.rdlc.
            rdsDataSource.Value = dsTalmeZa.dtVisit

            'Request the information for the report usage
            Me.ReportViewer1.LocalReport.DataSources.Add(rdsDataSource)

            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "TalmeZa.rptBF.rdlc"

            'tell the reportviewer to complete the report
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception

            MessageBox.Show(ex.ToString())

        End Try

    End Sub
End Class
