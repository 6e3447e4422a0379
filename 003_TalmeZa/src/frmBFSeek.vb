''' <summary>
''' A search form that lists customer visits of ctype 1 whose title or content contains the toolbar
''' keyword, with each customer's name joined in. Every activation re-runs the search through
''' DataGridViewBinding, so the grid refreshes when the modal edit or report dialog closes. The edit
''' paths set the global flag to 2 before showing frmVisitA, and the report items leave a query in
''' sql before opening frmRPTBF.
''' </summary>
Public Class frmBFSeek
    Public daBF As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Tied to daBF, so it can generate insert, update and delete commands from the adapter's
    ''' select command.
    ''' </summary>
    Dim cbBF As New OleDb.OleDbCommandBuilder(daBF)
    Public dsBF As New DataSet
    Public sql As String

    Private Sub DataGridViewBinding(ByVal sql As String)
        Try
            DataGridView1.Columns.Clear()
            Dim cmd As New OleDb.OleDbCommand(sql, connDB)
            ' Reset drops the old "visit" table and its schema, so Fill builds it anew instead of
            ' merging rows from the previous search.
            dsBF.Reset()
            daBF.SelectCommand = cmd
            daBF.Fill(dsBF, "visit")
            ' Mono's grid makes its columns anew when its handle is made, which would undo the
            ' settings below: the handle is made first.
            Dim gridHandle As IntPtr = DataGridView1.Handle
            DataGridView1.DataSource = dsBF.Tables("visit")
            ' These names come from the select's aliases. If a column is missing, the indexer
            ' yields Nothing, and the resulting exception lands in the catch below.
            DataGridView1.Columns("id").Visible = False
            DataGridView1.Columns("mdate").HeaderText = "日期"
            DataGridView1.Columns("mtime").HeaderText = "时间"
            DataGridView1.Columns("title").HeaderText = "主题"
            DataGridView1.Columns("name").HeaderText = "客户"
            DataGridView1.Columns("cmethod").HeaderText = "联系方式"
            DataGridView1.Columns("hr").HeaderText = "我方人员"
            DataGridView1.Columns("content").HeaderText = "内容"
            DataGridView1.Focus()
        Catch ex As Exception
            MsgBox("绑定visit出错")
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            ' Reading CurrentRow.Index throws when no row is selected, so the catch shows the
            ' notice instead of opening the dialog.
            Dim i As Int16 = DataGridView1.CurrentRow.Index

            flag = 2
            ' ShowDialog blocks until the dialog closes; reactivation then fires Activated, which
            ' reloads the grid.
            frmVisitA.ShowDialog()
        Catch ex As Exception
            MsgBox("没有选定拜访", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmBFSeek_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Doubling single quotes keeps the keyword inside the Access string literal, so O'Neil
        ' becomes O''Neil. An empty box gives '%%', which matches any row with a non-null title or
        ' content.
        sql = "select a.id,Format(a.cdate,'yyyy-MM-dd') as mdate,Format(a.ctime,'HH:mm') as mtime,a.title,b.name,a.cmethod,a.hr,a.content from visit a ,customer b where  a.ctype=1  and (a.title like '%" & Replace(Me.ToolStripTextBox1.Text, "'", "''") & "%' or  a.content like '%" & Replace(Me.ToolStripTextBox1.Text, "'", "''") & "%') and a.cusid=b.id order by a.addtime asc"
        DataGridViewBinding(sql)
    End Sub

    Private Sub frmBFSeek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBox1.Text = ""

    End Sub

    Private Sub 全部客户拜访的报表ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 全部客户拜访的报表ToolStripMenuItem.Click
        ' Same query without the keyword filter; the grid is not rebound.
        sql = "select a.id,Format(a.cdate,'yyyy-MM-dd') as mdate,Format(a.ctime,'HH:mm') as mtime,a.title,b.name,a.cmethod,a.hr,a.content from visit a ,customer b where a.ctype=1 and a.cusid=b.id order by a.addtime asc"
        frmRPTBF.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        sql = "select a.id,Format(a.cdate,'yyyy-MM-dd') as mdate,Format(a.ctime,'HH:mm') as mtime,a.title,b.name,a.cmethod,a.hr,a.content from visit a ,customer b where  a.ctype=1  and (a.title like '%" & Replace(Me.ToolStripTextBox1.Text, "'", "''") & "%' or  a.content like '%" & Replace(Me.ToolStripTextBox1.Text, "'", "''") & "%') and a.cusid=b.id order by a.addtime asc"
        DataGridViewBinding(sql)
    End Sub


    Private Sub 查询的客户拜访报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查询的客户拜访报表ToolStripMenuItem.Click
        ' sql still holds the keyword query, because Activated rewrote it the last time this form
        ' regained focus.
        frmRPTBF.ShowDialog()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If MsgBox("确实要删除此条记录吗?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "询问") = MsgBoxResult.Yes Then
            Try
                Dim drDel As DataRow
                drDel = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
                ' The database row goes first. If DeleteVisit throws, the grid row stays.
                ' AcceptChanges then removes the local row outright instead of leaving it marked
                ' Deleted.
                DeleteVisit(drDel("id"))
                drDel.Delete()
                dsBF.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub DataGridView1_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick

        Try
            ' Same guard as the edit button, but a missing selection is silently ignored.
            Dim i As Int16 = DataGridView1.CurrentRow.Index

            flag = 2
            frmVisitA.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub
End Class
