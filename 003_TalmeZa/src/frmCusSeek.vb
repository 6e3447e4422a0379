' Customer search form that lists customers whose name, phone or mobile contains the toolbar text.
' Activation and the search button both build the same LIKE query and pass it to
' DataGridViewBinding, which fills the grid through the shared connDB connection. The public sql
' field keeps the last query built; the report menu items set it to a wider column list before
' opening frmRPTCustomer.
Imports System.Data.OleDb
Public Class frmCusSeek
    Public sql As String
    Private Sub frmCusSeek_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The query is rebuilt on every activation, so the grid refreshes after a dialog closes.
        ' Single quotes are doubled to keep typed text inside the literal: O'Neil becomes
        ' '%O''Neil%'. Empty text gives '%%', which matches any non-null value.
        sql = "select id,name,clevel,phone,mobile,city from customer where name like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' or phone like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' or mobile like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' order by id asc"
        DataGridViewBinding(sql)
    End Sub

    Private Sub frmCusSeek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With the box empty, the first activation lists every customer with a non-null name,
        ' phone or mobile.
        ToolStripTextBox1.Text = ""

    End Sub

    Private Sub DataGridViewBinding(ByVal sql As String)
        Dim oleCmd As OleDbCommand
        Dim oleDa As New OleDbDataAdapter
        Dim ds As New DataSet
        Try
            ' Clearing first stops columns and header texts from the previous binding from
            ' lingering.
            DataGridView1.Columns.Clear()
            oleCmd = New OleDbCommand(sql, connDB)
            ds.Reset()
            oleDa.SelectCommand = oleCmd
            oleDa.Fill(ds, "customer")
            ' Mono's grid makes its columns anew when its handle is made, which would undo the
            ' settings below: the handle is made first.
            Dim gridHandle As IntPtr = DataGridView1.Handle
            DataGridView1.DataSource = ds.Tables("customer")
            ' Each lookup needs the SELECT list to keep these column names; a missing one throws
            ' into the catch below.
            DataGridView1.Columns.Item("id").HeaderText = "客户编号"
            DataGridView1.Columns.Item("name").HeaderText = "客户姓名"
            DataGridView1.Columns.Item("clevel").HeaderText = "客户级别"
            DataGridView1.Columns.Item("phone").HeaderText = "电话"
            DataGridView1.Columns.Item("mobile").HeaderText = "手机"
            DataGridView1.Columns.Item("city").HeaderText = "城市"
        Catch ex As Exception
            ' Connection, SQL and column errors all end here with one message.
            MsgBox("绑定customer出错")
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        sql = "select id,name,clevel,phone,mobile,city from customer where name like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' or phone like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' or mobile like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' order by id asc"
        DataGridViewBinding(sql)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' CurrentRow is Nothing when the grid has no rows, so this throws and the message is
            ' shown instead of the dialog.
            Dim rowIndex As Int16 = DataGridView1.CurrentRow.Index

            frmCustomer.ShowDialog()
        Catch ex As Exception
            MsgBox("没有客户", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        Try
            ' Same check as the button, but an empty grid is silently ignored.
            Dim rowIndex As Int16 = DataGridView1.CurrentRow.Index

            frmCustomer.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 查询的客户报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查询的客户报表ToolStripMenuItem.Click
        ' Uses the same filter as the search but with every column. It only sets sql and does not
        ' rebind the grid.
        sql = "select id,name,clevel,sex,birthday,zengjian,zengjianID,phone,fax,mobile,email,qq,msn,company,headship,address,city,web,post,love,remark from customer where name like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' or phone like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' or mobile like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' order by id asc"
        frmRPTCustomer.ShowDialog()
    End Sub

    Private Sub 全部客户的报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全部客户的报表ToolStripMenuItem.Click
        ' No WHERE clause, so every customer is selected.
        sql = "select id,name,clevel,sex,birthday,zengjian,zengjianID,phone,fax,mobile,email,qq,msn,company,headship,address,city,web,post,love,remark from customer  order by id asc"
        frmRPTCustomer.ShowDialog()
    End Sub
End Class
