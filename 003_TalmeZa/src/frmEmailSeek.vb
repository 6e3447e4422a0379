' Lists customers that have a non-empty email, filtered by the keyword in ToolStripTextBox1, in a
' grid with a tick column in front. A row is then ticked, and ToolStripButton3 opens
' frmEmailSendTxt as a modal dialog. The first activation and the search button both put the same
' query in the shared sql field and call EmailListBinding, which reloads the grid from connDB.
' Ticks are held only in the grid's unbound first column, so every rebind clears them.
Imports System.Data.OleDb
Public Class frmEmailSeek

    Public sql As String

    ''' <summary>
    ''' This runs every time the window is activated, including when the mail dialog closes; the
    ''' grid is queried only the first time, so the ticks stay. 查询 queries it again.
    ''' </summary>
    Private Sub frmEmailSeek_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If DataGridViewEmailList.DataSource IsNot Nothing Then Exit Sub
        sql = "select name ,email from customer where  email<>'' and (email like ?  or name like ?) order by name desc"
        EmailListBinding(sql, ToolStripTextBox1.Text)
    End Sub

    Private Sub frmEmailSeek_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBox1.Text = ""
    End Sub

    Private Sub EmailListBinding(ByVal sql As String, ByVal keyword As String)   '绑定所有Email
        Dim adp As New OleDbDataAdapter, ds As New DataSet
        Dim cmd As OleDbCommand
        Dim cbox As DataGridViewCheckBoxColumn
        ' The tick column added by the previous bind is unbound, so it would survive the new data
        ' source. Clearing here stops each search from stacking another tick column.
        DataGridViewEmailList.Columns.Clear()

        Try
            cmd = New OleDbCommand(sql, connDB)
            ' OleDb fills the ? placeholders by position, not by name, so these two calls must
            ' stay in the order of the placeholders in the query. With an empty keyword the
            ' pattern is "%%", which matches every customer that has an email.
            cmd.Parameters.AddWithValue("@email", "%" & keyword & "%")
            cmd.Parameters.AddWithValue("@name", "%" & keyword & "%")
            ds.Reset()
            adp.SelectCommand = cmd
            adp.Fill(ds, "Email")

            ' Mono's grid makes its columns anew when its handle is made, which would undo the
            ' settings below: the handle is made first.
            Dim gridHandle As IntPtr = DataGridViewEmailList.Handle
            With DataGridViewEmailList
                .DataSource = ds.Tables("Email")
                '增加"选择"列
                cbox = New DataGridViewCheckBoxColumn
                With cbox
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                    .FlatStyle = FlatStyle.Standard
                    .CellTemplate = New DataGridViewCheckBoxCell
                    .CellTemplate.Style.BackColor = Color.Beige
                End With
                DataGridViewEmailList.Columns.Insert(0, cbox)
                .Columns(0).Width = 10

                '修饰列头文本
                .Columns("name").HeaderText = "客户"
                ' After the tick column is inserted at index 0, index 1 is the name column.
                .Columns(1).Width = 100

                .Columns("email").HeaderText = "电子邮箱"

                .Visible = True
                .AllowUserToAddRows = False
                .Focus()
            End With

        Catch ex As Exception
            ' On failure the grid stays cleared, because the columns were already removed above.
            MsgBox("绑定Email记录出错," & ex.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        sql = "select name ,email from customer where  email<>'' and (email like ?  or name like ?) order by name desc"
        EmailListBinding(sql, ToolStripTextBox1.Text)
    End Sub
    
   
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim i As Int16
        Dim anyTicked As Boolean = False
        For i = 0 To DataGridViewEmailList.Rows.Count - 1
            ' EditedFormattedValue also counts a box that is still in edit mode and not yet
            ' committed. The loop stops at the first tick it finds.
            If CBool(DataGridViewEmailList.Rows(i).Cells(0).EditedFormattedValue) Then
                anyTicked = True
                Exit For
            End If
        Next

        If anyTicked Then
            frmEmailSendTxt.ShowDialog()
        Else
            MsgBox("请选定要发信的邮件", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
    End Sub

    Private Sub DataGridViewEmailList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewEmailList.CellContentClick
        If e.ColumnIndex = 0 Then
            '所选框
            DataGridViewEmailList.Rows(e.RowIndex).Cells(0).Value = _
                IIf(CBool(DataGridViewEmailList.Rows(e.RowIndex).Cells(0).EditedFormattedValue), False, True)
        End If
    End Sub
End Class
