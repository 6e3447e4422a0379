Imports System.Data.OleDb
Public Class frmSaleSeek
    Public daOrder As New OleDbDataAdapter
    ''' <summary>
    ''' The builder generates the DELETE used by Update from whatever SelectCommand daOrder holds at
    ''' that moment, so every query bound here must keep a key column in its select list.
    ''' </summary>
    Private cbOrder As New OleDbCommandBuilder(daOrder)
    Public dsOrder As New DataSet
    Public sql As String

    Private Sub frmSaleSeek_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ToolStripTextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' This runs each time the window regains focus, so the grid is re-queried after a dialog
    ''' opened from here closes.
    ''' </summary>
    Private Sub frmSaleSeek_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' "全部" drops the state filter; any other combo text is matched literally against the state
        ' column.
        If ToolStripComboBox1.Text = "全部" Then
            ' Single quotes are doubled so typed text stays inside the string literal. Empty text
            ' gives like '%%', which matches every non-null orderid or linkman.
            sql = "select orderid,cusid,linkman,telphone,mobile,address,postcode,addtime,state,remark  from orders where orderid like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%'  or  linkman like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%' order by autotime asc"
        Else
            sql = "select orderid,cusid,linkman,telphone,mobile,address,postcode,addtime,state,remark  from orders where (orderid like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%'  or linkman like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%') and state='" & Replace(ToolStripComboBox1.Text, "'", "''") & "' order by autotime asc"
        End If
        DataGridViewBinding(sql)
    End Sub

    Private Sub DataGridViewBinding(ByVal sql As String)
        ' Columns are cleared so headers and visibility are applied to the columns created by the
        ' new binding.
        DataGridViewOrder.Columns.Clear()
        Try
            Dim cmdOrder As New OleDb.OleDbCommand(sql, connDB)
            ' Reset drops the old table and its schema, so Fill rebuilds "orders" from this
            ' query's columns.
            dsOrder.Reset()
            daOrder.SelectCommand = cmdOrder
            daOrder.Fill(dsOrder, "orders")
            ' Mono's grid makes its columns anew when its handle is made, which would undo the
            ' settings below: the handle is made first.
            Dim gridHandle As IntPtr = DataGridViewOrder.Handle
            DataGridViewOrder.DataSource = dsOrder.Tables("orders")
            ' These names must match the result's columns, spelt as the table declares them (Mono
            ' compares them case-sensitively); a missing column throws and ends in the message below.
            DataGridViewOrder.Columns("orderID").HeaderText = "订单号"
            DataGridViewOrder.Columns("addtime").HeaderText = "开单日期"
            DataGridViewOrder.Columns("linkman").HeaderText = "客户"
            DataGridViewOrder.Columns("state").HeaderText = "订单状态"
            DataGridViewOrder.Columns("remark").HeaderText = "备注"
            DataGridViewOrder.Columns("cusid").Visible = False
            DataGridViewOrder.Columns("telphone").Visible = False
            DataGridViewOrder.Columns("mobile").Visible = False
            DataGridViewOrder.Columns("address").Visible = False
            DataGridViewOrder.Columns("postcode").Visible = False
        Catch ex As Exception
            MsgBox("绑定绑定销售信息出错")
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Closing the question reactivates this window, and Activated binds the grid anew, which
        ' moves its current row: the selected order is noted before asking and found again after.
        Dim orderID As String = ""
        If DataGridViewOrder.CurrentRow IsNot Nothing Then orderID = DataGridViewOrder.CurrentRow.Cells(0).Value
        If MsgBox("删除这条销售记录同时会删除相关销售信息,确实要删除吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问") = vbYes Then
            Try
                Dim dr As DataRow
                dr = dsOrder.Tables("orders").Select("orderID='" & Replace(orderID, "'", "''") & "'")(0)
                Dim cmdLines As New OleDbCommand("delete from orderdetail where orderID=?", connDB)
                cmdLines.Parameters.AddWithValue("@orderID", dr("orderID"))
                ' Delete only marks the row; Update then sends the generated DELETE for it. The lines
                ' go after it, so an order whose delete fails keeps its lines.
                dr.Delete()
                daOrder.Update(dsOrder, "orders")
                cmdLines.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message)
                dsOrder.Tables("orders").RejectChanges()
            End Try
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            ' Cells(0) is orderid because it comes first in the select list.
            Dim orderID As String = DataGridViewOrder.CurrentRow.Cells(0).Value
            Dim saleForm As New frmSale
            saleForm.ShowDialog()
        Catch ex As Exception
            MsgBox("没有选定订单")
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If ToolStripComboBox1.Text = "全部" Then
            sql = "select orderid,cusid,linkman,telphone,mobile,address,postcode,addtime,state,remark  from orders where orderid like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%'  or  linkman like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%' order by autotime asc"
        Else
            sql = "select orderid,cusid,linkman,telphone,mobile,address,postcode,addtime,state,remark  from orders where (orderid like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%'  or linkman like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%') and state='" & Replace(ToolStripComboBox1.Text, "'", "''") & "' order by autotime asc"
        End If
        DataGridViewBinding(sql)
    End Sub

    Private Sub DataGridViewOrder_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewOrder.DoubleClick
        Try
            Dim orderID As String = DataGridViewOrder.CurrentRow.Cells(0).Value
            Dim saleForm As New frmSale
            saleForm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 全部客户订单的报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全部客户订单的报表ToolStripMenuItem.Click
        ' sql is put back afterwards, so the searched-orders report still shows the search.
        Dim searched As String = sql
        sql = "select orderid,cusid,linkman,telphone,mobile,address,postcode,addtime,state,remark  from orders  order by autotime asc"
        frmPRTOrder.ShowDialog()
        sql = searched
    End Sub

    Private Sub 查询的客户订单报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查询的客户订单报表ToolStripMenuItem.Click
        frmPRTOrder.ShowDialog()
    End Sub
End Class
