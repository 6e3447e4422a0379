''' <summary>
''' Shows the level selected in frmSetup's lbxVIP list and, on confirm, overwrites that entry in
''' place with the trimmed text. A blank entry is refused. The form relies on an entry being
''' selected both when it opens and when it saves.
''' </summary>
Public Class frmVipEdit

    Private Sub frmVipEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = CStr(frmSetup.lbxVIP.SelectedItem)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入客户级别！", MsgBoxStyle.Exclamation, "错误提示")
            Exit Sub
        End If
        ' Only the list changes here; frmSetup's 保存 writes the cvip table.
        frmSetup.lbxVIP.Items(frmSetup.lbxVIP.SelectedIndex) = Trim(TextBox1.Text)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
