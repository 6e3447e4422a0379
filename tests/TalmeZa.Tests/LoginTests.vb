''' <summary>
''' Exercises the login window: choosing an operator, typing a password and pressing Button1, then
''' checking the messages, whether the main window opens, and what managerlog holds.
''' </summary>
Public Class LoginTests
    <Fact>
    Public Sub LoginListsOperatorsRefusesWrongPasswordAndLogsIn()
        Ui.Run(Sub()
                   Dim login = Forms.frmLogin
                   login.Show()
                   Assert.Contains("Admin", login.ComboBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                   login.ComboBox1.Text = "Admin"
                   login.txtPass.Text = "wrong"
                   Ui.Click(login.Button1)
                   Assert.Equal({"密码错误！"}, Ui.Messages)
                   ' A refused login writes no log row.
                   Assert.Equal(0, CInt(Scalar("select count(*) from managerlog")))
                   login.txtPass.Text = "admin"
                   Ui.Click(login.Button1)
                   Assert.True(Forms.frmMain.Visible)
                   ' Only the successful login logs, under the operator's id.
                   Assert.Equal("登录系统", Scalar("select msg from managerlog where userID='Admin'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginRefusesNoOperatorAndAnUnknownOne()
        Ui.Run(Sub()
                   Dim login = Forms.frmLogin
                   login.Show()
                   ' Pressing with no operator chosen asks for one. An unknown operator gets the
                   ' same message as a wrong password.
                   Ui.Click(login.Button1)
                   login.ComboBox1.Text = "nobody"
                   login.txtPass.Text = "admin"
                   Ui.Click(login.Button1)
                   Assert.Equal({"请选择登陆用户！", "密码错误！"}, Ui.Messages)
                   Assert.Equal(0L, Scalar("select count(*) from managerlog"))
               End Sub)
    End Sub
End Class
