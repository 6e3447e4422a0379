Public Class frmcusQ

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(txtTel.Text) = "" Then
            MsgBox("请输入电话号码！", MsgBoxStyle.Exclamation, "提示")
            Exit Sub
        End If
        ' One match is shown on the customer form; none or several leave it empty with the number
        ' in its phone box.
        frmCus.seekCusbyTel(Trim(txtTel.Text))
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
