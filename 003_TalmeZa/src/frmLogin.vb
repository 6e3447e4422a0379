' Login form that fades itself in, lists operators from the manager table, loads decrypted company
' values into globals and checks the chosen operator's password before opening frmMain. Load calls
' GetConn first, and Button1_Click reuses the same connDB; Button2_Click closes it on exit.
Imports System.Data.OleDb
Public Class frmLogin

    Private Sub frmLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter does the same as clicking Button1.
            Call Button1_Click(sender, e)
        End If
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Timer1 adds 0.05 opacity every 20 ms, so the form is fully shown after about 20 ticks,
        ' roughly 400 ms.
        Me.Opacity = 0.0R '设置透明度
        Timer1.Interval = 20 '设置计时器时间间隔
        Timer1.Enabled = True '开始计时器

        '添加数据列表框
        GetConn()
        Dim comm As OleDbCommand
        Dim adpt As OleDbDataAdapter
        Dim ds As DataSet
        Dim i As Int16
        Dim sSql As String
        Try
            sSql = "select czy from manager order by czy desc"
            comm = New OleDbCommand(sSql, connDB)
            adpt = New OleDbDataAdapter
            ds = New DataSet
            adpt.SelectCommand = comm
            adpt.Fill(ds, "manager")
            For i = 0 To ds.Tables("manager").Rows.Count - 1
                ComboBox1.Items.Add(ds.Tables("manager").Rows(i).Item(0))
            Next

            sSql = "select 公司名称,regState,regcode from [company]"
            comm = New OleDbCommand(sSql, connDB)
            adpt.SelectCommand = comm
            ' The adapter and DataSet are reused, so the company table sits beside manager in ds.
            ' Only the first row is read, and each column is decrypted with strKey.
            adpt.Fill(ds, "company")
            If ds.Tables("company").Rows.Count > 0 Then
                gGsmc = MyDES.Decrypt(CStr(ds.Tables("company").Rows(0).Item(0)), strKey)
                gZcc = MyDES.Decrypt(CStr(ds.Tables("company").Rows(0).Item(1)), strKey)
                gZcm = MyDES.Decrypt(CStr(ds.Tables("company").Rows(0).Item(2)), strKey)
            Else
                ' gZcc and gZcm are not given a default here.
                gGsmc = "公司"
            End If
        Catch ex As Exception

            ' On failure, ComboBox1 or the globals may be left only partly filled.
            MsgBox(ex.ToString)

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Text = "" Then
            MsgBox("请选择登陆用户！", MsgBoxStyle.Exclamation, "错误提示")
            Exit Sub
        End If
        Dim sSql As String = "select pass,czy,uname  from manager where Czy=?"
        Dim cmm As OleDbCommand = New OleDbCommand(sSql, connDB)
        cmm.Parameters.AddWithValue("?", ComboBox1.Text)
        Dim adp As OleDbDataAdapter = New OleDbDataAdapter()
        Dim ds As DataSet = New DataSet()
        adp.SelectCommand = cmm
        adp.Fill(ds, "manager")
        ' AndAlso keeps an unknown operator from reaching Rows(0). The typed password goes through
        ' zhuan before it is compared with the stored pass.
        If ds.Tables("manager").Rows.Count > 0 AndAlso zhuan(txtPass.Text) = ds.Tables("manager").Rows(0)(0) Then
            gCzy = CStr(ds.Tables("manager").Rows(0)(1))
            uname = CStr(ds.Tables("manager").Rows(0)(2))
            Call CreateLog("登录系统")
            frmMain.Show()
            ' The login form is hidden, not closed.
            Me.Hide()
        Else
            MsgBox("密码错误！", MsgBoxStyle.Exclamation, "错误提示")
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CloseConn()
        Application.Exit()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.Opacity <= 1.0R Then '窗体不透明时增加透明度
            Me.Opacity = Me.Opacity + 0.05
        End If
    End Sub

End Class
