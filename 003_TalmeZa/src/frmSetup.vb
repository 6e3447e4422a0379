' Loads the manager accounts into a grid, the single company record into four text boxes, and the
' cvip entries into a list box, all read through connDB. Company fields are stored through MyDES
' with strKey, so they are decrypted on load and encrypted on save. Saving rewrites the company
' row and replaces the whole cvip table from the list box. Manager rows are deleted through the
' shared adapter, while adding and editing managers or list entries open other forms as dialogs.
Imports System.Data.OleDb
Public Class frmSetup
    Public da As New OleDbDataAdapter()
    ''' <summary>
    ''' Built on da, this supplies the delete command that da.Update needs, derived from da's
    ''' current SelectCommand, so the select set on load must stay a single-table query.
    ''' </summary>
    Dim cb As New OleDbCommandBuilder(da)
    Public ds As New DataSet()
    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list and the grid columns are cleared first so a repeated load does not add onto
        ' what an earlier one left.
        Me.lbxVIP.Items.Clear()

        Me.DataGridViewManager.Columns.Clear()

        Dim sqlstr As String
        Dim myCommand As OleDbCommand
        Try
            sqlstr = "select czy ,pass,uname,telphone,email,address,market from manager  order by czy asc"
            myCommand = New OleDbCommand(sqlstr, connDB)
            ' Reset drops the tables and their schema, so Fill rebuilds "manager" rather than
            ' adding rows to old ones.
            ds.Reset()
            da.SelectCommand = myCommand
            da.Fill(ds, "manager")

            ' Mono's grid makes its columns anew when its handle is made (on showing this tab), which
            ' would drop the headers and the hidden pass set below; so the handle is made first.
            Dim gridHandle As IntPtr = DataGridViewManager.Handle
            DataGridViewManager.DataSource = ds.Tables("manager")
            ' Columns are looked up by the field names in the select, so renaming a field there
            ' makes these lines throw, which the Catch below reports.
            DataGridViewManager.Columns("czy").HeaderText = "帐号"
            DataGridViewManager.Columns("pass").Visible = False
            DataGridViewManager.Columns("uname").HeaderText = "姓名"
            DataGridViewManager.Columns("telphone").HeaderText = "电话"
            DataGridViewManager.Columns("email").HeaderText = "邮箱"
            DataGridViewManager.Columns("address").HeaderText = "地址"
            DataGridViewManager.Columns("market").HeaderText = "备注"

            sqlstr = "select 公司名称,联系电话,公司网址,公司地址  from company "
            Dim cda As New OleDbDataAdapter
            Dim cds As New DataSet
            cda.SelectCommand = New OleDbCommand(sqlstr, connDB)
            cda.Fill(cds, "company")
            ' Only the first company row is read, and its four columns are taken by position in
            ' the order the select lists them.
            If cds.Tables("company").Rows.Count > 0 Then
                TextBox1.Text = MyDES.Decrypt(cds.Tables("company").Rows(0)(0), strKey)
                TextBox2.Text = MyDES.Decrypt(cds.Tables("company").Rows(0)(1), strKey)
                TextBox3.Text = MyDES.Decrypt(cds.Tables("company").Rows(0)(2), strKey)
                TextBox4.Text = MyDES.Decrypt(cds.Tables("company").Rows(0)(3), strKey)
            End If
            sqlstr = "select txt  from cvip order by ccode asc "
            cda.SelectCommand = New OleDbCommand(sqlstr, connDB)
            ' The cvip rows go into a second table of the same DataSet, and ordering by ccode
            ' restores the order Button1 saved, since it writes each item's index as ccode.
            cda.Fill(cds, "cvip")
            For vi As Int16 = 0 To cds.Tables("cvip").Rows.Count - 1
                lbxVIP.Items.Add(cds.Tables("cvip").Rows(vi)(0))
            Next
        Catch ex As Exception
            ' On any failure the full exception text is shown, and whatever loaded before the
            ' failure stays on the form.
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        frmVipAdd.ShowDialog()
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The edit dialog opens only when a list entry is selected.
        If lbxVIP.SelectedItem IsNot Nothing Then
            frmVipEdit.ShowDialog()
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Only the list box changes here; the cvip table is rewritten only when Button1 saves.
        lbxVIP.Items.Remove(lbxVIP.SelectedItem)

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Saving needs a company name and at least one list entry, otherwise the warning below is
        ' shown.
        If TextBox1.Text <> "" And lbxVIP.Items.Count > 0 Then
            Dim cm As OleDbCommand
            Dim vi As Int16
            Try
                ' OleDb binds the ? placeholders by position, so the parameter names are ignored
                ' and the AddWithValue calls must follow the order of the placeholders.
                Dim cmdText As String = "update company set  联系电话=?,公司网址=?,公司地址=? where id=1"
                cm = New OleDbCommand(cmdText, connDB)
                cm.Parameters.AddWithValue("@tel", MyDES.Encrypt(TextBox2.Text, strKey))
                cm.Parameters.AddWithValue("@web", MyDES.Encrypt(TextBox3.Text, strKey))
                cm.Parameters.AddWithValue("@addr", MyDES.Encrypt(TextBox4.Text, strKey))
                cm.ExecuteNonQuery()

                ' The table is emptied and refilled in list order with ccode set to the index, so
                ' three entries get 0, 1 and 2.
                cmdText = "delete from cvip "
                cm = New OleDbCommand(cmdText, connDB)
                cm.ExecuteNonQuery()
                For vi = 0 To lbxVIP.Items.Count - 1
                    cmdText = "insert into cvip(txt,ccode) values(?," & vi & ")"
                    cm = New OleDbCommand(cmdText, connDB)
                    cm.Parameters.AddWithValue("@txt", CStr(lbxVIP.Items.Item(vi)))
                    cm.ExecuteNonQuery()
                Next

                ' The name is stored and the form is closed only after every write succeeds,
                ' because an exception jumps past both lines.
                gGsmc = TextBox1.Text
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            MsgBox("公司名称与客户级别不能为空")
        End If
    End Sub

    Private Sub lbxVIP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbxVIP.GotFocus
        ' Focusing the list or editing any of the four text boxes enables the save button.
        Button1.Enabled = True
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Button1.Enabled = True
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Button1.Enabled = True
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Button1.Enabled = True
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        Button1.Enabled = True
    End Sub

    Private Sub DataGridViewManager_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridViewManager.DoubleClick
        If Me.DataGridViewManager.SelectedRows.Count > 0 Then
            ' A row whose first cell, the account czy, equals "Admin" is never opened for editing.
            If DataGridViewManager.Rows(DataGridViewManager.CurrentCell.RowIndex).Cells(0).Value <> "Admin" Then
                frmManagerEdit.ShowDialog()
            End If

        End If
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If DataGridViewManager.Rows(DataGridViewManager.CurrentCell.RowIndex).Cells(0).Value <> "Admin" Then
            Dim dr As DataRow
            If MsgBox("确实要删除此条记录吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问") = MsgBoxResult.Yes Then
                Try
                    ' Delete only marks the bound DataRow, and da.Update then sends the delete to
                    ' the database through the command builder.
                    dr = CType(DataGridViewManager.CurrentRow.DataBoundItem, DataRowView).Row
                    dr.Delete()
                    da.Update(ds, "manager")
                Catch ex As Exception
                    ' A failed delete leaves the grid as the database has it.
                    ds.Tables("manager").RejectChanges()
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' The add dialog opens without checking any selection in the grid.
        frmManagerAdd.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Me.DataGridViewManager.SelectedRows.Count > 0 Then
            ' Editing from the toolbar follows the same selection and "Admin" checks as the
            ' double-click handler.
            If DataGridViewManager.Rows(DataGridViewManager.CurrentCell.RowIndex).Cells(0).Value <> "Admin" Then
                frmManagerEdit.ShowDialog()
            End If
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub
End Class
