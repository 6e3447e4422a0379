Public Class AboutUs

    Private Sub AboutUs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "版本：" & My.Application.Info.Version.ToString
        ' The company counts as registered only with the marker frmReg stores on success.
        If gZcc = "xtddmqv1201" Then
            lblCompany.Text = "注册用户：" & gGsmc
        Else
            lblCompany.Text = "注册用户：未注册"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
