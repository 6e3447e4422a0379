' Lists rows of the managerlog table in a grid, filtered by date range and, for any user other
' than "Admin", by the current user held in gCzy. Load places two date pickers into the tool strip
' at positions 1 and 3 and binds all permitted rows. The search button reads those positions back
' as dates and rebinds. Every query goes through DataGridViewLogListBinding. The two delete
' handlers remove selected rows from the database by their hidden id and then from the grid.
Imports System.Data.OleDb
Imports System.Web

Public Class frmlog
    Dim dtp1 As DateTimePicker = New DateTimePicker
    Dim dtp2 As DateTimePicker = New DateTimePicker

    Private Sub frmLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtp1.Format = DateTimePickerFormat.Long
        dtp1.Width = 110
        dtp1.Value = #10/1/2008#
        ' The search handler reads the pickers back by index (Items(1) and Items(3)), so these
        ' insert positions must stay in step with it; the second insert at 3 counts the one
        ' already placed at 1.
        ToolStrip1.Items.Insert(1, New ToolStripControlHost(dtp1))
        dtp2.Format = DateTimePickerFormat.Long
        dtp2.Width = 110
        dtp2.Value = Now.Date
        ToolStrip1.Items.Insert(3, New ToolStripControlHost(dtp2))

        Dim sSQL As String = ""
        Dim args As Object() = New Object() {}
        If gCzy = "Admin" Then
            sSQL = "select id,userID ,msg,dtime from managerlog  order by dtime desc"
        Else
            sSQL = "select id,userID,msg,dtime from managerlog  where userid=? order by dtime desc"
            ' Admin keeps the empty array, so no parameters are added and every user's rows are
            ' shown.
            args = New Object() {gCzy}
        End If
        DataGridViewLogListBinding(sSQL, args)
        DataGridViewLogList.Visible = True
        DataGridViewLogList.ReadOnly = True
        DataGridViewLogList.AllowUserToAddRows = False
        DataGridViewLogList.Focus()
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        If MsgBox("确实要删除这些记录吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问") = MsgBoxResult.Yes Then
            ' An exception ends the loop; rows deleted before it stay deleted.
            Try
                Dim i As Integer = DataGridViewLogList.SelectedRows.Count
                ' Counts down because each Rows.Remove shrinks SelectedRows; with 3 selected, j
                ' runs 2, 1, 0 and each index is still valid when used.
                For j As Integer = i - 1 To 0 Step -1
                    Dim str As String = "delete from managerlog where id=?"
                    Dim cmd As New OleDbCommand(str, connDB)
                    ' Cells(0) is the id column, first in every select and hidden after binding.
                    cmd.Parameters.AddWithValue("?", DataGridViewLogList.SelectedRows(j).Cells(0).Value)
                    cmd.ExecuteNonQuery()
                    DataGridViewLogList.Rows.Remove(DataGridViewLogList.SelectedRows(j))
                Next
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    Private Sub DataGridViewLogListBinding(ByVal sql As String, ByVal ParamArray args() As Object)
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand

        Try
            ' Clears the old columns so the new data source builds fresh ones and the headers
            ' below are applied to them.
            DataGridViewLogList.Columns.Clear()
            cmd = New OleDbCommand(sql, connDB)
            For Each arg As Object In args
                ' OleDb parameters are positional, so args must follow the order of the ? marks in
                ' sql.
                cmd.Parameters.AddWithValue("?", arg)
            Next
            adp.SelectCommand = cmd
            adp.Fill(ds, "managerlog")
            ' The table name must match the one used in Fill.
            DataGridViewLogList.DataSource = ds.Tables("managerlog")
            DataGridViewLogList.Columns.Item("id").Visible = False
            DataGridViewLogList.Columns.Item("userID").HeaderText = "用户"
            DataGridViewLogList.Columns.Item("msg").HeaderText = "动作"
            DataGridViewLogList.Columns.Item("dtime").HeaderText = "时间"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim sSQL As String = ""
        Dim args As Object()
        If gCzy = "Admin" Then
            sSQL = "select id,userID ,msg,dtime from managerlog  where dtime between ? and ?  order  by dtime desc"
            ' The end bound is midnight of the day after the picked end date, so entries logged at
            ' any time on that day match. For example, an end date of 10/5 gives 10/6 00:00. Dates
            ' come from the hosts' Text, parsed in the current culture.
            args = New Object() {Convert.ToDateTime(Me.ToolStrip1.Items(1).Text), _
                DateAdd(DateInterval.Day, 1, Convert.ToDateTime(Me.ToolStrip1.Items(3).Text))}
        Else
            sSQL = "select id,userID,msg,dtime from managerlog  where userid=? and dtime between ? and ? order by dtime desc"
            args = New Object() {gCzy, Convert.ToDateTime(Me.ToolStrip1.Items(1).Text), _
                DateAdd(DateInterval.Day, 1, Convert.ToDateTime(Me.ToolStrip1.Items(3).Text))}
        End If

        DataGridViewLogListBinding(sSQL, args)
    End Sub

    ''' <summary>
    ''' Same behaviour as the context menu delete.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If MsgBox("确实要删除这些记录吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问") = MsgBoxResult.Yes Then
            Try
                Dim i As Integer = DataGridViewLogList.SelectedRows.Count
                For j As Integer = i - 1 To 0 Step -1
                    Dim str As String = "delete from managerlog where id=?"
                    Dim cmd As New OleDbCommand(str, connDB)
                    cmd.Parameters.AddWithValue("?", DataGridViewLogList.SelectedRows(j).Cells(0).Value)
                    cmd.ExecuteNonQuery()
                    DataGridViewLogList.Rows.Remove(DataGridViewLogList.SelectedRows(j))
                Next
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub
End Class
