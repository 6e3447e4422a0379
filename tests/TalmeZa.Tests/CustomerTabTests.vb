''' <summary>The customer window's tabs: contacts, visits, bookings, orders, call log (jobs 6-10).</summary>
Public Class CustomerTabTests
    ''' <summary>
    ''' Confirmation text each delete in these tests is expected to add to Ui.Messages, whether the
    ''' database then accepts the delete or refuses it, so the message counts below grow by one for
    ''' every delete clicked.
    ''' </summary>
    Private Const Del As String = "确实要删除此条记录吗?"

    ''' <summary>Seeds one customer and opens it in frmCus (its Load shows the last customer) on a tab.</summary>
    Private Function OpenCustomer(ByVal tab As Integer) As TalmeZa.frmCus
        Scalar("insert into customer(id,name,phone,birthday) values('C2401011001','张三','02088881234','1980-05-01 00:00:00')")
        Dim cus = Forms.frmCus
        cus.Show()
        cus.TabControl1.SelectedTabIndex = tab
        ' Confirms frmCus came up on the seeded customer, since every later insert and query keys
        ' on this id; the tab indexes the tests pass are 1 contacts, 2 orders, 3 visits, 4
        ' bookings, 5 call log.
        Assert.Equal("C2401011001", cus.txtCusID.Text)
        Return cus
    End Function

    Private Sub Pick(ByVal grid As DataGridView, ByVal row As Integer)
        ' Targets the first visible column because a DataGridView refuses an invisible cell as
        ' CurrentCell; the row index counts displayed rows, so after a Sort it picks the line as
        ' sorted.
        grid.CurrentCell = grid.Rows(row).Cells(grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
    End Sub

    Private Function Col(ByVal grid As DataGridView, ByVal name As String) As String()
        ' Reads the column in display order, so the asserts check both the values and how the grid
        ' orders them.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    Private Sub Contact(ByVal item As ToolStripItem, ByVal name As String)
        ' The handler is set before the click because the click opens the dialog and the test acts
        ' on it only through Ui.OnDialog; every contact added this way gets phone 8001.
        Ui.OnDialog = Sub(f)
                          Dim d = DirectCast(f, TalmeZa.frmLXR)
                          d.txtName.Text = name
                          d.txtTel.Text = "8001"
                          Ui.Click(d.ButtonXsave)
                      End Sub
        Ui.Click(item)
    End Sub

    ''' <summary>Opens frmVisit (add, or edit of the picked row), runs more, fills it and saves.</summary>
    Private Sub Visit(ByVal item As ToolStripItem, ByVal title As String, ByVal at As Date, Optional ByVal more As Action(Of TalmeZa.frmVisit) = Nothing)
        ' more runs before the fields are filled, so it sees the values the form loaded and can
        ' step between records; both pickers get the same value, so the test does not depend on
        ' which one supplies the date and which the time.
        Ui.OnDialog = Sub(f)
                          Dim d = DirectCast(f, TalmeZa.frmVisit)
                          If more IsNot Nothing Then more(d)
                          d.txtTitle.Text = title
                          d.DateTimePicker1.Value = at
                          d.DateTimePicker2.Value = at
                          Ui.Click(d.ButtonXsave)
                      End Sub
        Ui.Click(item)
    End Sub

    Private Sub Booking(ByVal item As ToolStripItem, ByVal title As String, ByVal at As Date)
        Ui.OnDialog = Sub(f)
                          Dim d = DirectCast(f, TalmeZa.frmBooking)
                          d.txtTitle.Text = title
                          d.DateTimePicker1.Value = at
                          d.DateTimePicker2.Value = at
                          Ui.Click(d.ButtonXsave)
                      End Sub
        Ui.Click(item)
    End Sub

    ''' <summary>Opens frmOrder; fill ticks lines in its product grid, then it is saved.</summary>
    Private Sub Order(ByVal item As ToolStripItem, ByVal fill As Action(Of TalmeZa.frmOrder))
        Ui.OnDialog = Sub(f)
                          Dim d = DirectCast(f, TalmeZa.frmOrder)
                          fill(d)
                          ' ButtonX1 saves the order; ButtonX2, used in the order-id test, leaves
                          ' without saving.
                          Ui.Click(d.ButtonX1)
                      End Sub
        Ui.Click(item)
    End Sub

    Private Sub Tick(ByVal d As TalmeZa.frmOrder, ByVal row As Integer, ByVal amount As Integer, ByVal discount As Double)
        Dim g = d.DataGridViewOrderDetail
        g.Rows(row).Cells(0).Value = True
        For Each c In {"amount", "discount"}
            ' Both branches of If widen to Double, so the amount cell is given 4.0, not 4;
            ' CellEndEdit is raised by hand after each cell because setting Value from code does
            ' not raise it, and the form works out the line sum in that handler.
            g.Rows(row).Cells(c).Value = If(c = "amount", amount, discount)
            Ui.Raise(d, "DataGridViewOrderDetail_CellEndEdit", New DataGridViewCellEventArgs(g.Columns(c).Index, row))
        Next
    End Sub

    ''' <summary>The selected order's lines as frmCus shows them: name, amount, line sum.</summary>
    Private Function Lines(ByVal cus As TalmeZa.frmCus) As String()
        Return cus.DataGridViewOrderList.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value & " " & r.Cells(3).Value & " " & r.Cells(4).Value)).ToArray()
    End Function

    Private Sub SeedProductsAndCalls()
        Scalar("insert into product(serial,name,unit,p_sale) values('P01','笔','支',25),('P02','本','本',10)")
        ' Three calls belong to the seeded customer (two by Admin on 02088881234 with ctype 0 then
        ' 1, one by op1) and one belongs to customer C9, which no call-log list here should show.
        Scalar("insert into tellog(telcode,cusid,ctype,userID,sdate) values('02088881234','C2401011001',0,'Admin','2024-03-05 10:00:00')," &
               "('02088881234','C2401011001',1,'Admin','2024-03-06 10:00:00'),('13900000000','C2401011001',0,'op1','2024-03-07 10:00:00')," &
               "('02000000000','C9',0,'Admin','2024-03-08 10:00:00')")
    End Sub

    <Fact>
    Public Sub ContactsAddEditNavigateDelete()
        Ui.Run(Sub()
                   Dim cus = OpenCustomer(1)
                   Contact(cus.ToolStripMenuItemLXRAdd, "李四")
                   Contact(cus.ToolStripMenuItemLXRAdd, "王五")
                   Assert.Equal({"李四", "王五"}, Col(cus.DataGridViewLXR, "linkname"))
                   Pick(cus.DataGridViewLXR, 0)
                   Dim seen As New List(Of String)
                   Ui.OnDialog = Sub(f)
                                     Dim d = DirectCast(f, TalmeZa.frmLXR)
                                     seen.Add(d.txtName.Text)
                                     Ui.Click(d.ButtonItem3)
                                     seen.Add(d.txtName.Text)
                                     Ui.Click(d.ButtonItem1)
                                     seen.Add(d.txtName.Text)
                                     d.txtTel.Text = "8002"
                                     Ui.Click(d.ButtonXsave)
                                 End Sub
                   ' The seen list expects the dialog to open on the picked first contact,
                   ' ButtonItem3 to step to the second and ButtonItem1 back, so the 8002 phone is
                   ' saved on 李四 and 王五 keeps 8001.
                   Ui.Click(cus.ToolStripMenuItemLXREdit)
                   Assert.Equal({"李四", "王五", "李四"}, seen)
                   Assert.Equal("李四 8002 C2401011001,王五 8001 C2401011001", Scalar("select group_concat(linkname||' '||phone||' '||cusid) from linkman"))
                   Pick(cus.DataGridViewLXR, 1)
                   Ui.Click(cus.ToolStripMenuItemLXRDel)
                   Assert.Equal("李四", Scalar("select group_concat(linkname) from linkman"))
                   Assert.Equal({"李四"}, Col(cus.DataGridViewLXR, "linkname"))
                   Assert.Equal({Del}, Ui.Messages)
                   ' An edit and an add the database refuses are reported, keep the form open and
                   ' leave the grid as stored.
                   Scalar("create trigger lock_upd before update on linkman begin select raise(abort,'locked'); end")
                   ' Each trigger makes SQLite abort the statement with the text locked, which the
                   ' asserts expect to reach Ui.Messages.
                   Scalar("create trigger lock_ins before insert on linkman begin select raise(abort,'locked'); end")
                   Dim open As New List(Of Boolean)
                   Pick(cus.DataGridViewLXR, 0)
                   ' The edit meets lock_upd and the add meets lock_ins; the handler records
                   ' whether the dialog is still visible after its failed save.
                   For Each item In {cus.ToolStripMenuItemLXREdit, cus.ToolStripMenuItemLXRAdd}
                       Ui.OnDialog = Sub(f)
                                         Dim d = DirectCast(f, TalmeZa.frmLXR)
                                         d.txtName.Text = "赵六"
                                         Ui.Click(d.ButtonXsave)
                                         open.Add(d.Visible)
                                     End Sub
                       Ui.Click(item)
                   Next
                   Assert.Equal({True, True}, open)
                   ' Three messages: the delete confirmation from before plus one refusal each for
                   ' the edit and the add.
                   Assert.Equal(3, Ui.Messages.Count)
                   Assert.All(Ui.Messages.Skip(1), Sub(m) Assert.Contains("locked", m))
                   Assert.Equal({"李四"}, Col(cus.DataGridViewLXR, "linkname"))
                   Assert.Equal("李四", Scalar("select group_concat(linkname) from linkman"))
                   ' On a sorted grid the contact on the selected line is deleted; a delete the
                   ' database refuses is reported and the contact stays listed.
                   Scalar("drop trigger lock_ins")
                   ' lock_upd is still in place, but an insert does not fire it, so this add
                   ' succeeds.
                   Contact(cus.ToolStripMenuItemLXRAdd, "王五")
                   ' Sorted by phone, 王五 (8001) comes before 李四 (8002) although it was stored
                   ' after it, so deleting row 0 shows the delete follows the displayed line.
                   cus.DataGridViewLXR.Sort(cus.DataGridViewLXR.Columns("phone"), System.ComponentModel.ListSortDirection.Ascending)
                   Pick(cus.DataGridViewLXR, 0)
                   Ui.Click(cus.ToolStripMenuItemLXRDel)
                   Assert.Equal("李四", Scalar("select group_concat(linkname) from linkman"))
                   Scalar("create trigger lock_del before delete on linkman begin select raise(abort,'locked'); end")
                   Pick(cus.DataGridViewLXR, 0)
                   Ui.Click(cus.ToolStripMenuItemLXRDel)
                   Assert.Equal({"李四"}, Col(cus.DataGridViewLXR, "linkname"))
                   Assert.Equal("李四", Scalar("select group_concat(linkname) from linkman"))
                   ' Six: the three before, the confirmation for 王五, then a confirmation and a
                   ' refusal for 李四.
                   Assert.Equal(6, Ui.Messages.Count)
                   Assert.Contains("locked", Ui.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub VisitsAddEditNavigateDeleteKeepDateAndTime()
        Ui.Run(Sub()
                   Dim cus = OpenCustomer(3)
                   Visit(cus.addBFToolStripMenuItem, "首访", #3/5/2024 9:15:00 AM#)
                   Visit(cus.addBFToolStripMenuItem, "回访", #3/6/2024 4:20:00 PM#)
                   ' The visit grid is read only after frmCus_Activated is raised; each check of
                   ' that grid after adding or editing in this test follows such a raise.
                   Ui.Raise(cus, "frmCus_Activated")
                   Assert.Equal({"2024-03-05", "2024-03-06"}, Col(cus.DataGridViewBF, "mdate"))
                   Assert.Equal({"09:15", "16:20"}, Col(cus.DataGridViewBF, "mtime"))
                   Pick(cus.DataGridViewBF, 0)
                   Dim seen As New List(Of String)
                   Visit(cus.editBFToolStripMenuItem, "首访改", #3/5/2024 11:40:00 AM#,
                         Sub(d)
                             ' Trace: 首访 05 09:15 is the picked record; ButtonItem3 shows 回访 06
                             ' 16:20; ButtonItem2 (not ButtonItem1 as on frmLXR) goes back to 首访,
                             ' which the helper then renames to 首访改 at 11:40.
                             seen.Add(d.txtTitle.Text & d.DateTimePicker1.Value.ToString(" dd HH:mm"))
                             Ui.Click(d.ButtonItem3)
                             seen.Add(d.txtTitle.Text & d.DateTimePicker2.Value.ToString(" dd HH:mm"))
                             Ui.Click(d.ButtonItem2)
                             seen.Add(d.txtTitle.Text)
                         End Sub)
                   Assert.Equal({"首访 05 09:15", "回访 06 16:20", "首访"}, seen)
                   Ui.Raise(cus, "frmCus_Activated")
                   Assert.Equal({"首访改", "回访"}, Col(cus.DataGridViewBF, "title"))
                   Assert.Equal({"11:40", "16:20"}, Col(cus.DataGridViewBF, "mtime"))
                   Pick(cus.DataGridViewBF, 1)
                   Ui.Click(cus.delBFToolStripMenuItem)
                   ' The date is stored in cdate at midnight and the time in ctime on 1899-12-30,
                   ' the OLE Automation zero date; ctype 1 marks a visit.
                   Assert.Equal("首访改 2024-03-05 00:00:00 1899-12-30 11:40:00 1", Scalar("select group_concat(title||' '||cdate||' '||ctime||' '||ctype) from visit"))
                   Assert.Equal({Del}, Ui.Messages)
                   ' An edit and an add the database refuses are reported, keep the form open and
                   ' leave the grid as stored.
                   Scalar("create trigger lock_upd before update on visit begin select raise(abort,'locked'); end")
                   Scalar("create trigger lock_ins before insert on visit begin select raise(abort,'locked'); end")
                   Dim open As New List(Of Boolean)
                   Pick(cus.DataGridViewBF, 0)
                   For Each item In {cus.editBFToolStripMenuItem, cus.addBFToolStripMenuItem}
                       Ui.OnDialog = Sub(f)
                                         Dim d = DirectCast(f, TalmeZa.frmVisit)
                                         d.txtTitle.Text = "三访"
                                         Ui.Click(d.ButtonXsave)
                                         open.Add(d.Visible)
                                     End Sub
                       Ui.Click(item)
                   Next
                   Assert.Equal({True, True}, open)
                   ' Three: the earlier confirmation plus the two refusals.
                   Assert.Equal(3, Ui.Messages.Count)
                   Assert.All(Ui.Messages.Skip(1), Sub(m) Assert.Contains("locked", m))
                   Assert.Equal({"首访改"}, Col(cus.DataGridViewBF, "title"))
                   Assert.Equal("首访改", Scalar("select group_concat(title) from visit"))
                   ' On a sorted grid the visit on the selected line is deleted; a delete the database
                   ' refuses is reported and the visit stays listed.
                   Scalar("drop trigger lock_upd")
                   Scalar("drop trigger lock_ins")
                   Visit(cus.addBFToolStripMenuItem, "回访", #3/6/2024 4:20:00 PM#)
                   Ui.Raise(cus, "frmCus_Activated")
                   ' Descending by date puts 回访 (03-06) above 首访改 (03-05), so row 0 is the newer
                   ' visit.
                   cus.DataGridViewBF.Sort(cus.DataGridViewBF.Columns("mdate"), System.ComponentModel.ListSortDirection.Descending)
                   Pick(cus.DataGridViewBF, 0)
                   Ui.Click(cus.delBFToolStripMenuItem)
                   Assert.Equal("首访改", Scalar("select group_concat(title) from visit"))
                   Scalar("create trigger lock_del before delete on visit begin select raise(abort,'locked'); end")
                   Pick(cus.DataGridViewBF, 0)
                   Ui.Click(cus.delBFToolStripMenuItem)
                   Assert.Equal({"首访改"}, Col(cus.DataGridViewBF, "title"))
                   Assert.Equal("首访改", Scalar("select group_concat(title) from visit"))
                   ' Six: three, the confirmation for 回访, then a confirmation and refusal for 首访改.
                   Assert.Equal(6, Ui.Messages.Count)
                   Assert.Contains("locked", Ui.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub BookingsAddEditTurnIntoVisitDelete()
        Ui.Run(Sub()
                   Dim cus = OpenCustomer(4)
                   Booking(cus.addYYToolStripMenuItem, "签约", #4/1/2024 2:30:00 PM#)
                   Booking(cus.addYYToolStripMenuItem, "送货", #4/2/2024 8:05:00 AM#)
                   Pick(cus.DataGridViewYY, 0)
                   Booking(cus.editYYToolStripMenuItem, "签约会", #4/3/2024 3:45:00 PM#)
                   Ui.Raise(cus, "frmCus_Activated")
                   ' 签约 was moved from 04-01 to 04-03 by the edit, and the asserted order now
                   ' lists it after 送货 (04-02).
                   Assert.Equal({"送货", "签约会"}, Col(cus.DataGridViewYY, "title"))
                   Assert.Equal({"2024-04-02 08:05", "2024-04-03 15:45"}, cus.DataGridViewYY.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("mdate").Value & " " & r.Cells("mtime").Value).ToArray())
                   Pick(cus.DataGridViewYY, 0)
                   ' ButtonX1 on frmBooking turns the booking into a visit, after the confirmation
                   ' asserted below.
                   Ui.OnDialog = Sub(f) Ui.Click(DirectCast(f, TalmeZa.frmBooking).ButtonX1)
                   Ui.Click(cus.editYYToolStripMenuItem)
                   Assert.Equal({"签约会"}, Col(cus.DataGridViewYY, "title"))
                   Pick(cus.DataGridViewYY, 0)
                   Ui.Click(cus.delYYToolStripMenuItem)
                   ' Bookings and visits share the visit table: the converted 送货 stays as ctype 1,
                   ' the deleted 签约会 is gone.
                   Assert.Equal("送货 1", Scalar("select group_concat(title||' '||ctype) from visit"))
                   Ui.Raise(cus, "frmCus_Activated")
                   ' The converted booking keeps its 04-02 08:05 date and time in the visit grid.
                   Assert.Equal({"送货 2024-04-02 08:05"}, cus.DataGridViewBF.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("title").Value & " " & r.Cells("mdate").Value & " " & r.Cells("mtime").Value).ToArray())
                   Assert.Equal({"你确定已经完成预约过程并将其转化为正式会面记录吗！", Del}, Ui.Messages)
                   ' An edit and an add the database refuses are reported, keep the form open and
                   ' leave the grid as stored.
                   Booking(cus.addYYToolStripMenuItem, "复约", #4/5/2024 9:00:00 AM#)
                   Scalar("create trigger lock_upd before update on visit begin select raise(abort,'locked'); end")
                   Scalar("create trigger lock_ins before insert on visit begin select raise(abort,'locked'); end")
                   Dim open As New List(Of Boolean)
                   Pick(cus.DataGridViewYY, 0)
                   For Each item In {cus.editYYToolStripMenuItem, cus.addYYToolStripMenuItem}
                       Ui.OnDialog = Sub(f)
                                         Dim d = DirectCast(f, TalmeZa.frmBooking)
                                         d.txtTitle.Text = "改约"
                                         Ui.Click(d.ButtonXsave)
                                         open.Add(d.Visible)
                                     End Sub
                       Ui.Click(item)
                   Next
                   Assert.Equal({True, True}, open)
                   ' Four: the conversion confirmation, the delete confirmation and the two
                   ' refusals.
                   Assert.Equal(4, Ui.Messages.Count)
                   Assert.All(Ui.Messages.Skip(2), Sub(m) Assert.Contains("locked", m))
                   Assert.Equal({"复约"}, Col(cus.DataGridViewYY, "title"))
                   ' ctype=0 keeps to bookings, leaving out the converted 送货.
                   Assert.Equal("复约", Scalar("select group_concat(title) from visit where ctype=0"))
                   ' On a sorted grid the booking on the selected line is deleted; a delete the
                   ' database refuses is reported and the booking stays listed.
                   Scalar("drop trigger lock_upd")
                   Scalar("drop trigger lock_ins")
                   Booking(cus.addYYToolStripMenuItem, "再约", #4/6/2024 9:00:00 AM#)
                   Ui.Raise(cus, "frmCus_Activated")
                   ' Descending by date puts 再约 (04-06) above 复约 (04-05).
                   cus.DataGridViewYY.Sort(cus.DataGridViewYY.Columns("mdate"), System.ComponentModel.ListSortDirection.Descending)
                   Pick(cus.DataGridViewYY, 0)
                   Ui.Click(cus.delYYToolStripMenuItem)
                   Assert.Equal("复约", Scalar("select group_concat(title) from visit where ctype=0"))
                   Scalar("create trigger lock_del before delete on visit begin select raise(abort,'locked'); end")
                   Pick(cus.DataGridViewYY, 0)
                   Ui.Click(cus.delYYToolStripMenuItem)
                   Assert.Equal({"复约"}, Col(cus.DataGridViewYY, "title"))
                   Assert.Equal("复约", Scalar("select group_concat(title) from visit where ctype=0"))
                   ' Seven: four, the confirmation for 再约, then a confirmation and refusal for 复约.
                   Assert.Equal(7, Ui.Messages.Count)
                   Assert.Contains("locked", Ui.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub OrdersAddEditDeleteWithLinesShownOnSelection()
        Ui.Run(Sub()
                   SeedProductsAndCalls()
                   Dim cus = OpenCustomer(2)
                   ' P01 sells at 25: 25 × 4 × 8 / 10 = 80, the sum asserted for the line.
                   Order(cus.ToolStripMenuOrderAdd, Sub(d) Tick(d, 0, 4, 8))
                   Assert.Equal(1, cus.DataGridViewOrder.Rows.Count)
                   Pick(cus.DataGridViewOrder, 0)
                   Assert.Equal({"笔 4 80"}, Lines(cus))
                   Dim kept As String = ""
                   Order(cus.ToolStripMenuOrderEdit, Sub(d)
                                                         Dim r = d.DataGridViewOrderDetail.Rows(0)
                                                         kept = r.Cells(0).Value & " " & r.Cells("amount").Value & " " & r.Cells("discount").Value
                                                         d.txtRemark.Text = "加急"
                                                         Tick(d, 1, 3, 10)
                                                     End Sub)
                   ' The existing line reopens ticked with amount 4 and discount 8.
                   Assert.Equal("True 4 8", kept)
                   Ui.Raise(cus, "frmCus_Activated")
                   ' P02 at 10: 10 × 3 × 10 / 10 = 30.
                   Assert.Equal({"笔 4 80", "本 3 30"}, Lines(cus))
                   Assert.Equal("加急 C2401011001 2", Scalar("select remark||' '||cusid||' '||(select count(*) from orderdetail where orderdetail.orderID=orders.orderID) from orders"))
                   ' No Pick here: the order already selected is deleted, and the count over both
                   ' tables expects its two lines to go with it.
                   Ui.Click(cus.ToolStripMenuOrderDel)
                   Assert.Equal(0, CInt(Scalar("select (select count(*) from orders)+(select count(*) from orderdetail)")))
                   Assert.Equal({"删除这条销售记录同时会删除相关销售信息,确实要删除吗?"}, Ui.Messages)
                   ' On a sorted grid the order on the selected line is deleted with its lines; an
                   ' order the database refuses to delete is reported and keeps its lines.
                   Order(cus.ToolStripMenuOrderAdd, Sub(d) Tick(d, 0, 1, 10))
                   Order(cus.ToolStripMenuOrderAdd, Sub(d) Tick(d, 1, 2, 10))
                   Ui.Raise(cus, "frmCus_Activated")
                   ' Descending by order number puts the second new order (本, 10 × 2 × 10 / 10 =
                   ' 20) on row 0.
                   cus.DataGridViewOrder.Sort(cus.DataGridViewOrder.Columns("orderID"), System.ComponentModel.ListSortDirection.Descending)
                   Pick(cus.DataGridViewOrder, 0)
                   Assert.Equal({"本 2 20"}, Lines(cus))
                   Ui.Click(cus.ToolStripMenuOrderDel)
                   Assert.Equal("笔", Scalar("select group_concat(name) from orderdetail"))
                   Assert.Equal(1, CInt(Scalar("select count(*) from orders")))
                   Scalar("create trigger lock_del before delete on orders begin select raise(abort,'locked'); end")
                   Pick(cus.DataGridViewOrder, 0)
                   Ui.Click(cus.ToolStripMenuOrderDel)
                   ' With lock_del the order stays in the grid and its 笔 line stays stored.
                   Assert.Equal(1, cus.DataGridViewOrder.Rows.Count)
                   Assert.Equal("笔", Scalar("select group_concat(name) from orderdetail"))
                   Assert.Equal(1, CInt(Scalar("select count(*) from orders")))
                   ' Four: the first delete's confirmation, the second's, then a confirmation and
                   ' refusal.
                   Assert.Equal(4, Ui.Messages.Count)
                   Assert.Contains("locked", Ui.Messages.Last())
                   Scalar("drop trigger lock_del")
                   ' Two orders with an empty (Null) phone, the second with an amount above 100. Sorted by
                   ' order number, descending, the first line is the second order: it shows all its
                   ' fields, its amount goes into the quantity spinner, and the edit saves that order.
                   Order(cus.ToolStripMenuOrderAdd, Sub(d) Tick(d, 0, 1, 10))
                   Order(cus.ToolStripMenuOrderAdd, Sub(d) Tick(d, 1, 150, 10))
                   ' Applies to every stored order, so all three carry the Null phone and the
                   ' address.
                   Scalar("update orders set telphone=null, address='广州'")
                   Ui.Raise(cus, "frmCus_Activated")
                   cus.DataGridViewOrder.Sort(cus.DataGridViewOrder.Columns("orderID"), System.ComponentModel.ListSortDirection.Descending)
                   Pick(cus.DataGridViewOrder, 0)
                   Dim shown As String = "", spun As Object = Nothing
                   Order(cus.ToolStripMenuOrderEdit, Sub(d)
                                                         shown = d.txtAddress.Text & "|" & d.ComboBoxState.Text
                                                         Try
                                                             ' Row 1 is the 本 line with amount 150; the Catch
                                                             ' keeps a failure as text in spun, so it shows in
                                                             ' the assert rather than being thrown inside the
                                                             ' dialog.
                                                             d.DataGridViewOrderDetail.CurrentCell = d.DataGridViewOrderDetail.Rows(1).Cells("amount")
                                                             spun = d.NumericUpDown2.Value
                                                         Catch ex As Exception
                                                             spun = ex.Message
                                                         End Try
                                                         d.txtRemark.Text = "改"
                                                     End Sub)
                   Assert.Equal("广州|预录入", shown)
                   Assert.Equal(150D, spun)
                   ' Listed newest first, only the edited order, the one on the top sorted line,
                   ' carries the remark.
                   Assert.Equal("改|广州,|广州,|广州", Scalar("select group_concat(remark||'|'||address) from (select * from orders order by orderID desc)"))
                   ' A line the database refuses is shown, the lines after it are still written and the
                   ' form stays open; left unsaved, the new order goes with the lines written for it.
                   Scalar("insert into product(serial,name,unit,p_sale) values('P03','尺','把',5)")
                   ' The trigger refuses only P02 lines, so of the three ticked rows P01 and P03
                   ' are expected to be written.
                   Scalar("create trigger t before insert on orderdetail when new.serial='P02' begin select raise(abort,'locked'); end")
                   Dim written As String = "", stayed As Boolean = False
                   Ui.OnDialog = Sub(f)
                                     Dim d = DirectCast(f, TalmeZa.frmOrder)
                                     For r As Integer = 0 To 2
                                         Tick(d, r, 1, 10)
                                     Next
                                     Ui.Click(d.ButtonX1)
                                     ' Appending "" turns the Object from Scalar into a String for
                                     ' the compare.
                                     written = Scalar("select group_concat(serial) from (select serial from orderdetail where orderID=? order by serial)", d.id.Text) & ""
                                     stayed = d.Visible
                                 End Sub
                   Ui.Click(cus.ToolStripMenuOrderAdd)
                   Assert.Equal("P01,P03", written)
                   Assert.True(stayed)
                   Assert.Contains("locked", Ui.Messages.Last())
                   ' The dialog was left without a successful save, so no written line may point
                   ' at an order absent from orders.
                   Assert.Equal(0L, Scalar("select count(*) from orderdetail where orderID not in (select orderID from orders)"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CallLogListsAllForAdminDeletesAndEditsRemark()
        Ui.Run(Sub()
                   SeedProductsAndCalls()
                   Dim cus = OpenCustomer(5)
                   ' The expected column set has no column for the operator.
                   Assert.Equal({"id", "telcode", "sdate", "type", "edate", "remark"}, cus.DataGridViewTH.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name).ToArray())
                   ' Newest call first: 03-07 (op1), 03-06, 03-05; the C9 call is left out.
                   Assert.Equal({"13900000000", "02088881234", "02088881234"}, Col(cus.DataGridViewTH, "telcode"))
                   ' ctype 0 shows as the first label and ctype 1 as the second, matching the
                   ' 03-06 call's ctype 1.
                   Assert.Equal({"来电", "去电", "来电"}, Col(cus.DataGridViewTH, "type"))
                   cus.DataGridViewTH.CurrentCell = cus.DataGridViewTH.Rows(1).Cells("remark")
                   ' Making a remark cell current is expected to show the remark panel.
                   Assert.True(cus.PanelTHRemark.Visible)
                   cus.TextBoxTHRemark.Text = "已回电"
                   Ui.Click(cus.ButtonEnterTHRemark)
                   ' Row 1 is the 03-06 call, so the remark lands on that row.
                   Assert.Equal("已回电", Scalar("select remark from tellog where sdate='2024-03-06 10:00:00'"))
                   Pick(cus.DataGridViewTH, 0)
                   ' Row 0 is op1's call, the only one with that userID.
                   Ui.Click(cus.ToolStripMenuItemDelTH)
                   Assert.Equal({"02088881234", "02088881234"}, Col(cus.DataGridViewTH, "telcode"))
                   Assert.Equal(0, CInt(Scalar("select count(*) from tellog where userID='op1'")))
                   Assert.Equal({Del}, Ui.Messages)
                   ' A second delete, below the first, takes the selected call.
                   Pick(cus.DataGridViewTH, 1)
                   Ui.Click(cus.ToolStripMenuItemDelTH)
                   ' Of the remaining 03-06 and 03-05 calls, row 1 is 03-05, so only 03-06 is
                   ' left.
                   Assert.Equal("2024-03-06 10:00:00", Scalar("select group_concat(sdate) from tellog where cusid='C2401011001'"))
                   Assert.Equal({"02088881234"}, Col(cus.DataGridViewTH, "telcode"))
                   Assert.Equal({Del, Del}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub CallLogShowsOtherOperatorsOnlyTheirOwnCalls()
        Ui.Run(Sub()
                   SeedProductsAndCalls()
                   ' With the operator set to op1, only the call op1 logged is listed for this
                   ' customer.
                   gCzy = "op1"
                   Dim cus = OpenCustomer(5)
                   Assert.Equal({"13900000000"}, Col(cus.DataGridViewTH, "telcode"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactAndVisitIdsAreLYyDdMmWithACounterPerTable()
        Ui.Run(Sub()
                   ' A contact of another customer with an older date part and counter 9999; the
                   ' expected ids continue from it, so the counter runs over the whole table, not
                   ' per day or customer.
                   Scalar("insert into linkman(id,linkname,cusid) values('L2401019999','旧','C9')")
                   Dim cus = OpenCustomer(1)
                   ' Note the day-then-month order of this format, unlike the orders' yyMMdd.
                   Dim day As String = "L" & Now.ToString("yyddMM")
                   Contact(cus.ToolStripMenuItemLXRAdd, "李四")
                   Contact(cus.ToolStripMenuItemLXRAdd, "王五")
                   Visit(cus.addBFToolStripMenuItem, "首访", Now)
                   Booking(cus.addYYToolStripMenuItem, "签约", Now)
                   ' The counter goes on past 9999 as a number.
                   Assert.Equal(day & "10000 " & day & "10001", Scalar("select group_concat(id,' ') from (select id from linkman where cusid<>'C9' order by id)"))
                   ' The visit and then the booking share the visit table's counter and the L
                   ' prefix; with no stored rows the first gets 1001.
                   Assert.Equal(day & "1001 " & day & "1002", Scalar("select group_concat(id,' ') from (select id from visit order by ctype desc)"))
               End Sub)
    End Sub

    <Fact>
    Public Sub OrderIdsAreDYyMMddWithTodaysCountAndAnUnsavedOrderIsDropped()
        Ui.Run(Sub()
                   SeedProductsAndCalls()
                   ' Yesterday's order with counter 007 does not carry on: today's first order is
                   ' expected to end in 001.
                   Scalar("insert into orders(orderID,cusid,autotime) values('D240101007','C9',datetime('now','localtime','-1 day'))")
                   Dim cus = OpenCustomer(2)
                   Order(cus.ToolStripMenuOrderAdd, Sub(d) Tick(d, 0, 1, 10))
                   Dim second As String = ""
                   Ui.OnDialog = Sub(f)
                                     second = DirectCast(f, TalmeZa.frmOrder).id.Text
                                     Ui.Click(DirectCast(f, TalmeZa.frmOrder).ButtonX2)
                                 End Sub
                   Ui.Click(cus.ToolStripMenuOrderAdd)
                   Dim day As String = "D" & Now.ToString("yyMMdd")
                   ' The dropped order was given 002 but, left via ButtonX2, is not stored.
                   Assert.Equal(day & "002", second)
                   Assert.Equal("D240101007," & day & "001", Scalar("select group_concat(orderID) from (select orderID from orders order by orderID)"))
               End Sub)
    End Sub

    <Fact>
    Public Sub OrderLineSumIsPriceTimesAmountTimesDiscountInTenths()
        Ui.Run(Sub()
                   SeedProductsAndCalls()
                   Dim cus = OpenCustomer(2)
                   Dim shown As Object = Nothing
                   Order(cus.ToolStripMenuOrderAdd, Sub(d)
                                                        Tick(d, 1, 3, 9.5)
                                                        ' The age column holds the line sum: 10 × 3 × 9.5 /
                                                        ' 10 = 28.5.
                                                        shown = d.DataGridViewOrderDetail.Rows(1).Cells("age").Value
                                                    End Sub)
                   Assert.Equal(28.5, CDbl(shown))
                   Pick(cus.DataGridViewOrder, 0)
                   Assert.Equal({"本 3 28.5"}, Lines(cus))
               End Sub)
    End Sub

    <Fact>
    Public Sub BookingForTodayFromTheCustomerShowsInTodaysListWithDateAndTime()
        Ui.Run(Sub()
                   Dim cus = OpenCustomer(4)
                   Dim at As Date = Today.AddHours(14).AddMinutes(30)
                   Booking(cus.addYYToolStripMenuItem, "签约", at)
                   Dim main = Forms.frmMain
                   main.Show()
                   ' The type column shows the booking label for a booking.
                   Assert.Equal({"签约 预约"}, main.DataGridViewToday.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("title").Value & " " & r.Cells("type").Value).ToArray())
                   Dim shown As Date
                   Ui.OnDialog = Sub(f) shown = DirectCast(f, TalmeZa.frmMyVisit).DateTimePicker1.Value
                   main.DataGridViewToday.CurrentCell = main.DataGridViewToday.Rows(0).Cells("title")
                   Ui.Raise(main, "DataGridViewToday_DoubleClick")
                   ' The date and time come back joined into one value, 14:30 today, when the
                   ' booking is opened from today's list.
                   Assert.Equal(at, shown)
               End Sub)
    End Sub
End Class
