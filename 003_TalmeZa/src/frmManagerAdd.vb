Imports System.Data.OleDb
Public Class frmManagerAdd

    Private Sub frmManagerAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCzy.Text = ""
        txtPass.Text = ""
        txtPass2.Text = ""
        txtUname.Text = ""
        txtTel.Text = ""
        txtEmail.Text = ""
        txtAddress.Text = ""
        txtMarket.Text = ""
    End Sub

    ''' <summary>
    ''' The checks run cheapest first: a blank account, then a password mismatch, then a database
    ''' lookup. Only when all three pass is the row added to frmSetup's manager table and written
    ''' back, so frmSetup's grid shows it at once.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(txtCzy.Text) = "" Then
            MsgBox("请输入帐号！", MsgBoxStyle.Exclamation, "错误提示")
            Exit Sub
        End If
        ' The boxes are compared untrimmed and may both be empty. In that case the digest of the
        ' empty text is stored.
        If txtPass.Text <> txtPass2.Text Then
            MsgBox("两次输入的密码不一致！", MsgBoxStyle.Exclamation, "错误提示")
            Exit Sub
        End If
        Try
            ' The lookup goes to the database, so an account missing from frmSetup's grid is still
            ' caught. The trimmed text is used both here and when the row is stored.
            Dim cmd As New OleDbCommand("select count(*) from manager where czy=?", connDB)
            cmd.Parameters.AddWithValue("?", Trim(txtCzy.Text))
            If CInt(cmd.ExecuteScalar) > 0 Then
                MsgBox("帐号已存在！", MsgBoxStyle.Exclamation, "错误提示")
                Exit Sub
            End If
            Dim dr As DataRow = frmSetup.ds.Tables("manager").NewRow
            dr("czy") = Trim(txtCzy.Text)
            ' Stored in the form frmLogin compares with.
            dr("pass") = zhuan(txtPass.Text)
            dr("uname") = txtUname.Text
            dr("telphone") = txtTel.Text
            dr("email") = txtEmail.Text
            dr("address") = txtAddress.Text
            dr("market") = txtMarket.Text
            frmSetup.ds.Tables("manager").Rows.Add(dr)
            frmSetup.da.Update(frmSetup.ds, "manager")
            ' This is reached only after a successful save. On failure the window stays open with
            ' its entries.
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
