Imports System.Text
Imports System.IO
Imports System.Net
Imports System.Web.HttpUtility
Imports System.Management

''' <summary>
''' Runs a registration wizard that checks a serial code and registration name with an online server
''' and stores the outcome in the local database. frmReg_Load reads the shared globals gZcc, gGsmc
''' and gZcm to choose between showing a stored registration locked ("更新") and empty editable fields
''' ("下一步"). cmdNext_Click then uses the button caption as its mode: it splits the code into four
''' parts, posts the code, name and CPU id to the server, and matches the exact reply text. On each
''' accepted reply it writes encrypted values to row id=1 of the company table and updates the same
''' globals.
''' </summary>
Public Class frmReg


    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        ' The caption acts as the wizard state; "更新" only unlocks the fields and switches the
        ' caption, so a second click is needed to submit.
        If cmdNext.Text = "更新" Then

            txtCompany.Enabled = True
            txtCode.Enabled = True
            cmdNext.Text = "下一步"
            Exit Sub
        ElseIf cmdNext.Text = "下一步" Then

            ' The wait panel and hidden buttons are reset on every failure path below, so each
            ' early exit must restore them or the form is left with no buttons.
            PanelWait.Visible = True

            cmdNext.Visible = False
            cmdCancel.Visible = False


            If txtCode.Text = "" Then
                MsgBox("您必须输入我们提供的序列号才能继续!", MsgBoxStyle.Critical, "序列号注册向导")

                PanelWait.Visible = False

                cmdNext.Visible = True
                cmdCancel.Visible = True
                Exit Sub
            End If
            If txtCompany.Text = "" Then
                MsgBox("输入登记名称才能继续!", MsgBoxStyle.Critical, "序列号注册向导")

                PanelWait.Visible = False

                cmdNext.Visible = True
                cmdCancel.Visible = True
                Exit Sub
            End If

            Dim MIDV2 As Short
            Dim MIDV3 As Short
            Dim LENV12 As Short
            Dim LENV34 As Short

            Try
                ' The code is split on its first three dashes, e.g. "12-34-AB-56": first dash at 3
                ' gives seed "12", next dash at 6 gives val1 "34", dash at 9 gives val2 "AB", and
                ' val3 starts at 2+2+2+4=10, giving "56". A missing dash makes a Mid length
                ' negative, which throws and lands in the Catch below.
                MIDV2 = InStr(txtCode.Text, "-") - 1

                txtSeed.Text = Mid$(txtCode.Text, 1, MIDV2)

                MIDV3 = InStr(MIDV2 + 2, txtCode.Text, "-")


                txtVal1.Text = Mid$(txtCode.Text, MIDV2 + 2, MIDV3 - MIDV2 - 2)

                LENV12 = InStr(MIDV3 + 1, txtCode.Text, "-")
                txtVal2.Text = Mid$(txtCode.Text, MIDV3 + 1, LENV12 - MIDV3 - 1)


                ' val3 is located by summing the three part lengths plus the three dashes and one
                ' for 1-based indexing, so it takes everything after the third dash.
                LENV34 = Len(txtSeed.Text) + Len(txtVal1.Text) + Len(txtVal2.Text)


                txtVal3.Text = Mid$(txtCode.Text, LENV34 + 4)
                ' Only seed, val1 and val3 must be numeric; val2 is not checked here.
                If Not IsNumeric(txtSeed.Text) Or Not IsNumeric(txtVal1.Text) Or Not IsNumeric(txtVal3.Text) Then
                    MsgBox("输入的注册号无效,请重新输入!", MsgBoxStyle.Critical, "序列号注册向导")
                    PanelWait.Visible = False

                    cmdNext.Visible = True
                    cmdCancel.Visible = True
                    Exit Sub
                End If

            Catch ex As Exception

                MsgBox("输入的注册号无效,请重新输入!", MsgBoxStyle.Critical, "序列号注册向导")
                PanelWait.Visible = False

                cmdNext.Visible = True
                cmdCancel.Visible = True
                Exit Sub
            End Try

            ' Forces the wait panel to paint now, since the network calls below block the UI
            ' thread until they finish.
            PanelWait.Refresh()

            ' 连服务器
            Dim ipaddress As String
            Dim strSQL As String
            Dim data As Byte()

            Try
                ' 首先, 测试服务器是否开机.
                ipaddress = Dns.GetHostAddresses("www.regserver.example")(0).ToString()
                ' A name that cannot be resolved throws inside GetHostAddresses and reaches the
                ' Catch at the end, which reports the server as unreachable.
                If ipaddress.Length < 1 Then
                    MsgBox("在线连接中遇到下列错误:" & Chr(13) & Chr(13) & "没有连接到互连网!", MsgBoxStyle.Critical, "序列号注册向导")

                    PanelWait.Visible = False
                    cmdNext.Visible = True
                    cmdCancel.Visible = True
                    Exit Sub
                End If

                '获取cpuid
                Dim strcpuid As String


                Dim query As New Management.ManagementObjectSearcher("SELECT * FROM Win32_Processor")
                strcpuid = ""
                ' Each processor overwrites strcpuid, so on a machine with several processors the
                ' last ProcessorId returned is sent; with none it stays empty.
                For Each item As Management.ManagementObject In query.Get
                    strcpuid = CType(item("ProcessorId"), String)
                Next
                TextCUPID.Text = strcpuid.ToString
                Dim mURI As New Uri("http://www.regserver.example/KC/vaildTalmeZa.asp")

                '创建一个HTTP请求，指定网址，创建HttpWebRequest实例
                Dim myHttpWebRequest As HttpWebRequest = CType(HttpWebRequest.Create(mURI), HttpWebRequest)

                myHttpWebRequest.Method = "POST"

                myHttpWebRequest.ContentType = "application/x-www-form-urlencoded"

                ' Each field is URL-encoded with GB2312 so Chinese names survive as %XX escapes;
                ' the result is pure ASCII, which is why ASCII.GetBytes is enough to size
                ' ContentLength.
                Dim postData As Object
                '将URL编码后的字符串转化为字节
                postData = "kc=" & UrlEncode(txtCode.Text, System.Text.Encoding.GetEncoding("gb2312")) & "&cpy=" & UrlEncode(txtCompany.Text, System.Text.Encoding.GetEncoding("gb2312")) & "&cpuid=" & UrlEncode(TextCUPID.Text, System.Text.Encoding.GetEncoding("gb2312")) & "&frm=talmeza"
                data = System.Text.Encoding.ASCII.GetBytes(postData)
                myHttpWebRequest.ContentLength = data.Length

                '声明一个Stream,用HttpWebRequest.GetRequestStream写待POST的数据
                Dim newStream As Stream

                '向HttpWebRequest的Request数据流里面写数据.
                newStream = myHttpWebRequest.GetRequestStream()

                newStream.Write(data, 0, data.Length)


                ' GetResponse sends the request; a non-success HTTP status throws and is reported
                ' by the Catch as a server connection error.
                Dim myHttpWebResponse As HttpWebResponse = myHttpWebRequest.GetResponse

                ' 从Response里面读取数据
                Dim UserInfoStream As New StreamReader(myHttpWebResponse.GetResponseStream, System.Text.Encoding.GetEncoding("GB2312"))
                ' CR LF pairs are removed and the text trimmed so the reply compares exactly with
                ' the tokens below.
                Dim getContent As String
                ' 从返回的Content里读取内容
                getContent = Trim(UserInfoStream.ReadToEnd().Replace(Chr(13) & Chr(10), ""))

                myHttpWebResponse.Close()


                Dim cmd As New System.Data.OleDb.OleDbCommand

                ' "regsuccess" and "regsuccessed" write identical rows and globals and differ only
                ' in the thank-you labels shown on panDone.
                If getContent = "regsuccess" Then


                    gGsmc = txtCompany.Text
                    gZcc = "xtddmqv1201"
                    gZcm = txtCode.Text

                    ' OleDb ignores the parameter names and binds by position, so the AddWithValue
                    ' calls must stay in the same order as the ? marks; every value is encrypted
                    ' with MyDES and strKey before storage, and the command uses the shared
                    ' connDB, which must already be open.
                    strSQL = "update company set " & _
                                    " 公司名称=?,联系电话=?,公司网址=?,公司地址=?,RegState=?,RegCode=? where id=1"
                    cmd = New OleDb.OleDbCommand(CStr(strSQL), connDB)
                    cmd.Parameters.AddWithValue("@公司名称", MyDES.Encrypt(txtCompany.Text, strKey))
                    cmd.Parameters.AddWithValue("@联系电话", MyDES.Encrypt("", strKey))
                    cmd.Parameters.AddWithValue("@公司网址", MyDES.Encrypt("", strKey))
                    cmd.Parameters.AddWithValue("@公司地址", MyDES.Encrypt("", strKey))
                    cmd.Parameters.AddWithValue("@RegState", MyDES.Encrypt("xtddmqv1201", strKey))
                    cmd.Parameters.AddWithValue("@RegCode", MyDES.Encrypt(txtCode.Text, strKey))
                    cmd.ExecuteNonQuery()
                    frmMain.createCusTree()
                    Label12.Text = "感谢您"
                    Label13.Text = "产品注册成功!"
                    PanelWait.Visible = False
                    panDone.Visible = True
                    cmdCancel.Visible = True
                    cmdCancel.Text = "关闭"
                    Exit Sub
                ElseIf getContent = "regsuccessed" Then
                    gGsmc = txtCompany.Text
                    gZcc = "xtddmqv1201"
                    gZcm = txtCode.Text

                    strSQL = "update company set " & _
                   " 公司名称=?,联系电话=?,公司网址=?,公司地址=?,RegState=?,RegCode=? " & _
                             " where id=1"
                    cmd = New OleDb.OleDbCommand(CStr(strSQL), connDB)
                    cmd.Parameters.AddWithValue("@公司名称", MyDES.Encrypt(txtCompany.Text, strKey))
                    cmd.Parameters.AddWithValue("@联系电话", MyDES.Encrypt("", strKey))
                    cmd.Parameters.AddWithValue("@公司网址", MyDES.Encrypt("", strKey))
                    cmd.Parameters.AddWithValue("@公司地址", MyDES.Encrypt("", strKey))
                    cmd.Parameters.AddWithValue("@RegState", MyDES.Encrypt("xtddmqv1201", strKey))
                    cmd.Parameters.AddWithValue("@RegCode", MyDES.Encrypt(txtCode.Text, strKey))
                    cmd.ExecuteNonQuery()
                    frmMain.createCusTree()
                    Label12.Text = "已注册"
                    Label13.Text = "已更新了产品注册信息"
                    PanelWait.Visible = False
                    panDone.Visible = True
                    cmdCancel.Visible = True
                    cmdCancel.Text = "关闭"
                    Exit Sub
                ElseIf getContent = "reghack" Then


                    ' This reply resets the globals and stores the fixed default company details
                    ' with empty RegState and RegCode, so on the next load frmReg_Load shows
                    ' empty, editable fields again.
                    gGsmc = "示例软件有限公司"
                    gZcc = ""
                    gZcm = ""

                    strSQL = "update company set " & _
                           " 公司名称=?,联系电话=?,公司网址=?,公司地址=?,RegState=?,RegCode=? where id=1"
                    cmd = New OleDb.OleDbCommand(CStr(strSQL), connDB)
                    cmd.Parameters.AddWithValue("@公司名称", MyDES.Encrypt("示例软件有限公司", strKey))
                    cmd.Parameters.AddWithValue("@联系电话", MyDES.Encrypt("010-55550100", strKey))
                    cmd.Parameters.AddWithValue("@公司网址", MyDES.Encrypt("http://www.regserver.example", strKey))
                    cmd.Parameters.AddWithValue("@公司地址", MyDES.Encrypt("示例市示例区示例路1号", strKey))
                    cmd.Parameters.AddWithValue("@RegState", MyDES.Encrypt("", strKey))
                    cmd.Parameters.AddWithValue("@RegCode", MyDES.Encrypt("", strKey))
                    cmd.ExecuteNonQuery()
                    frmMain.createCusTree()
                    MsgBox("输入的注册号已被列入黑名单,请购买正版软件!", MsgBoxStyle.Critical, "序列号注册向导")

                    PanelWait.Visible = False
                    cmdNext.Visible = True
                    cmdCancel.Visible = True
                    Exit Sub
                Else

                    ' Any other reply, including an empty body, is treated as an invalid code and
                    ' leaves the form ready for another try.
                    MsgBox("输入的注册号无效,请重新输入!", MsgBoxStyle.Critical, "序列号注册向导")

                    PanelWait.Visible = False

                    cmdNext.Visible = True
                    cmdCancel.Visible = True
                    Exit Sub
                End If

            Catch ex As Exception
                MsgBox("在线连接中遇到下列错误:" & Chr(13) & Chr(13) & "没有连接到注册验证服务器!", MsgBoxStyle.Critical, "序列号注册向导")
                PanelWait.Visible = False

                cmdNext.Visible = True
                cmdCancel.Visible = True
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Parses val21 as hexadecimal and compares it with a product formula over the other three
    ''' parts, which VB converts from strings to Double. Example: seed 1, val11 4, val31 5 gives
    ''' 1*4/4*200*5/5*137 = 27400, which matches val21 "6B08". Both values are shown in message
    ''' boxes before the result is returned.
    ''' </summary>
    Function validateCode(ByVal seed As String, ByVal val11 As String, ByVal val21 As String, ByVal val31 As String) As Boolean

        Dim val2 As Double
        Dim val3 As Double
        val2 = Val("&H" & val21)

        MsgBox(val2)
        val3 = seed * val11 / 4 * 200 * val31 / 5 * 137
        MsgBox(val3)
        If val3 = val2 Then
            validateCode = True
        Else
            validateCode = False
        End If
    End Function

    Private Sub frmReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The marker value in gZcc is the same one written to RegState on success, so a registered
        ' install opens locked in update mode with its stored name and code.
        If gZcc = "xtddmqv1201" Then
            txtCompany.Text = gGsmc
            txtCompany.Enabled = False

            txtCode.Text = gZcm
            txtCode.Enabled = False
            cmdNext.Text = "更新"
        Else
            txtCompany.Text = ""
            txtCompany.Enabled = True
            txtCode.Text = ""
            txtCode.Enabled = True
            cmdNext.Text = "下一步"
        End If
    End Sub
End Class
