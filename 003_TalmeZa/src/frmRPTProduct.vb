Imports System.Data.OleDb

''' <summary>
''' Shows the product report for the SQL last built on frmProSeek.
''' </summary>
Public Class frmRPTProduct


    Private Sub frmRPTProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim cmdReport As Object
            Dim dsTalmeZa As New dsTalmeZa
            Dim rdsDataSource As Microsoft.Reporting.WinForms.ReportDataSource

            'Active fill the data table anable the bingding in the report viewer.
            Dim sql As String = frmProSeek.sql

            ' connDB must already be open, or ExecuteReader throws and the catch reports it.
            cmdReport = New OleDbCommand(sql, connDB)

            Dim dtrReport As OleDbDataReader = cmdReport.ExecuteReader

            dsTalmeZa.dtProduct.Clear()
            Me.ReportViewer1.Reset()
            'Finally fill the shema.
            dsTalmeZa.dtProduct.Load(dtrReport)
            'Assign the instance of data source
            rdsDataSource = New Microsoft.Reporting.WinForms.ReportDataSource

            'Assign the instance of report data source
            rdsDataSource.Name = "dsTalmeZa_dtProduct"

            ' Must equal the dataset name declared in the product report.
            rdsDataSource.Value = dsTalmeZa.dtProduct

            'Request the information for the report usage
            Me.ReportViewer1.LocalReport.DataSources.Add(rdsDataSource)

            ' Must match the embedded resource name exactly as spelled here.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "TalmeZa.rptPrduct.rdlc"

            'tell the reportviewer to complete the report
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception

            MessageBox.Show(ex.ToString())

        End Try

    End Sub
End Class
