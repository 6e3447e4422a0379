' Shows an order report in a ReportViewer: on load, the query text held in frmSaleSeek.sql runs
' against connDB, and its rows fill the orders table of a typed dataset that feeds the embedded
' rptOrder report. Subreports and drillthrough reports each get their own fresh read of the
' orderdetail table, opened on demand by the viewer.
Imports Microsoft.Reporting.WinForms

Public Class frmPRTOrder

    Private Sub frmPRTOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rd As OleDb.OleDbDataReader = Nothing
        Try
            Dim ds As New dsTalmeZa
            Dim rds As ReportDataSource
            Dim sql As String = frmSaleSeek.sql

            Dim cmd As Object = New OleDb.OleDbCommand(sql, connDB)
            rd = cmd.ExecuteReader

            ds.orders.Clear()
            ' Reset clears any earlier report definition and data sources, so the single source
            ' added below is the only one.
            ReportViewer1.Reset()
            ds.orders.Load(rd)

            rds = New ReportDataSource
            ' This name must match the dataset name inside the rdlc, or the report finds no data.
            rds.Name = "dsTalmeZa_orders"
            rds.Value = ds.orders

            ' Attached before RefreshReport, because subreports ask for their data while the
            ' report is processed.
            AddHandler ReportViewer1.LocalReport.SubreportProcessing, AddressOf SubreportProcessingEventHandler
            ReportViewer1.LocalReport.DataSources.Add(rds)
            ReportViewer1.LocalReport.ReportEmbeddedResource = "TalmeZa.rptOrder.rdlc"
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            If rd IsNot Nothing Then rd.Close()
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Public Sub SubreportProcessingEventHandler(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)

        ' The query has no filter, so each subreport call receives every orderdetail row,
        ' whichever order it belongs to.
        Dim sql As String = "SELECT id, orderID, serial, name, spec, unit, price, discount, amount FROM orderdetail"

        Dim cmd As New OleDb.OleDbCommand(sql, connDB)
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        da.SelectCommand = cmd
        da.Fill(ds, "orderDetail")
        e.DataSources.Add(New ReportDataSource("dsTalmeZa_orderdetail", ds.Tables("orderDetail")))

    End Sub

    Private Sub ReportViewer1_Drillthrough(ByVal sender As Object, ByVal e As Microsoft.Reporting.WinForms.DrillthroughEventArgs) Handles ReportViewer1.Drillthrough
        ' Drillthrough hands over the target report, which needs its data added here before it
        ' renders.
        Dim lr As LocalReport = CType(e.Report, LocalReport)
        Dim sql As String = "SELECT id, orderID, serial, name, spec, unit, price, discount, amount FROM orderdetail"

        Dim cmd As New OleDb.OleDbCommand(sql, connDB)
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        da.SelectCommand = cmd
        da.Fill(ds, "orderDetail")
        lr.DataSources.Add(New ReportDataSource("dsTalmeZa_orderdetail", ds.Tables("orderDetail")))

    End Sub
End Class
