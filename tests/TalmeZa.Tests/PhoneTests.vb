Imports System.IO

''' <summary>
''' The phone box jobs. The device is fed through the file named by USBPHONEBOX, which the device
''' stand-in made with frmMain reads on a timer; the calls the program makes on it are read from
''' standard output.
''' </summary>
Public Class PhoneTests
    ''' <summary>
    ''' Shared console capture: RunWithBox clears it and points Console.Out at it, so the dial tests
    ''' can read the device calls the program printed, such as the DialNumber and HandFreeOff lines.
    ''' </summary>
    Private Shared ReadOnly Out As New StringWriter
    ''' <summary>
    ''' Path of the temp file that feeds the device. It is set by RunWithBox and used by Feed, so it
    ''' only has a meaning inside a RunWithBox body.
    ''' </summary>
    Private Shared box As String

    ''' <summary>Customers C10001 (02088881234), C10002 and C10003 (both 02077775555).</summary>
    Private Shared Sub AddCustomers()
        ' C10002 and C10003 share one phone number, so a call on that number matches several
        ' customers. C10001's number matches only one customer.
        For Each c As String() In {New String() {"C10001", "张三", "02088881234"}, New String() {"C10002", "李四", "02077775555"}, New String() {"C10003", "王五", "02077775555"}}
            Scalar("insert into customer(id,name,phone,mobile,birthday) values(?,?,?,'','1980-01-01 00:00:00')", c(0), c(1), c(2))
        Next
    End Sub

    ''' <summary>Shows a new frmMain (a hidden one may be left by an earlier test), which makes the phone box.</summary>
    Private Shared Function ShowMain() As frmMain
        ' Disposing before Show keeps a hidden frmMain from an earlier test, together with the box
        ' file it was made with, from being shown again.
        Forms.frmMain.Dispose()
        Forms.frmMain.Show()
        Return Forms.frmMain
    End Function

    ''' <summary>Runs a body with the customers and frmMain shown on a phone box fed by a new file.</summary>
    Private Shared Sub RunWithBox(ByVal body As Action)
        ' GetTempFileName creates the file empty, so the device reads no command until Feed
        ' appends one.
        box = Path.GetTempFileName()
        ' The variable is set before ShowMain runs inside Ui.Run, because the new frmMain makes
        ' its phone box when it is shown.
        Environment.SetEnvironmentVariable("USBPHONEBOX", box)
        Dim stdout As TextWriter = Console.Out
        ' Clearing the shared writer before redirecting makes the output assertions see only this
        ' test's calls.
        Out.GetStringBuilder().Clear()
        Console.SetOut(Out)
        Try
            Ui.Run(Sub()
                       AddCustomers()
                       ShowMain()
                       body()
                   End Sub)
        Finally
            ' Restoring runs even when the body fails. The variable is cleared and the file
            ' deleted, so a later test that does not use RunWithBox reads no stale box.
            Console.SetOut(stdout)
            Environment.SetEnvironmentVariable("USBPHONEBOX", Nothing)
            File.Delete(box)
        End Try
    End Sub

    ''' <summary>Appends a line for the device and pumps messages until the program has taken it.</summary>
    Private Shared Sub Feed(ByVal line As String, ByVal done As Func(Of Boolean))
        ' Each command is one line ended by vbLf. Lines are appended, so earlier commands stay in
        ' the file.
        File.AppendAllText(box, line & vbLf)
        ' Pump is needed because the device is read on a timer, and the timer only fires while
        ' messages are pumped on this thread.
        Pump(done)
    End Sub

    ''' <summary>
    ''' Polls done between message pumps until it holds or five seconds pass. DoEvents lets timers
    ''' and posted events run, and the 20 ms sleep keeps the loop from spinning.
    ''' </summary>
    Private Shared Sub Pump(ByVal done As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(5)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' done is read once more after the loop, so a condition first met on the last pass still
        ' passes. Past the deadline the test fails with this message.
        Assert.True(done(), "the program did not do it in time")
    End Sub

    Private Shared Function ScrollWin() As frmScrollWin
        ' Each incoming call opens a new frmScrollWin while the earlier ones stay open (the counts
        ' 2 and 3 are awaited later), so Last gives the popup of the newest call.
        Return Application.OpenForms.OfType(Of frmScrollWin)().Last()
    End Function

    ''' <summary>Activates a list entry as a double-click does.</summary>
    Private Shared Sub Activate(ByVal form As Object, ByVal lv As ListView, ByVal index As Integer)
        ' Both the focused item and the selection are set before raising the handler by name,
        ' since either one may be what the handler reads.
        lv.FocusedItem = lv.Items(index)
        lv.Items(index).Selected = True
        Ui.Raise(form, lv.Name & "_ItemActivate")
    End Sub

    Private Shared Function Log(ByVal where As String) As Object
        ' Returns telcode/cusid/ctype for the matched log row. In these tests cusid is N when no
        ' customer matched and M when several did, and ctype is 0 for an incoming call and 1 for a
        ' dialled one. The where text is pasted into the SQL as it stands.
        Return Scalar("select telcode||'/'||cusid||'/'||ctype from tellog where " & where)
    End Function

    <Fact>
    Public Sub ReminderOpensFromTodayAndComingListsAndIsMarkedSeen()
        Ui.Run(Sub()
                   ' V1 is dated today with ctype 0, and V2 is dated tomorrow with ctype 1. ctime
                   ' keeps only the time on the 1899-12-30 base day, so the dialog's picker is
                   ' expected to join today's date with 14:35.
                   Scalar("insert into visit(id,cdate,ctime,title,cmethod,content,ctype) values('V1',?,'1899-12-30 14:35:00','签合同','电话','带样品',0)", Format(Today, "yyyy-MM-dd 00:00:00"))
                   Scalar("insert into visit(id,cdate,ctime,title,cmethod,content,ctype) values('V2',?,'1899-12-30 09:00:00','回访','上门','问售后',1)", Format(Today.AddDays(1), "yyyy-MM-dd 00:00:00"))
                   Dim main = ShowMain()
                   Dim seen As String = ""
                   Ui.OnDialog = Sub(f)
                                     Dim v = DirectCast(f, frmMyVisit)
                                     seen = v.txtTitle.Text & "/" & v.txtCmethod.Text & "/" & v.txtContent.Text & "/" & Format(v.DateTimePicker1.Value, "yyyy-MM-dd HH:mm")
                                     Ui.Click(v.ButtonXexit)
                                 End Sub
                   ' V1 is the only visit dated today, so row 0 of the today grid is V1.
                   main.DataGridViewToday.CurrentCell = main.DataGridViewToday.Rows(0).Cells(1)
                   Ui.Raise(main, "DataGridViewToday_DoubleClick")
                   Assert.Equal("签合同/电话/带样品/" & Format(Today, "yyyy-MM-dd") & " 14:35", seen)
                   ' Opening V1 set its state to 1. V2 stays 0 because only the today list was
                   ' used.
                   Assert.Equal({1L, 0L}, {CLng(Scalar("select state from visit where id='V1'")), CLng(Scalar("select state from visit where id='V2'"))})

                   Dim near = main.DataGridViewNear
                   Ui.OnDialog = Sub(f)
                                     seen = DirectCast(f, frmMyVisit).txtTitle.Text
                                     f.Close()
                                 End Sub
                   ' The row is found by id instead of by position, since the coming grid's order
                   ' is not relied on.
                   near.CurrentCell = near.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("id").Value) = "V2").Cells(1)
                   Ui.Raise(main, "DataGridViewNear_DoubleClick")
                   Assert.Equal("回访", seen)
                   ' Opening from the coming list marks the visit seen as well.
                   Assert.Equal(1L, CLng(Scalar("select state from visit where id='V2'")))
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub IncomingCallFromUnknownNumberPopsUpIsLoggedAndOpensNewCustomerWithTheNumber()
        RunWithBox(Sub()
                       Dim main = Forms.frmMain
                       ' This number belongs to no customer. The feed waits until main shows the
                       ' number in lblTelephone.
                       Feed("call 075512345678", Function() main.lblTelephone.Text = "075512345678")
                       Dim pop = ScrollWin()
                       Assert.Equal("075512345678", pop.lblTelephone.Text)
                       Assert.True(pop.ListView1.Visible)
                       ' With no match, ListView1 holds a single entry that opens a new customer.
                       Assert.Equal("新客户", pop.ListView1.Items.Cast(Of ListViewItem).Single().Text)
                       ' max(id) is the log row this call just wrote.
                       Dim logid = CStr(Scalar("select max(id) from tellog"))
                       Assert.Equal("075512345678/N/0", Log("id=" & logid))
                       ' The call list's Tag is the log id, then +, then the cusid. Here that is N
                       ' for an unknown number.
                       Assert.Equal({"075512345678", logid & "+N"}, {main.lsvAllTel.Items(0).Text, main.lsvAllTel.Items(0).Tag})

                       Activate(pop, pop.ListView1, 0)
                       Dim cus = Forms.frmCus
                       Assert.True(cus.Visible)
                       ' The new customer form has an empty id, the number in the remark and the
                       ' log id in txtTellogID. That log id is what lets the save re-point the log
                       ' row, as the assertion after the save shows.
                       Assert.Equal({"", "075512345678", logid}, {cus.txtCusID.Text, cus.rtxtCusRemark.Text, cus.txtTellogID.Text})
                       cus.txtCusName.Text = "赵六"
                       cus.txtCusPhone.Text = "075512345678"
                       Ui.Click(cus.btnCusSave)
                       Assert.Equal({"客户信息添加成功!"}, Ui.Messages)
                       ' After the save, the log row's cusid N has been replaced by the id given
                       ' to the new customer.
                       Assert.Equal("075512345678/" & cus.txtCusID.Text & "/0", Log("id=" & logid))
                   End Sub)
    End Sub

    ''' <summary>One match: ListView1 with the customer, logged under its id. Several: a list for
    ''' each count, one log row under M, each entry opening its customer.</summary>
    <Fact>
    Public Sub IncomingCallIsLoggedOnceAndListedForOneOrSeveralCustomers()
        RunWithBox(Sub()
                       Dim main = Forms.frmMain
                       ' Here the wait is on a popup existing, not on the label, because the
                       ' label's text is not what this test checks.
                       Feed("call 02088881234", Function() Application.OpenForms.OfType(Of frmScrollWin).Any())
                       Dim pop = ScrollWin()
                       Assert.True(pop.ListView1.Visible)
                       Assert.Equal("张三", pop.ListView1.Items.Cast(Of ListViewItem).Single().Text)
                       Assert.Equal("02088881234/C10001/0", Log("id=(select max(id) from tellog)"))
                       Assert.Equal(CStr(Scalar("select max(id) from tellog")) & "+C10001", main.lsvAllTel.Items(0).Tag)
                       Activate(pop, pop.ListView1, 0)
                       Assert.Equal("C10001", Forms.frmCus.txtCusID.Text)

                       ' This second call matches two customers. The wait is for a second popup.
                       Feed("call 02077775555", Function() Application.OpenForms.OfType(Of frmScrollWin).Count() = 2)
                       pop = ScrollWin()
                       ' Several matches go to ListView2, and ListView1 is hidden.
                       Assert.Equal({False, True}, {pop.ListView1.Visible, pop.ListView2.Visible})
                       Assert.Equal({"李四", "王五"}, pop.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                       ' Two calls give two log rows: one row per call, not one per matching
                       ' customer.
                       Assert.Equal(2L, CLng(Scalar("select count(*) from tellog")))
                       Assert.Equal("02077775555/M/0", Log("id=(select max(id) from tellog)"))
                       ' Entries follow the list order: index 1 opens C10003 and index 0 opens
                       ' C10002.
                       Activate(pop, pop.ListView2, 1)
                       Assert.Equal("C10003", Forms.frmCus.txtCusID.Text)
                       Activate(pop, pop.ListView2, 0)
                       Assert.Equal("C10002", Forms.frmCus.txtCusID.Text)

                       ' Putting the number in C10001's mobile makes three customers match, so the
                       ' mobile column counts in matching. The three matches then go to ListView3.
                       Scalar("update customer set mobile='02077775555' where id='C10001'")
                       Feed("call 02077775555", Function() Application.OpenForms.OfType(Of frmScrollWin).Count() = 3)
                       Assert.Equal({False, True, 3}, {ScrollWin().ListView2.Visible, ScrollWin().ListView3.Visible, ScrollWin().ListView3.Items.Count})
                       Assert.Empty(Ui.Messages)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeviceStateShowsPlugRingingHandsetAndUnplug()
        RunWithBox(Sub()
                       Dim main = Forms.frmMain
                       ' state is a function, so every Feed and Pump condition reads the label
                       ' afresh.
                       Dim state = Function() main.ToolStripStatusLabel3.Text
                       Assert.Equal("设备状态：已拔出", state())
                       ' plug 1 sets the state text and also m_bDeviceRun, which the dial tests
                       ' wait on.
                       Feed("plug 1", Function() state() = "设备状态：已正常插入")
                       Assert.True(m_bDeviceRun)
                       Dim color = main.lblTelephone.ForeColor
                       Feed("event 11", Function() state() = "设备状态：来电振铃")
                       ' Ringing changes lblTelephone's colour after the state text, so a separate
                       ' Pump waits for it to differ from the colour taken before the ring.
                       Pump(Function() main.lblTelephone.ForeColor <> color)
                       Feed("event 5", Function() state() = "设备状态：手柄摘机")
                       color = main.lblTelephone.ForeColor
                       ' After the handset event, the colour sampled before and after 600 ms of
                       ' waiting and one pump stays the same, so the colour change from ringing
                       ' has stopped.
                       Threading.Thread.Sleep(600)
                       Application.DoEvents()
                       Assert.Equal(color, main.lblTelephone.ForeColor)
                       Feed("event 8", Function() state() = "设备状态：免提挂机")
                       Feed("handoff", Function() state() = "设备状态：摘机")
                       ' The handoff event leaves m_bDeviceRun false, as unplugging does.
                       Assert.False(m_bDeviceRun)
                       Feed("plug 1", Function() m_bDeviceRun)
                       Feed("plug 0", Function() state() = "设备状态：已拔出,不能使用")
                       Assert.False(m_bDeviceRun)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DialFromKeypadAndCustomerFormLogsOpensCustomerDialsAndHangsUp()
        RunWithBox(Sub()
                       Dim main = Forms.frmMain
                       Feed("plug 1", Function() m_bDeviceRun)
                       ' Each digit clicks the keypad button named btn plus that digit. Find
                       ' searches main's whole control tree, and Single fails unless exactly one
                       ' such button exists.
                       For Each c As Char In "02088881234"
                           Ui.Click(main.Controls.Find("btn" & c, True).Single())
                       Next
                       ' ButtonX1 dials the keypad number. It opens the matching customer C10001
                       ' and logs the call with ctype 1.
                       Ui.Click(main.ButtonX1)
                       Assert.Equal("C10001", Forms.frmCus.txtCusID.Text)
                       Assert.Equal("02088881234/C10001/1", Log("id=(select max(id) from tellog)"))
                       Assert.Equal({"02088881234", CStr(Scalar("select max(id) from tellog")) & "+C10001"}, {main.lsvAllTel.Items(0).Text, main.lsvAllTel.Items(0).Tag})
                       ' The last field of the DialNumber line is the number's length: 02088881234
                       ' has 11 characters, and the 12-character unknown number in the next test
                       ' gives 12.
                       Assert.Contains("USBPHONEBOX DialNumber 0 02088881234 11", Out.ToString())
                       Ui.Click(main.ButtonX3)
                       ' EndsWith checks that the hang-up is the last thing printed after the
                       ' dial.
                       Assert.EndsWith("USBPHONEBOX HandFreeOff 0" & Environment.NewLine, Out.ToString())

                       Forms.frmCus.seekCusbyID("C10002")
                       ' PictureBox1 on the customer form dials that customer's phone and logs it
                       ' with the customer's own id.
                       Ui.Click(Forms.frmCus.PictureBox1)
                       Assert.Equal("02077775555/C10002/1", Log("id=(select max(id) from tellog)"))
                       Assert.Contains("USBPHONEBOX DialNumber 0 02077775555 11", Out.ToString())
                       Assert.Empty(Ui.Messages)
                   End Sub)
    End Sub

    ''' <summary>No match: a new customer carrying the number. Several: the chooser frmMulCus ties
    ''' the call to the chosen customer.</summary>
    <Fact>
    Public Sub DialLogsNewNumberAndLetsChooseAmongSeveralCustomers()
        RunWithBox(Sub()
                       Dim main = Forms.frmMain
                       Feed("plug 1", Function() m_bDeviceRun)
                       ' The number is typed straight into txtTelcode, not clicked digit by digit.
                       main.txtTelcode.Text = "075512345678"
                       Ui.Click(main.ButtonX1)
                       Dim logid = CStr(Scalar("select max(id) from tellog"))
                       ' No customer has this number, so the log row carries N with ctype 1 and a
                       ' new customer form opens carrying the number and the log id.
                       Assert.Equal("075512345678/N/1", Log("id=" & logid))
                       Assert.Equal({"", "075512345678", logid}, {Forms.frmCus.txtCusID.Text, Forms.frmCus.rtxtCusRemark.Text, Forms.frmCus.txtTellogID.Text})
                       Assert.Contains("USBPHONEBOX DialNumber 0 075512345678 12", Out.ToString())

                       main.txtTelcode.Text = "02077775555"
                       Dim names As String() = Nothing
                       Ui.OnDialog = Sub(f)
                                         Dim mul = DirectCast(f, frmMulCus)
                                         names = mul.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("name").Value)).ToArray()
                                         ' Row 1 of the chooser is the second match, C10003.
                                         ' Button1 takes the current row.
                                         mul.DataGridView1.CurrentCell = mul.DataGridView1.Rows(1).Cells(0)
                                         Ui.Click(mul.Button1)
                                     End Sub
                       Ui.Click(main.ButtonX1)
                       Assert.Equal({"李四", "王五"}, names)
                       logid = CStr(Scalar("select max(id) from tellog"))
                       Assert.Equal("02077775555/C10003/1", Log("id=" & logid))
                       Assert.Equal("C10003", Forms.frmCus.txtCusID.Text)
                       ' Both the log row and the call list's Tag use the chosen id, not M.
                       Assert.Equal(logid & "+C10003", main.lsvAllTel.Items(0).Tag)
                       Assert.Contains("USBPHONEBOX DialNumber 0 02077775555 11", Out.ToString())
                       Assert.Empty(Ui.Messages)
                   End Sub)
    End Sub

    ''' <summary>No number, or a device not plugged in, is refused with the program's message and
    ''' nothing is logged or dialled; on the keypad and on the customer form.</summary>
    <Fact>
    Public Sub DialIsRefusedWithoutNumberOrPluggedDevice()
        RunWithBox(Sub()
                       Dim main = Forms.frmMain
                       Dim cus = Forms.frmCus
                       cus.Show()
                       ' With no number typed, the empty-number message comes first. The next
                       ' click has a number but no plugged device, which gives the second message.
                       Ui.Click(main.ButtonX1)
                       main.txtTelcode.Text = "02088881234"
                       Ui.Click(main.ButtonX1)
                       cus.seekCusbyID("C10001")
                       Ui.Click(cus.PictureBox1)
                       ' PictureBox2 dials the mobile. Every customer here has an empty mobile, so
                       ' its empty-number message comes before any device check.
                       Ui.Click(cus.PictureBox2)
                       Feed("plug 1", Function() m_bDeviceRun)
                       ' Plugging in and then out again leaves the device unusable, so the next
                       ' dial is still refused.
                       Feed("plug 0", Function() Not m_bDeviceRun)
                       Ui.Click(main.ButtonX1)
                       ' A phone made only of a space counts as empty, so the last message is the
                       ' empty-number one even though the device is out.
                       cus.txtCusPhone.Text = " "
                       Ui.Click(cus.PictureBox1)
                       Assert.Equal({"电话号码为空,不能拨号", "设备非正常插入不能拨打电话", "设备非正常插入不能拨打电话", "手机号码为空,不能拨号", "设备非正常插入不能拨打电话", "电话号码为空,不能拨号"}, Ui.Messages)
                       ' No refused dial writes a log row, adds a call list line or prints
                       ' DialNumber.
                       Assert.Equal(0L, CLng(Scalar("select count(*) from tellog")))
                       Assert.Equal(0, main.lsvAllTel.Items.Count)
                       Assert.DoesNotContain("DialNumber", Out.ToString())
                   End Sub)
    End Sub

    ''' <summary>Each call's customer, a new one for N, the chooser for M (then the chosen customer);
    ''' the context menu's 清除 deletes a call.</summary>
    <Fact>
    Public Sub CallListOpensEachCallsCustomerOrChooserAndDeletesACall()
        Ui.Run(Sub()
                   AddCustomers()
                   Dim n = 0
                   For Each c As String() In {New String() {"02088881234", "C10001"}, New String() {"075512345678", "N"}, New String() {"02077775555", "M"}}
                       n += 1
                       ' n = 1, 2, 3 makes the calls 1, 2 and 3 minutes old. They take ids 1 to 3
                       ' in insert order, so newest first lists them as 1, 2, 3.
                       Scalar("insert into tellog(telcode,cusid,ctype,userID,sdate) values(?,?,0,'Admin',?)", c(0), c(1), Format(Now.AddMinutes(-n), "yyyy-MM-dd HH:mm:ss"))
                   Next
                   Dim main = ShowMain()
                   Dim calls = main.lsvAllTel
                   ' Each Tag is the id, then +, then the cusid: C10001 here, N for the unknown
                   ' number and M for the shared one.
                   Assert.Equal({"1+C10001", "2+N", "3+M"}, calls.Items.Cast(Of ListViewItem).Select(Function(i) CStr(i.Tag)))
                   Activate(main, calls, 0)
                   Dim cus = Forms.frmCus
                   Assert.Equal("C10001", cus.txtCusID.Text)
                   Activate(main, calls, 1)
                   ' An N call opens an empty customer form carrying the number as the remark and
                   ' the log id 2.
                   Assert.Equal({"", "075512345678", "2"}, {cus.txtCusID.Text, cus.rtxtCusRemark.Text, cus.txtTellogID.Text})
                   ' A choice the database refuses is said, and the chooser stays open.
                   Scalar("create trigger t before update on tellog begin select raise(abort,'locked'); end")
                   Dim stayed As Boolean = False
                   Ui.OnDialog = Sub(f)
                                     Ui.Click(DirectCast(f, frmMulCus).Button1)
                                     ' Visible is read after the click, inside the dialog handler,
                                     ' to show the chooser did not close after the refusal.
                                     stayed = f.Visible
                                 End Sub
                   Activate(main, calls, 2)
                   Assert.True(stayed)
                   Assert.Contains("locked", Ui.Messages.Single())
                   Assert.Equal("02077775555/M/0", Log("id=3"))
                   Scalar("drop trigger t")
                   Ui.Messages.Clear()
                   ' Clicking Button1 without choosing a row takes the first match, C10002.
                   Ui.OnDialog = Sub(f) Ui.Click(DirectCast(f, frmMulCus).Button1)
                   Activate(main, calls, 2)
                   Assert.Equal("02077775555/C10002/0", Log("id=3"))
                   Assert.Equal("C10002", cus.txtCusID.Text)
                   ' The form is moved to C10001 first. Activating call 3 then shows C10002, which
                   ' proves the call now opens its customer directly instead of the chooser.
                   cus.seekCusbyID("C10001")
                   Activate(main, calls, 2)
                   Assert.Equal("C10002", cus.txtCusID.Text)

                   Activate(main, calls, 0)
                   ' The delete asks its question first and goes ahead, as the recorded message
                   ' shows.
                   Ui.Click(main.mnuDelTel)
                   Assert.Equal({"确实要删除吗?"}, Ui.Messages)
                   Assert.Equal(0L, CLng(Scalar("select count(*) from tellog where id=1")))
                   Assert.Equal({"2+N", "3+M"}, calls.Items.Cast(Of ListViewItem).Select(Function(i) CStr(i.Tag)))
                   ' The selected call is deleted, though another line has the focus.
                   calls.SelectedItems.Clear()
                   calls.Items(1).Selected = True
                   calls.FocusedItem = calls.Items(0)
                   ' The delete removes id 3, the selected call, and leaves id 2, the focused
                   ' call.
                   Ui.Click(main.mnuDelTel)
                   Assert.Equal("2", CStr(Scalar("select group_concat(id) from tellog")))
                   Assert.Equal({"2+N"}, calls.Items.Cast(Of ListViewItem).Select(Function(i) CStr(i.Tag)))
               End Sub)
    End Sub
End Class
