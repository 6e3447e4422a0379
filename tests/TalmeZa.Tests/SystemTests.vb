Imports System.ComponentModel

''' <summary>The system menu's jobs: settings, password, log, device, registration, about, help, tray, exit.</summary>
Public Class SystemTests
    ''' <summary>
    ''' Casts each entry of an untyped collection such as ListBox.Items to String with CStr, keeping
    ''' the collection's order, so it can be compared with an array literal.
    ''' </summary>
    Private Shared Function Texts(ByVal items As IEnumerable) As String()
        Return items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray()
    End Function

    ''' <summary>
    ''' Reads the msg cell of every grid row in display order, so the result follows the log grid's
    ''' current sort and date filter; the log tests depend on that order.
    ''' </summary>
    Private Shared Function LogMsgs(ByVal log As frmlog) As String()
        Return log.DataGridViewLogList.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("msg").Value)).ToArray()
    End Function

    ''' <summary>
    ''' Writes the operator straight to the manager table, storing zhuan(pass) instead of the typed
    ''' text, because every password check in these tests compares against zhuan of the expected
    ''' password.
    ''' </summary>
    Private Shared Sub AddOperator(ByVal czy As String, ByVal pass As String)
        Scalar("insert into manager(czy,pass,uname) values(?,?,?)", czy, zhuan(pass), "张三")
    End Sub

    ''' <summary>
    ''' Walks the setup window from customer levels through operators to the company phone and
    ''' checks the database after each step; the final message checks cover the whole test, so the
    ''' deletes and saves must happen in this order.
    ''' </summary>
    <Fact>
    Public Sub SetupSavesCompanyLevelsAndOperators()
        Ui.Run(Sub()
                   Dim st = Forms.frmSetup
                   st.Show()
                   Assert.Equal({"VIP客户"}, Texts(st.lbxVIP.Items))
                   st.TabControl1.SelectedIndex = 1
                   ' Only visible columns are compared, by header text and in column order; hidden
                   ' columns may exist without failing this check.
                   Assert.Equal({"帐号", "姓名", "电话", "邮箱", "地址", "备注"}, st.DataGridViewManager.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.HeaderText))
                   ' The phone is only typed here; it is saved by Button1 near the end and checked
                   ' in its decrypted form.
                   st.TextBox2.Text = "020-88881234"
                   ' The handler fills in the add form and presses its button. After the following
                   ' edit, the list reads 金牌客户 then 普通客户: the edit renamed the entry at index 0,
                   ' and the added level comes after it.
                   Ui.OnDialog = Sub(f)
                                     Forms.frmVipAdd.TextBox1.Text = "普通客户"
                                     Ui.Click(Forms.frmVipAdd.Button1)
                                 End Sub
                   Ui.Click(st.Button3)
                   st.lbxVIP.SelectedIndex = 0
                   Ui.OnDialog = Sub(f)
                                     Forms.frmVipEdit.TextBox1.Text = "金牌客户"
                                     Ui.Click(Forms.frmVipEdit.Button1)
                                 End Sub
                   Ui.Click(st.Button4)
                   Assert.Equal({"金牌客户", "普通客户"}, Texts(st.lbxVIP.Items))

                   Ui.OnDialog = Sub(f)
                                     With Forms.frmManagerAdd
                                         .txtCzy.Text = "op1"
                                         .txtPass.Text = "p1"
                                         .txtPass2.Text = "p1"
                                         .txtUname.Text = "张三"
                                         Ui.Click(.Button1)
                                     End With
                                 End Sub
                   Ui.Click(st.ToolStripButton2)
                   Assert.Equal(zhuan("p1"), Scalar("select pass from manager where czy='op1'"))
                   ' Row 1 is op1 because Admin comes first, as the later grid check of Admin then
                   ' op1 confirms.
                   st.DataGridViewManager.CurrentCell = st.DataGridViewManager.Rows(1).Cells(0)
                   Ui.OnDialog = Sub(f)
                                     Forms.frmManagerEdit.txtUname.Text = "李四"
                                     Ui.Click(Forms.frmManagerEdit.Button1)
                                 End Sub
                   Ui.Click(st.ToolStripButton1)
                   Assert.Equal("李四", Scalar("select uname from manager where czy='op1'"))
                   ' A delete the database refuses is said, and the operator stays listed.
                   Scalar("create trigger t before delete on manager begin select raise(abort,'locked'); end")
                   Ui.Click(st.ToolStripButton4)
                   ' The placeholder row for new entries is skipped, so only real operators are
                   ' compared.
                   Assert.Equal({"Admin", "op1"}, st.DataGridViewManager.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("czy").Value)))
                   Scalar("drop trigger t")
                   ' Sorted by account, descending, the selected line's operator is deleted.
                   st.DataGridViewManager.Sort(st.DataGridViewManager.Columns("czy"), ListSortDirection.Descending)
                   st.DataGridViewManager.CurrentCell = st.DataGridViewManager.Rows(0).Cells(0)
                   Assert.Equal("op1", st.DataGridViewManager.CurrentRow.Cells("czy").Value)
                   Ui.Click(st.ToolStripButton4)
                   Assert.Equal(0L, Scalar("select count(*) from manager where czy='op1'"))
                   Assert.Equal(1L, Scalar("select count(*) from manager where czy='Admin'"))

                   ' After the edit and add, index 1 is 普通客户. Button5 removes it and Button1
                   ' saves, so cvip ends up holding only 金牌客户.
                   st.lbxVIP.SelectedIndex = 1
                   Ui.Click(st.Button5)
                   Ui.Click(st.Button1)
                   Assert.Equal("金牌客户", Scalar("select group_concat(txt) from cvip"))
                   ' The phone is stored encrypted with MyDES under strKey, so it is decrypted
                   ' before comparing.
                   Assert.Equal("020-88881234", MyDES.Decrypt(Scalar("select 联系电话 from company where id=1"), strKey))
                   ' Three messages in all: a delete confirmation, the refusal carrying locked,
                   ' then the second confirmation; the successful delete and the save add none.
                   Assert.Equal(3, Ui.Messages.Count)
                   Assert.Contains("locked", Ui.Messages(1))
                   Assert.Equal({"确实要删除此条记录吗?", "确实要删除此条记录吗?"}, {Ui.Messages(0), Ui.Messages(2)})
               End Sub)
    End Sub

    ''' <summary>
    ''' With the starting operator, settings are enabled and the log lists both operators' entries;
    ''' for op1, settings are disabled and only op1's own entry is listed.
    ''' </summary>
    <Fact>
    Public Sub SettingsAndFullLogAreAdminOnly()
        Ui.Run(Sub()
                   AddOperator("op1", "p1")
                   Scalar("insert into managerlog(userID,msg) values('op1','op1的记录')")
                   Scalar("insert into managerlog(userID,msg) values('Admin','Admin的记录')")
                   Dim m = Forms.frmMain
                   m.Show()
                   Assert.True(m.系统设置ToolStripMenuItem.Enabled)
                   Dim seen As New List(Of Object)
                   ' seen grows in click order: the settings dialog's type at index 0, the first
                   ' log's messages at 1, the second log's at 2.
                   Ui.OnDialog = Sub(f) seen.Add(f.GetType())
                   Ui.Click(m.系统设置ToolStripMenuItem)
                   Ui.OnDialog = Sub(f) seen.Add(LogMsgs(f))
                   Ui.Click(m.系统日志ToolStripMenuItem)
                   Assert.Equal(GetType(frmSetup), seen(0))
                   ' Sorted before comparing, so the check does not depend on the log's row order.
                   Assert.Equal({"Admin的记录", "op1的记录"}, CType(seen(1), String()).OrderBy(Function(s) s))

                   ' Disposing the default instance makes the next Forms.frmMain access build a
                   ' new form, whose setup then sees the changed gCzy.
                   m.Dispose()
                   gCzy = "op1"
                   m = Forms.frmMain
                   m.Show()
                   Assert.False(m.系统设置ToolStripMenuItem.Enabled)
                   Ui.OnDialog = Sub(f) seen.Add(LogMsgs(f))
                   Ui.Click(m.系统日志ToolStripMenuItem)
                   Assert.Equal({"op1的记录"}, seen(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub OperatorAddAndEditRules()
        Ui.Run(Sub()
                   AddOperator("op1", "p1")
                   Dim st = Forms.frmSetup
                   st.Show()
                   Dim add = Forms.frmManagerAdd
                   add.Show()
                   ' A blank account is refused first. Lowercase admin is refused as existing, so
                   ' the account check ignores case against Admin. op2 then fails because txtPass2
                   ' is empty; the count stays at 2, so none of these saved.
                   add.txtCzy.Text = " "
                   Ui.Click(add.Button1)
                   add.txtCzy.Text = "admin"
                   Ui.Click(add.Button1)
                   add.txtCzy.Text = "op2"
                   add.txtPass.Text = "a"
                   Ui.Click(add.Button1)
                   Assert.Equal({"请输入帐号！", "帐号已存在！", "两次输入的密码不一致！"}, Ui.Messages)
                   Assert.Equal(2L, Scalar("select count(*) from manager"))

                   ' Admin's row opens no edit window, by button or double-click, and is not deleted.
                   Dim opened As Boolean = False
                   Ui.OnDialog = Sub(f) opened = True
                   ' Row 0 is Admin. The edit button, the double-click raised by handler name and
                   ' the delete button are all tried on it, and none may open a dialog or remove
                   ' the row.
                   st.DataGridViewManager.CurrentCell = st.DataGridViewManager.Rows(0).Cells(0)
                   Ui.Click(st.ToolStripButton1)
                   Ui.Raise(st, "DataGridViewManager_DoubleClick")
                   Ui.Click(st.ToolStripButton4)
                   Assert.False(opened)
                   Assert.Equal(2L, Scalar("select count(*) from manager"))

                   ' Row 1 (op1) is selected before the edit form is shown, and the form is
                   ' expected to load that account as read-only.
                   st.DataGridViewManager.CurrentCell = st.DataGridViewManager.Rows(1).Cells(0)
                   Ui.Messages.Clear()
                   Dim ed = Forms.frmManagerEdit
                   ed.Show()
                   Assert.Equal("op1", ed.txtCzy.Text)
                   Assert.True(ed.txtCzy.ReadOnly)
                   ed.txtPass.Text = "x"
                   Ui.Click(ed.Button1)
                   Assert.Equal({"两次输入的密码不一致！"}, Ui.Messages)
                   ' With the password left blank, only the other fields are written: the stored
                   ' digest stays zhuan("p1") while market becomes 夜班.
                   ed.txtPass.Text = ""
                   ed.txtMarket.Text = "夜班"
                   Ui.Click(ed.Button1)
                   Assert.Equal({zhuan("p1"), "夜班"}, {Scalar("select pass from manager where czy='op1'"), Scalar("select market from manager where czy='op1'")})
                   ' The edit form is reopened and both password fields match, so the new digest
                   ' zhuan("p2") replaces the old one.
                   ed = Forms.frmManagerEdit
                   ed.Show()
                   ed.txtPass.Text = "p2"
                   ed.txtPass2.Text = "p2"
                   Ui.Click(ed.Button1)
                   Assert.Equal(zhuan("p2"), Scalar("select pass from manager where czy='op1'"))
               End Sub)
    End Sub

    ''' <summary>
    ''' admin is the Admin account's stored password (a later test reads zhuan("admin") from its
    ''' row), so the change succeeds and is logged as 修改密码 under Admin.
    ''' </summary>
    <Fact>
    Public Sub ChangePasswordStoresNewDigestAndLogs()
        Ui.Run(Sub()
                   Dim m = Forms.frmMain
                   m.Show()
                   Ui.OnDialog = Sub(f)
                                     With Forms.frmPassWord
                                         .txtOldPass.Text = "admin"
                                         .txtNewPass.Text = "neu"
                                         .txtNewPass2.Text = "neu"
                                         Ui.Click(.Button1)
                                     End With
                                 End Sub
                   Ui.Click(m.修改密码ToolStripMenuItem)
                   Assert.Equal(zhuan("neu"), Scalar("select pass from manager where czy='Admin'"))
                   Assert.Equal("修改密码", Scalar("select msg from managerlog where userID='Admin'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangePasswordRefusesWrongOldOrDifferingNewAndTouchesOnlyOwnRow()
        Ui.Run(Sub()
                   AddOperator("op1", "p1")
                   ' Acting as op1, Admin's password admin is refused as the old password. Then
                   ' the new passwords n and m differ. Neither failure writes a digest or a log
                   ' row.
                   gCzy = "op1"
                   Dim pw = Forms.frmPassWord
                   pw.Show()
                   pw.txtOldPass.Text = "admin"
                   pw.txtNewPass.Text = "n"
                   pw.txtNewPass2.Text = "n"
                   Ui.Click(pw.Button1)
                   pw.txtOldPass.Text = "p1"
                   pw.txtNewPass2.Text = "m"
                   Ui.Click(pw.Button1)
                   Assert.Equal({"原密码错误！", "两次输入的新密码不一致！"}, Ui.Messages)
                   Assert.Equal(zhuan("p1"), Scalar("select pass from manager where czy='op1'"))
                   Assert.Equal(0L, Scalar("select count(*) from managerlog"))
                   pw.txtNewPass2.Text = "n"
                   Ui.Click(pw.Button1)
                   Assert.Equal(zhuan("n"), Scalar("select pass from manager where czy='op1'"))
                   ' Admin's row keeps zhuan("admin"), so only the current operator's row is
                   ' updated.
                   Assert.Equal(zhuan("admin"), Scalar("select pass from manager where czy='Admin'"))
                   Assert.Equal("op1", Scalar("select userID from managerlog where msg='修改密码'"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Three entries straddle the range. Unfiltered, they list newest first. The range 1/1/2009 to
    ''' 1/5/2009 keeps 23:00 on the end date, so the end date covers its whole day, while 12/31
    ''' 23:59 and 1/6 08:00 fall outside.
    ''' </summary>
    <Fact>
    Public Sub LogListsByDateRangeAndDeletes()
        Ui.Run(Sub()
                   Scalar("insert into managerlog(userID,msg,dtime) values('Admin','之前',?)", #12/31/2008 23:59:00#)
                   Scalar("insert into managerlog(userID,msg,dtime) values('Admin','末日',?)", #1/5/2009 23:00:00#)
                   Scalar("insert into managerlog(userID,msg,dtime) values('Admin','之后',?)", #1/6/2009 8:00:00#)
                   Dim log As New frmlog
                   log.Show()
                   Assert.Equal({"之后", "末日", "之前"}, LogMsgs(log))
                   ' Items 1 and 3 of the strip host the start and end DateTimePickers.
                   CType(CType(log.ToolStrip1.Items(1), ToolStripControlHost).Control, DateTimePicker).Value = #1/1/2009#
                   CType(CType(log.ToolStrip1.Items(3), ToolStripControlHost).Control, DateTimePicker).Value = #1/5/2009#
                   Ui.Click(log.ToolStripButton1)
                   Assert.Equal({"末日"}, LogMsgs(log))
                   ' Only the selected row is deleted from the table; the two entries outside the
                   ' filter remain.
                   log.DataGridViewLogList.Rows(0).Selected = True
                   Ui.Click(log.ToolStripButton4)
                   Assert.Empty(LogMsgs(log))
                   Assert.Equal(0L, Scalar("select count(*) from managerlog where msg='末日'"))
                   Assert.Equal(2L, Scalar("select count(*) from managerlog"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeviceWindowShowsItsTextAndCloses()
        Ui.Run(Sub()
                   Dim m = Forms.frmMain
                   m.Show()
                   Dim dev As Form = Nothing
                   ' The device window must mention USB and be hidden once Button1 is pressed; dev
                   ' confirms which form the menu opened.
                   Ui.OnDialog = Sub(f)
                                     dev = f
                                     Assert.Contains("USB", Forms.frmDevice.Label1.Text)
                                     Ui.Click(Forms.frmDevice.Button1)
                                     Assert.False(f.Visible)
                                 End Sub
                   Ui.Click(m.设备ToolStripMenuItem)
                   Assert.IsType(Of frmDevice)(dev)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationChecksSerialAndIsRefusedOnline()
        Ui.Run(Sub()
                   Dim reg As New frmReg
                   reg.Show()
                   Assert.Equal("下一步", reg.cmdNext.Text)
                   ' Each click meets one check in turn: empty code, missing company name, then
                   ' abc and 1-2-3-x both rejected. 1-2-3-4 passes the local checks and fails only
                   ' at the online step.
                   Ui.Click(reg.cmdNext)
                   reg.txtCode.Text = "1-2-3-4"
                   Ui.Click(reg.cmdNext)
                   reg.txtCompany.Text = "测试公司"
                   reg.txtCode.Text = "abc"
                   Ui.Click(reg.cmdNext)
                   reg.txtCode.Text = "1-2-3-x"
                   Ui.Click(reg.cmdNext)
                   ' No registration server is reachable (its name is a reserved one that never resolves).
                   reg.txtCode.Text = "1-2-3-4"
                   Ui.Click(reg.cmdNext)
                   Assert.Equal({"您必须输入我们提供的序列号才能继续!", "输入登记名称才能继续!", "输入的注册号无效,请重新输入!", "输入的注册号无效,请重新输入!",
                                 "在线连接中遇到下列错误:" & Chr(13) & Chr(13) & "没有连接到注册验证服务器!"}, Ui.Messages)
                   ' After the online failure the next button stays visible and gZcc is not set to
                   ' the registered value.
                   Assert.True(reg.cmdNext.Visible)
                   Assert.NotEqual("xtddmqv1201", gZcc)
                   Assert.Equal("", MyDES.Decrypt(Scalar("select regState from company where id=1"), strKey))
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsNameVersionAndUnregistered()
        Ui.Run(Sub()
                   Dim m = Forms.frmMain
                   m.Show()
                   Dim shown As String() = Nothing
                   Ui.OnDialog = Sub(f)
                                     With Forms.AboutUs
                                         shown = {.lblName.Text, .lblVersion.Text, .lblCompany.Text}
                                         Ui.Click(.Button1)
                                     End With
                                     Assert.False(f.Visible)
                                 End Sub
                   Ui.Click(m.关于ToolStripMenuItem)
                   ' The name label must match the main window's title and the version must come
                   ' from the assembly info; with no registration, the user shows as unregistered.
                   Assert.Equal({m.Text, "版本：" & My.Application.Info.Version.ToString, "注册用户：未注册"}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpButtonAndMenuBothAskTheSystemToOpenTheHelpPage()
        Ui.Run(Sub()
                   Dim m = Forms.frmMain
                   m.Show()
                   ' With no URL handler on the path (Mono looks for xdg-open there), the help page is never
                   ' opened from a test; Process.Start then reports that it found nothing to open it with.
                   Dim path As String = Environment.GetEnvironmentVariable("PATH")
                   ' PATH is pointed at a folder that does not exist, so Process.Start finds
                   ' nothing to open the page with and throws Win32Exception.
                   Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(IO.Path.GetTempPath(), "no-url-handler"))
                   Try
                       For Each item As ToolStripItem In {m.FindToolStripButton, m.帮助文档ToolStripMenuItem}
                           ' Both clicks must throw from frmMain.FindToolStripButton_Click, so the
                           ' menu item is routed to the same handler as the button.
                           Dim ex = Assert.Throws(Of Win32Exception)(Sub() Ui.Click(item))
                           Assert.Contains("Process.Start", ex.StackTrace)
                           Assert.Contains("frmMain.FindToolStripButton_Click", ex.StackTrace)
                       Next
                   Finally
                       ' PATH is restored in Finally, so a failed assertion cannot leave later
                       ' tests without their PATH.
                       Environment.SetEnvironmentVariable("PATH", path)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TrayDoubleClickAndMenuRestoreTheWindowAndExitAsks()
        Ui.Run(Sub()
                   Dim m = Forms.frmMain
                   m.Show()
                   ' Without a window manager (Xvfb) WindowState stays Normal, so showing is what is checked.
                   Assert.Equal({"显示主窗口", "退出"}, m.ntiTray.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
                   ' The window is hidden and taken out of the taskbar before each restore, so
                   ' each path must set both back on its own.
                   m.ShowInTaskbar = False
                   m.Hide()
                   Ui.Raise(m, "ntiTray_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                   Assert.True(m.Visible AndAlso m.ShowInTaskbar)
                   m.ShowInTaskbar = False
                   m.Hide()
                   Ui.Click(m.mnuShow)
                   Assert.True(m.Visible AndAlso m.ShowInTaskbar)
                   ' Answering No to the exit prompt must leave the window visible after exactly
                   ' one prompt.
                   Ui.Answer = MsgBoxResult.No
                   Ui.Click(m.mnuExit)
                   Assert.Equal({"您确定要退出系统吗?"}, Ui.Messages)
                   Assert.True(m.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksAndIsLoggedOnlyWhenConfirmed()
        Ui.Run(Sub()
                   Dim m = Forms.frmMain
                   m.Show()
                   ' Declining leaves the window open and writes no log row; only the confirmed
                   ' exit is logged.
                   Ui.Answer = MsgBoxResult.No
                   Ui.Click(m.退出ToolStripMenuItem)
                   Assert.True(m.Visible)
                   Assert.Equal(0L, Scalar("select count(*) from managerlog"))
                   ' Confirmed, the window closes through FormClosed, which closes the connection.
                   Ui.Answer = MsgBoxResult.Yes
                   Ui.Click(m.ExitToolStripButton)
                   Assert.Equal({"您确定要退出系统吗?", "您确定要退出系统吗?"}, Ui.Messages)
                   ' The form is disposed and connDB is closed, so GetConn reopens the connection
                   ' before the log row 退出系统 can be read.
                   Assert.True(m.IsDisposed)
                   Assert.Equal(ConnectionState.Closed, connDB.State)
                   GetConn()
                   Assert.Equal("退出系统", Scalar("select msg from managerlog where userID='Admin'"))
               End Sub)
    End Sub
End Class
