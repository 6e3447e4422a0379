' Lists visit rows with ctype 0, joined to their customer's name, whose title or content contains
' the toolbar keyword, and shows them in a grid. Each search path builds the same query into the
' public sql field and hands it to DataGridViewBinding, which refills dsYY's "booking" table and
' sets up the columns. The report menu items only leave a query in sql and then open frmRPTYY
' modally. Editing sets the shared flag to 2 and opens frmBookingA, while deleting removes the
' visit through DeleteVisit and then from the in-memory table.
Imports System.Data.OleDb
Public Class frmYYSeek
    Public daYY As New OleDbDataAdapter
    ''' <summary>
    ''' The builder derives its statements from daYY's current select command; 删除 does not use
    ''' it, since the two-table select leaves it no delete: it calls DeleteVisit.
    ''' </summary>
    Dim cbYY As New OleDbCommandBuilder(daYY)
    Public dsYY As New DataSet
    ''' <summary>
    ''' Holds the last query built here; the report handlers set it without rebinding the grid.
    ''' </summary>
    Public sql As String
    Private Sub DataGridViewBinding(ByVal sql As String)
        Try
            ' Columns are cleared and the DataSet is reset so that a rebind starts from a fresh
            ' "booking" table, with no columns or schema left over from an earlier fill.
            DataGridView1.Columns.Clear()
            Dim cmd As New OleDbCommand(sql, connDB)
            dsYY.Reset()
            daYY.SelectCommand = cmd
            daYY.Fill(dsYY, "booking")
            ' Mono's grid makes its columns anew when its handle is made, which would undo the
            ' settings below: the handle is made first.
            Dim gridHandle As IntPtr = DataGridView1.Handle
            DataGridView1.DataSource = dsYY.Tables("booking")
            ' Column names come from the select's aliases, so the aliases and these lines must
            ' change together. A missing name throws, and the catch below shows one generic
            ' message.
            DataGridView1.Columns("id").Visible = False
            DataGridView1.Columns("mdate").HeaderText = "日期"
            DataGridView1.Columns("mtime").HeaderText = "时间"
            DataGridView1.Columns("title").HeaderText = "主题"
            DataGridView1.Columns("name").HeaderText = "客户"
            DataGridView1.Columns("cmethod").HeaderText = "联系方式"
            DataGridView1.Columns("content").HeaderText = "内容"
            DataGridView1.Columns("ctype").Visible = False
            DataGridView1.Columns("cusid").Visible = False
            DataGridView1.Focus()
        Catch ex As Exception
            MsgBox("绑定booking出错")
            Exit Sub
        End Try

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Doubling quotes keeps the keyword inside its literal, so O'Brien becomes O''Brien. An
        ' empty box gives like '%%', which matches every row whose title or content is non-null.
        Dim kw As String = Replace(ToolStripTextBox1.Text, "'", "''")
        sql = "select a.id,Format(a.cdate,'yyyy-MM-dd') as mdate,Format(a.ctime,'HH:mm') as mtime,a.title,b.name,a.cmethod,a.content,a.ctype,a.cusid" & _
                      " from visit a,customer b where  a.ctype=0  and (a.title like '%" & kw & "%' or  a.content like '%" & kw & "%')" & _
                       " and a.cusid=b.id order by a.addtime asc"
        DataGridViewBinding(sql)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmYYSeek_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, for instance after frmBookingA closes,
        ' so the grid is queried again and picks up any edits.
        Dim kw As String = Replace(ToolStripTextBox1.Text, "'", "''")
        sql = "select a.id,Format(a.cdate,'yyyy-MM-dd') as mdate,Format(a.ctime,'HH:mm') as mtime,a.title,b.name,a.cmethod,a.content,a.ctype,a.cusid" & _
                      " from visit a,customer b where  a.ctype=0  and (a.title like '%" & kw & "%' or  a.content like '%" & kw & "%')" & _
                       " and a.cusid=b.id order by a.addtime asc"
        DataGridViewBinding(sql)
    End Sub

    Private Sub frmYYSeek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs before the first Activated, so the first listing uses the empty keyword.
        ToolStripTextBox1.Text = ""
    End Sub

    Private Sub 查询的客户拜访报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查询的客户拜访报表ToolStripMenuItem.Click
        Dim kw As String = Replace(ToolStripTextBox1.Text, "'", "''")
        sql = "select a.id,Format(a.cdate,'yyyy-MM-dd') as mdate,Format(a.ctime,'HH:mm') as mtime,a.title,b.name,a.cmethod,a.content,a.ctype,a.cusid" & _
                      " from visit a,customer b where  a.ctype=0  and (a.title like '%" & kw & "%' or  a.content like '%" & kw & "%')" & _
                       " and a.cusid=b.id order by a.addtime asc"
        ' Only the query is stored here; the grid keeps its current rows.
        frmRPTYY.ShowDialog()
    End Sub

    Private Sub 全部客户拜访的报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全部客户拜访的报表ToolStripMenuItem.Click
        ' This is the same query as the search, without the keyword filter.
        sql = "select a.id,Format(a.cdate,'yyyy-MM-dd') as mdate,Format(a.ctime,'HH:mm') as mtime,a.title,b.name,a.cmethod,a.content,a.ctype,a.cusid" & _
                   " from visit a, customer b where a.ctype=0 and a.cusid=b.id order by a.addtime asc"
        frmRPTYY.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' Reading CurrentRow.Index throws when no row is current, which sends control to the
            ' catch, so the dialog opens only when a row is selected.
            Dim i As Int16 = DataGridView1.CurrentRow.Index
            flag = 2
            frmBookingA.ShowDialog()
        Catch ex As Exception
            MsgBox("没有选定预约", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            Exit Sub
        End Try

    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        Try
            ' This is the same check as the toolbar button, but it fails silently.
            Dim i As Int16 = DataGridView1.CurrentRow.Index
            flag = 2
            frmBookingA.ShowDialog()
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If MsgBox("确实要删除此条记录吗?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "询问") = MsgBoxResult.Yes Then
            Try
                ' The grid is bound to a DataTable, so each bound item is a DataRowView, and its
                ' Row gives the underlying DataRow that holds the hidden id.
                Dim dr As DataRow = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
                ' The database delete runs first, so if it throws, the row stays in the grid.
                DeleteVisit(dr("id"))
                dr.Delete()
                ' AcceptChanges drops the deleted row from the table, so no pending delete remains
                ' in dsYY.
                dsYY.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
End Class
