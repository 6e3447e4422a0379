Public Class frmManagerEdit

    ''' <summary>
    ''' The operator row behind frmSetup's current grid line (DataBoundItem follows the grid's sort
    ''' order, where the line's index would not).
    ''' </summary>
    Private Function curRow() As DataRow
        Return CType(frmSetup.DataGridViewManager.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    Private Sub frmManagerEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The passwords start empty: only a new one typed in replaces the stored one.
        txtPass.Text = ""
        txtPass2.Text = ""
        Try
            With curRow()
                txtCzy.Text = .Item("czy").ToString
                txtUname.Text = .Item("uname").ToString
                txtTel.Text = .Item("telphone").ToString
                txtEmail.Text = .Item("email").ToString
                txtAddress.Text = .Item("address").ToString
                txtMarket.Text = .Item("market").ToString
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txtPass.Text <> txtPass2.Text Then
            MsgBox("两次输入的密码不一致！", MsgBoxStyle.Exclamation, "错误提示")
            Exit Sub
        End If
        Try
            With curRow()
                .BeginEdit()
                If txtPass.Text <> "" Then .Item("pass") = zhuan(txtPass.Text)
                .Item("uname") = txtUname.Text
                .Item("telphone") = txtTel.Text
                .Item("email") = txtEmail.Text
                .Item("address") = txtAddress.Text
                .Item("market") = txtMarket.Text
                .EndEdit()
            End With
            frmSetup.da.Update(frmSetup.ds, "manager")
            Me.Close()
        Catch ex As Exception
            ' A failed save leaves the grid as the database has it.
            frmSetup.ds.Tables("manager").RejectChanges()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
