Imports System.Data.OleDb
Public Class frmPassWord

    Private Sub frmPassWord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' frmMain reuses this window, so each opening starts with empty boxes.
        txtOldPass.Text = ""
        txtNewPass.Text = ""
        txtNewPass2.Text = ""
    End Sub

    ''' <summary>
    ''' The old password is checked before the two new boxes, so a wrong old one is reported even
    ''' when the new ones differ. If gCzy has no manager row, the scalar is Nothing,
    ''' Convert.ToString turns it into an empty string, and no digest matches that.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim cmd As New OleDbCommand("select pass from manager where czy=?", connDB)
            cmd.Parameters.AddWithValue("?", gCzy)
            ' The stored pass is in the form zhuan gives, as frmLogin checks it.
            If zhuan(txtOldPass.Text) <> Convert.ToString(cmd.ExecuteScalar()) Then
                MsgBox("原密码错误！", MsgBoxStyle.Exclamation, "错误提示")
                Exit Sub
            End If
            If txtNewPass.Text <> txtNewPass2.Text Then
                MsgBox("两次输入的新密码不一致！", MsgBoxStyle.Exclamation, "错误提示")
                Exit Sub
            End If

            ' Parameters bind by position, so the new pass must be added before gCzy to match the
            ' two ? in order.
            cmd = New OleDbCommand("update manager set pass=? where czy=?", connDB)
            cmd.Parameters.AddWithValue("?", zhuan(txtNewPass.Text))
            cmd.Parameters.AddWithValue("?", gCzy)
            cmd.ExecuteNonQuery()
            ' The log is written after the update. If the log fails, the password is already
            ' changed but the window stays open with the error.
            CreateLog("修改密码")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
