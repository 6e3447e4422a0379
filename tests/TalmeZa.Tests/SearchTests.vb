Imports Microsoft.Reporting.WinForms

''' <summary>The search windows opened from the main window, their edit dialogs and report windows.</summary>
Public Class SearchTests
    ''' <summary>
    ''' Every customer text column is filled, empty unless a value is given, and city is fixed so
    ''' the report row can be checked against it.
    ''' </summary>
    Private Shared Sub AddCustomer(ByVal id As String, ByVal name As String, Optional ByVal phone As String = "", Optional ByVal email As String = "")
        Scalar("insert into customer(id,name,clevel,sex,birthday,zengjian,zengjianID,phone,fax,mobile,email,qq,msn,company,headship,address,city,web,post,love,remark) values(?,?,'VIP客户','男','1980-01-02 00:00:00','','',?,'','',?,'','','','','','广州','','','','')", id, name, phone, email)
    End Sub

    Private Shared Sub AddVisit(ByVal id As String, ByVal title As String, ByVal kind As Integer, ByVal added As String)
        ' Every visit belongs to C1 and has the same date and a 09:30 time. kind goes into ctype:
        ' the visit search lists ctype 1 rows and the booking search lists ctype 0 rows.
        Scalar("insert into visit(id,cdate,ctime,title,cmethod,hr,content,cusid,ctype,addtime) values(?,'2024-03-05 00:00:00','1899-12-30 09:30:00',?,'电话','小王','',?,?,?)", id, title, "C1", kind, added)
    End Sub

    Private Shared Function Viewer(ByVal f As Form) As ReportViewer
        ' Find with True searches nested controls. First fails if the form has no ReportViewer1.
        Return f.Controls.Find("ReportViewer1", True).OfType(Of ReportViewer)().First()
    End Function

    ''' <summary>The rows of the report's first data source.</summary>
    Private Shared Function Report(ByVal f As Form) As DataTable
        ' The cast fails unless the first data source holds a DataTable.
        Return DirectCast(Viewer(f).LocalReport.DataSources(0).Value, DataTable)
    End Function

    ''' <summary>The grids the report viewer shows, one per data source.</summary>
    Private Shared Function Shown(ByVal f As Form) As List(Of DataTable)
        ' Takes the DataGridViews under the viewer's first child control and returns their tables.
        ' A grid whose DataSource is not a DataTable makes the cast fail.
        Return Viewer(f).Controls(0).Controls.OfType(Of DataGridView)().Select(Function(g) DirectCast(g.DataSource, DataTable)).ToList()
    End Function

    Private Shared Function Col(ByVal grid As DataGridView, ByVal name As String) As String()
        ' Reads one column of every grid row as strings, in the grid's current display order, so a
        ' sort changes the result.
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    <Fact>
    Public Sub CustomerSearchDetailAndReport()
        Ui.Run(Sub()
                   AddCustomer("C1", "张三", "111")
                   AddCustomer("C2", "李四", "222")
                   Forms.frmMain.Show()
                   ' This menu item opens frmCusSeek with every customer listed.
                   Ui.Click(Forms.frmMain.客户报表ToolStripMenuItem)
                   Dim f = Forms.frmCusSeek
                   Assert.Equal({"C1", "C2"}, Col(f.DataGridView1, "id"))
                   f.ToolStripTextBox1.Text = "222"
                   ' Searching 222 keeps only C2, the customer whose phone is 222.
                   Ui.Click(f.ToolStripButton3)
                   Assert.Equal({"李四"}, Col(f.DataGridView1, "name"))
                   Dim detail As String = Nothing
                   Ui.OnDialog = Sub(d) detail = DirectCast(d, frmCustomer).lbl01.Text & DirectCast(d, frmCustomer).lbl07.Text
                   ' ToolStripButton1 opens the detail dialog for the current row. lbl01 and lbl07
                   ' carry the name and the phone.
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal("李四222", detail)
                   Dim rows As String() = Nothing
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("name")) & CStr(r("city"))).ToArray()
                   ' The searched report holds only the rows found, with the fixed city.
                   Ui.Click(f.查询的客户报表ToolStripMenuItem)
                   Assert.Equal({"李四广州"}, rows)
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("id"))).ToArray()
                   Ui.Click(f.全部客户的报表ToolStripMenuItem)
                   ' The all-customers report lists both customers whatever the search.
                   Assert.Equal({"C1", "C2"}, rows)
                   Assert.Empty(Ui.Messages)
                   ' A customer whose optional fields are empty (null) shows the ones stored.
                   Scalar("insert into customer(id,name,phone,birthday) values('C3','王五','333','1980-01-02 00:00:00')")
                   f.ToolStripTextBox1.Text = "333"
                   Ui.Click(f.ToolStripButton3)
                   Ui.OnDialog = Sub(d) detail = DirectCast(d, frmCustomer).lbl01.Text & DirectCast(d, frmCustomer).lbl07.Text & DirectCast(d, frmCustomer).lbl17.Text
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal("王五333", detail)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub VisitSearchEditReportAndDeleteThatStays()
        Ui.Run(Sub()
                   AddCustomer("C1", "张三")
                   ' L1 and L2 are visits (ctype 1) and L3 is a booking (ctype 0), so the visit
                   ' search lists only L1 and L2.
                   AddVisit("L1", "报价", 1, "2024-03-01 10:00:00")
                   AddVisit("L2", "回访", 1, "2024-03-02 10:00:00")
                   AddVisit("L3", "报价预约", 0, "2024-03-03 10:00:00")
                   Forms.frmMain.Show()
                   Ui.Click(Forms.frmMain.VistToolStripButton)
                   Dim f = Forms.frmBFSeek
                   Assert.Equal({"L1", "L2"}, Col(f.DataGridView1, "id"))
                   ' A visit without a time still shows its fields.
                   Scalar("update visit set ctime=null where id='L1'")
                   f.ToolStripTextBox1.Text = "报价"
                   ' L3's title also holds the search text, but it is a booking, so only L1 is
                   ' found.
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal({"L1"}, Col(f.DataGridView1, "id"))
                   Ui.OnDialog = Sub(d)
                                     Dim v = DirectCast(d, frmVisitA)
                                     Assert.Equal("报价", v.txtTitle.Text)
                                     v.txtTitle.Text = "报价单"
                                     ' The date comes from DateTimePicker1 and the time from
                                     ' DateTimePicker2. The stored cdate keeps only the day at
                                     ' 00:00, and ctime keeps 14:30 on the 1899-12-30 base day,
                                     ' dropping DateTimePicker2's own date.
                                     v.DateTimePicker1.Value = #5/6/2024 8:00:00 AM#
                                     v.DateTimePicker2.Value = #1/1/2024 2:30:00 PM#
                                     Ui.Click(v.ButtonXsave)
                                 End Sub
                   Ui.Click(f.ToolStripButton3)
                   Assert.Equal("报价单|2024-05-06 00:00:00|1899-12-30 14:30:00", Scalar("select title||'|'||cdate||'|'||ctime from visit where id='L1'"))
                   ' The grid's mdate shows the new date without its time.
                   Assert.Equal({"2024-05-06"}, Col(f.DataGridView1, "mdate"))
                   Dim rows As String() = Nothing
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("title")) & CStr(r("mtime")) & CStr(r("name"))).ToArray()
                   Ui.Click(f.查询的客户拜访报表ToolStripMenuItem)
                   ' The report row joins the title, the time alone and the customer's name.
                   Assert.Equal({"报价单14:30张三"}, rows)
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("id"))).ToArray()
                   Ui.Click(f.全部客户拜访的报表ToolStripMenuItem)
                   Assert.Equal({"L1", "L2"}, rows)
                   ' A delete the database refuses is said, and the visit stays listed.
                   f.ToolStripTextBox1.Text = ""
                   Ui.Click(f.ToolStripButton1)
                   ' The trigger aborts every delete on visit with 'locked'.
                   Scalar("create trigger t before delete on visit begin select raise(abort,'locked'); end")
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells("title")
                   ' The delete is refused and the grid keeps both visits.
                   Ui.Click(f.ToolStripButton2)
                   Assert.Equal({"L1", "L2"}, Col(f.DataGridView1, "id"))
                   Scalar("drop trigger t")
                   ' Sorted by date, the selected line's visit is deleted in the grid and in the
                   ' database: a reload does not bring it back.
                   f.DataGridView1.Sort(f.DataGridView1.Columns("mdate"), System.ComponentModel.ListSortDirection.Ascending)
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells("title")
                   Assert.Equal("L1", f.DataGridView1.CurrentRow.Cells("id").Value)
                   Ui.Click(f.ToolStripButton2)
                   ' Messages so far: the first confirmation, the refusal, and this confirmation.
                   Assert.Equal(3, Ui.Messages.Count)
                   Assert.Contains("locked", Ui.Messages(1))
                   Assert.Equal({"确实要删除此条记录吗?", "确实要删除此条记录吗?"}, {Ui.Messages(0), Ui.Messages(2)})
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal({"L2"}, Col(f.DataGridView1, "id"))
                   ' L2 and the booking L3 remain.
                   Assert.Equal(2L, Scalar("select count(*) from visit"))
                   ' An edit the database refuses is reported, keeps the form open and leaves the
                   ' grid as stored.
                   Scalar("create trigger lock_upd before update on visit begin select raise(abort,'locked'); end")
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells("title")
                   Dim open As Boolean
                   Ui.OnDialog = Sub(d)
                                     Dim v = DirectCast(d, frmVisitA)
                                     v.txtTitle.Text = "回访二"
                                     Ui.Click(v.ButtonXsave)
                                     open = v.Visible
                                 End Sub
                   Ui.Click(f.ToolStripButton3)
                   Assert.True(open)
                   Assert.Equal(4, Ui.Messages.Count)
                   Assert.Contains("locked", Ui.Messages(3))
                   ' The grid still shows the stored title, not the refused edit.
                   Assert.Equal({"回访"}, Col(f.DataGridView1, "title"))
                   Assert.Equal("回访", Scalar("select title from visit where id='L2'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BookingSearchEditTurnIntoVisitReportAndDelete()
        Ui.Run(Sub()
                   AddCustomer("C1", "张三")
                   ' L1 and L2 are bookings (ctype 0) and L3 is a visit, so the booking search
                   ' lists only L1 and L2.
                   AddVisit("L1", "签约", 0, "2024-03-01 10:00:00")
                   AddVisit("L2", "演示", 0, "2024-03-02 10:00:00")
                   AddVisit("L3", "签约拜访", 1, "2024-03-03 10:00:00")
                   Forms.frmMain.Show()
                   Ui.Click(Forms.frmMain.BookToolStripButton)
                   Dim f = Forms.frmYYSeek
                   Assert.Equal({"L1", "L2"}, Col(f.DataGridView1, "id"))
                   ' A booking without a time still shows its fields, so saving it keeps them.
                   Scalar("update visit set ctime=null where id='L1'")
                   Ui.Click(f.ToolStripButton3)
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells("title")
                   ' Saving without changes must write back the loaded title, method and date,
                   ' which proves they were loaded even though ctime is null.
                   Ui.OnDialog = Sub(d) Ui.Click(DirectCast(d, frmBookingA).ButtonXsave)
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal("签约|电话|2024-03-05 00:00:00", Scalar("select title||'|'||cmethod||'|'||cdate from visit where id='L1'"))
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells("title")
                   Ui.OnDialog = Sub(d)
                                     Dim b = DirectCast(d, frmBookingA)
                                     Assert.Equal("演示", b.txtTitle.Text)
                                     b.txtTitle.Text = "产品演示"
                                     ' The date comes from DateTimePicker1 and the time from
                                     ' DateTimePicker2, giving cdate at 00:00 and ctime 16:15 on
                                     ' the base day. ctype stays 0, so L2 is still a booking.
                                     b.DateTimePicker1.Value = #4/2/2024#
                                     b.DateTimePicker2.Value = #1/1/2024 4:15:00 PM#
                                     Ui.Click(b.ButtonXsave)
                                 End Sub
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal("产品演示|2024-04-02 00:00:00|1899-12-30 16:15:00|0", Scalar("select title||'|'||cdate||'|'||ctime||'|'||ctype from visit where id='L2'"))
                   f.ToolStripTextBox1.Text = "签约"
                   ' L3 is a visit, so only L1 is found.
                   Ui.Click(f.ToolStripButton3)
                   Dim rows As String() = Nothing
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("id")) & CStr(r("mdate"))).ToArray()
                   Ui.Click(f.查询的客户拜访报表ToolStripMenuItem)
                   ' The report's mdate is the day alone, without its time.
                   Assert.Equal({"L1" & "2024-03-05"}, rows)
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("id"))).ToArray()
                   Ui.Click(f.全部客户拜访的报表ToolStripMenuItem)
                   Assert.Equal({"L1", "L2"}, rows)
                   ' Turned into a visit while both bookings are listed: only it leaves the grid,
                   ' and 删除 then takes the booking still shown.
                   f.ToolStripTextBox1.Text = ""
                   Ui.Click(f.ToolStripButton3)
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells("title")
                   ' ButtonX1 turns the booking into a visit (L1's ctype becomes 1, as checked
                   ' below), after asking the question recorded first in the messages.
                   Ui.OnDialog = Sub(d) Ui.Click(DirectCast(d, frmBookingA).ButtonX1)
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal({"L2"}, Col(f.DataGridView1, "id"))
                   ' A delete the database refuses is said, and the booking stays listed.
                   Scalar("create trigger t before delete on visit begin select raise(abort,'locked'); end")
                   Ui.Click(f.ToolStripButton2)
                   Assert.Equal({"L2"}, Col(f.DataGridView1, "id"))
                   Scalar("drop trigger t")
                   ' Sorted by date, 删除 takes the booking of the selected line.
                   AddVisit("L4", "培训", 0, "2024-03-04 10:00:00")
                   Ui.Click(f.ToolStripButton3)
                   f.DataGridView1.Sort(f.DataGridView1.Columns("mdate"), System.ComponentModel.ListSortDirection.Ascending)
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells("title")
                   Assert.Equal("L2", f.DataGridView1.CurrentRow.Cells("id").Value)
                   Ui.Click(f.ToolStripButton2)
                   Assert.Equal({"L4"}, Col(f.DataGridView1, "id"))
                   ' L3 is left out of the count. L1 is now ctype 1 and L4 is still a booking.
                   Assert.Equal("L1|1,L4|0", Scalar("select group_concat(id||'|'||ctype) from visit where id<>'L3'"))
                   ' Messages in order: the conversion question, the refused delete's
                   ' confirmation, the refusal, and the last confirmation.
                   Assert.Equal(4, Ui.Messages.Count)
                   Assert.Contains("locked", Ui.Messages(2))
                   Assert.Equal({"你确定已经完成预约过程并将其转化为正式会面记录吗！", "确实要删除此条记录吗?", "确实要删除此条记录吗?"}, {Ui.Messages(0), Ui.Messages(1), Ui.Messages(3)})
               End Sub)
    End Sub

    <Fact>
    Public Sub ProductAddEditSearchReportAndDelete()
        Ui.Run(Sub()
                   Forms.frmMain.Show()
                   Ui.Click(Forms.frmMain.ProToolStripButton)
                   Dim f = Forms.frmProSeek
                   ' Each pass opens a new product dialog with ToolStripButton2 and saves it. P2's
                   ' sale price is left empty.
                   For Each p In {({"P1", "螺丝", "1.5"}), ({"P2", "螺母", ""})}
                       Ui.OnDialog = Sub(d)
                                         Dim e = DirectCast(d, frmProduct)
                                         e.txtSerial.Text = p(0)
                                         e.txtName.Text = p(1)
                                         e.txtSale.Text = p(2)
                                         Ui.Click(e.ButtonXsave)
                                     End Sub
                       Ui.Click(f.ToolStripButton2)
                   Next
                   Assert.Equal({"P1", "P2"}, Col(f.DataGridViewProAll, "serial"))
                   ' An empty price is stored as null, not as empty text.
                   Assert.Equal(DBNull.Value, Scalar("select p_sale from product where serial='P2'"))
                   f.DataGridViewProAll.CurrentCell = f.DataGridViewProAll.Rows(0).Cells("name")
                   Ui.OnDialog = Sub(d)
                                     Dim e = DirectCast(d, frmProduct)
                                     ' An edited product's serial cannot be changed.
                                     Assert.True(e.txtSerial.ReadOnly)
                                     Assert.Equal("1.5", e.txtSale.Text)
                                     e.txtName.Text = "螺栓"
                                     e.txtSale.Text = "2"
                                     Ui.Click(e.ButtonXsave)
                                 End Sub
                   Ui.Click(f.ToolStripButton4)
                   ' The price is concatenated as 2.0, so it is stored as a number, not as the
                   ' text 2.
                   Assert.Equal("螺栓|2.0", Scalar("select name||'|'||p_sale from product where serial='P1'"))
                   f.ToolStripTextBox1.Text = "螺母"
                   ' The search matches by name and keeps only P2.
                   Ui.Click(f.ToolStripButton3)
                   Assert.Equal({"P2"}, Col(f.DataGridViewProAll, "serial"))
                   Dim rows As String() = Nothing
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("serial")) & CStr(r("name"))).ToArray()
                   Ui.Click(f.查询的产品报表ToolStripMenuItem)
                   Assert.Equal({"P2螺母"}, rows)
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("serial")) & CStr(r("name"))).ToArray()
                   Ui.Click(f.全部产品的报表ToolStripMenuItem)
                   Assert.Equal({"P1螺栓", "P2螺母"}, rows)
                   ' The searched-products report after it still shows the search.
                   Ui.OnDialog = Sub(d) rows = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("serial")) & CStr(r("name"))).ToArray()
                   ' The all-products report in between must not replace the searched rows used by
                   ' this report.
                   Ui.Click(f.查询的产品报表ToolStripMenuItem)
                   Assert.Equal({"P2螺母"}, rows)
                   ' ToolStripButton1 deletes the current row, P2, which is the only row after the
                   ' search, so the grid ends empty.
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal(0L, Scalar("select count(*) from product where serial='P2'"))
                   Assert.Empty(Col(f.DataGridViewProAll, "serial"))
                   ' Sorted by serial, descending, the first line is P4, and 删除 deletes P4; a delete the
                   ' database refuses is shown and the product stays listed.
                   Scalar("insert into product(serial,name,addtime) values('P3','垫片','2024-01-01'),('P4','弹簧','2024-01-02')")
                   f.ToolStripTextBox1.Text = ""
                   Ui.Click(f.ToolStripButton3)
                   ' Descending serial order is P4, P3, P1, so row 0 is P4 although it was not
                   ' loaded first.
                   f.DataGridViewProAll.Sort(f.DataGridViewProAll.Columns("serial"), System.ComponentModel.ListSortDirection.Descending)
                   f.DataGridViewProAll.CurrentCell = f.DataGridViewProAll.Rows(0).Cells("name")
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal("P1,P3", Scalar("select group_concat(serial) from (select serial from product order by serial)"))
                   Scalar("create trigger t before delete on product begin select raise(abort,'locked'); end")
                   f.DataGridViewProAll.CurrentCell = f.DataGridViewProAll.Rows(0).Cells("name")
                   ' Row 0 is now P3. The delete is refused with 'locked', and the grid keeps its
                   ' sorted order P3, P1.
                   Ui.Click(f.ToolStripButton1)
                   Assert.Contains("locked", Ui.Messages.Last())
                   Assert.Equal({"P3", "P1"}, Col(f.DataGridViewProAll, "serial"))
                   Assert.Equal(2L, Scalar("select count(*) from product"))
               End Sub)
    End Sub
    <Fact>
    Public Sub SalesOrderEditSearchReportWithLinesAndDelete()
        Ui.Run(Sub()
                   AddCustomer("C1", "张三")
                   ' D1 starts with one line for P1 (price 10, discount 8, amount 2). D2 has no
                   ' lines.
                   Scalar("insert into product(serial,name,spec,unit,p_sale) values('P1','螺丝','M3','个',10),('P2','螺母','M3','个',20)")
                   Scalar("insert into orders(orderID,cusid,linkman,telphone,mobile,address,postcode,addtime,state,remark,autotime) values('D1','C1','张三','111','','','','2024-03-01 00:00:00','预录入','','2024-03-01 10:00:00'),('D2','C1','李四','','','','','2024-03-02 00:00:00','已完成','','2024-03-02 10:00:00')")
                   Scalar("insert into orderdetail(orderID,serial,name,spec,unit,price,discount,amount) values('D1','P1','螺丝','M3','个',10,8,2)")
                   Forms.frmMain.Show()
                   Ui.Click(Forms.frmMain.SalesToolStripButton)
                   Dim f = Forms.frmSaleSeek
                   Assert.Equal({"D1", "D2"}, Col(f.DataGridViewOrder, "orderid"))
                   Dim line As String = Nothing
                   Ui.OnDialog = Sub(d)
                                     Dim g = DirectCast(d, frmSale).DataGridViewOrderDetail
                                     ' An existing line loads with its tick cell (column 0) set.
                                     ' For P1 the age column reads 16, from price 10, discount 8
                                     ' and amount 2.
                                     line = String.Join(",", g.Rows(0).Cells(0).Value, g.Rows(0).Cells("amount").Value, g.Rows(0).Cells("age").Value)
                                     ' Row 1 is the unticked P2. Ticking it before saving adds it
                                     ' to D1.
                                     g.Rows(1).Cells(0).Value = True
                                     DirectCast(d, frmSale).ComboBoxState.Text = "正在处理"
                                     Ui.Click(DirectCast(d, frmSale).ButtonX1)
                                 End Sub
                   Ui.Click(f.ToolStripButton3)
                   Assert.Equal("True,2,16", line)
                   ' P1 keeps amount 2 and discount 8, and the new P2 line is written with amount
                   ' 1 and discount 10.
                   Assert.Equal("P1:2:8.0,P2:1:10.0", Scalar("select group_concat(serial||':'||amount||':'||discount) from (select * from orderdetail where orderID='D1' order by serial)"))
                   Assert.Equal("正在处理", Scalar("select state from orders where orderID='D1'"))
                   ' The order report's typed data set holds both lines of D1.
                   Dim typed As New TalmeZa.dsTalmeZa
                   For Each serial In {"P1", "P2"}
                       typed.orderdetail.Rows.Add(Nothing, "D1", serial)
                   Next
                   ' DataRowCollection.Add throws if a row breaks a table constraint, so two rows
                   ' for D1 with different serials show the typed orderdetail table lets one order
                   ' have several lines.
                   Assert.Equal(2, typed.orderdetail.Select("orderID='D1'").Length)
                   ' A stored amount above 100 goes into the quantity spinner.
                   Scalar("update orderdetail set amount=150 where orderID='D1' and serial='P1'")
                   Dim spun As Object = Nothing
                   Ui.OnDialog = Sub(d)
                                     Dim g = DirectCast(d, frmSale).DataGridViewOrderDetail
                                     Try
                                         g.CurrentCell = g.Rows(0).Cells("amount")
                                         ' NumericUpDown.Value is Decimal and throws
                                         ' ArgumentOutOfRangeException outside its Minimum to
                                         ' Maximum range. The catch puts the message into spun, so
                                         ' the assertion shows the error instead of it escaping
                                         ' the dialog.
                                         spun = DirectCast(d, frmSale).NumericUpDown2.Value
                                     Catch ex As Exception
                                         spun = ex.Message
                                     End Try
                                 End Sub
                   Ui.Click(f.ToolStripButton3)
                   Assert.Equal(150D, spun)
                   f.ToolStripComboBox1.Text = "已完成"
                   ' ToolStripButton1 searches by the state in the combo, leaving only D2.
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal({"D2"}, Col(f.DataGridViewOrder, "orderid"))
                   Dim orders As String() = Nothing, withLines As String() = Nothing, drilled As String() = Nothing
                   Ui.OnDialog = Sub(d) orders = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("orderid"))).ToArray()
                   Ui.Click(f.查询的客户订单报表ToolStripMenuItem)
                   Assert.Equal({"D2"}, orders)
                   ' The order lines come from the subreport handler, and again on a drillthrough.
                   Ui.OnDialog = Sub(d)
                                     Dim lines = Function() Shown(d).Select(Function(t) t.Rows.Count & t.TableName).ToArray()
                                     withLines = lines()
                                     Dim grid = Viewer(d).Controls(0).Controls.OfType(Of DataGridView)().First()
                                     ' OnCellDoubleClick is protected, so it is called through
                                     ' reflection to raise the grid's CellDoubleClick for cell (0,
                                     ' 0). DoEvents then lets the drillthrough finish before the
                                     ' grids are read again.
                                     grid.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, 0)})
                                     Application.DoEvents()
                                     drilled = lines()
                                 End Sub
                   Ui.Click(f.全部客户订单的报表ToolStripMenuItem)
                   ' The report shows two grids, D1 and D2 in orders and D1's two lines in
                   ' orderDetail. After the drillthrough only the lines remain.
                   Assert.Equal({"2orders", "2orderDetail"}, withLines)
                   Assert.Equal({"2orderDetail"}, drilled)
                   ' The searched-orders report after it still shows the search.
                   Ui.OnDialog = Sub(d) orders = Report(d).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("orderid"))).ToArray()
                   Ui.Click(f.查询的客户订单报表ToolStripMenuItem)
                   Assert.Equal({"D2"}, orders)
                   ' Deleting an order deletes its lines too, as the question says.
                   f.ToolStripComboBox1.Text = "全部"
                   ' The state filter set to show all brings D1 back. D1 is the current row, so
                   ' the delete takes it.
                   Ui.Click(f.ToolStripButton1)
                   Ui.Click(f.ToolStripButton2)
                   Assert.Equal({"D2"}, Col(f.DataGridViewOrder, "orderid"))
                   Assert.Equal(0L, Scalar("select count(*) from orders where orderID='D1'"))
                   ' Only D1 had lines, so deleting it leaves orderdetail empty.
                   Assert.Equal(0L, Scalar("select count(*) from orderdetail"))
                   Assert.Equal({"删除这条销售记录同时会删除相关销售信息,确实要删除吗?"}, Ui.Messages)
                   ' Sorted by order number, descending, the first line is D3: its edit saves D3, and its
                   ' empty (Null) phone and mobile load with its other fields and lines.
                   Scalar("insert into orders(orderID,cusid,linkman,address,addtime,state,remark,autotime) values('D3','C1','王五','广州','2024-03-03 00:00:00','已完成','','2024-03-03 10:00:00')")
                   Ui.Click(f.ToolStripButton1)
                   f.DataGridViewOrder.Sort(f.DataGridViewOrder.Columns("orderID"), System.ComponentModel.ListSortDirection.Descending)
                   ' Descending order is D3, D2, so row 0 is D3.
                   f.DataGridViewOrder.CurrentCell = f.DataGridViewOrder.Rows(0).Cells("orderID")
                   Ui.OnDialog = Sub(d)
                                     Dim s = DirectCast(d, frmSale)
                                     ' D3 may load with no lines, so a line is ticked only when
                                     ' the grid has one.
                                     If s.DataGridViewOrderDetail.Rows.Count > 0 Then s.DataGridViewOrderDetail.Rows(0).Cells(0).Value = True
                                     s.txtRemark.Text = "改"
                                     Ui.Click(s.ButtonX1)
                                 End Sub
                   Ui.Click(f.ToolStripButton3)
                   Assert.Equal("王五||广州|已完成|改|1", Scalar("select linkman||'|'||ifnull(telphone,'')||'|'||address||'|'||state||'|'||remark||'|'||(select count(*) from orderdetail where orderID='D3') from orders where orderID='D3'"))
                   ' D2, which came first in load order, is unchanged, so the edit took the sorted
                   ' grid's row 0.
                   Assert.Equal("李四||已完成", Scalar("select linkman||'|'||remark||'|'||state from orders where orderID='D2'"))
                   ' A line the database refuses is shown, the lines after it are still written and the
                   ' form stays open.
                   Scalar("create trigger t before insert on orderdetail when new.serial='P1' begin select raise(abort,'locked'); end")
                   Ui.Click(f.ToolStripButton1)
                   ' The reload drops the sort, giving D2, D3, so row 1 is D3.
                   f.DataGridViewOrder.CurrentCell = f.DataGridViewOrder.Rows(1).Cells("orderID")
                   Dim written As String = "", stayed As Boolean = False
                   Ui.OnDialog = Sub(d)
                                     Dim s = DirectCast(d, frmSale)
                                     s.DataGridViewOrderDetail.Rows(1).Cells(0).Value = True
                                     Ui.Click(s.ButtonX1)
                                     ' The query runs inside the dialog, right after the save, so
                                     ' it sees what was written while the form is still open.
                                     written = Scalar("select group_concat(serial) from orderdetail where orderID='D3'") & ""
                                     stayed = s.Visible
                                 End Sub
                   Ui.Click(f.ToolStripButton3)
                   Assert.Equal("P2", written)
                   Assert.True(stayed)
                   Assert.Contains("locked", Ui.Messages.Last())
                   ' An order whose delete the database refuses keeps its lines.
                   Scalar("create trigger t2 before delete on orders begin select raise(abort,'locked'); end")
                   f.DataGridViewOrder.CurrentCell = f.DataGridViewOrder.Rows(1).Cells("orderID")
                   Ui.Click(f.ToolStripButton2)
                   Assert.Contains("locked", Ui.Messages.Last())
                   Assert.Equal({"D2", "D3"}, Col(f.DataGridViewOrder, "orderid"))
                   ' The refused order delete leaves D3's P2 line in place.
                   Assert.Equal("P2", Scalar("select group_concat(serial) from orderdetail where orderID='D3'") & "")
               End Sub)
    End Sub

    Private Shared Function Calls(ByVal f As frmTelList) As String()
        ' Gives the text of every list line in display order.
        Return f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub CallListShowsLatest50FiltersByDirectionAndDeletes()
        Ui.Run(Sub()
                   For i As Integer = 0 To 50
                       ' T0 to T50 are 51 calls, each one hour older than the last. Even numbers
                       ' are incoming (ctype 0) and odd numbers are outgoing (1).
                       Scalar("insert into tellog(telcode,ctype,userID,sdate) values(?,?,'Admin',?)", "T" & i, i Mod 2, Now.AddHours(-i))
                   Next
                   ' A call without an end time or remark is listed with those cells empty.
                   Scalar("update tellog set edate=null, remark=null where telcode='T7'")
                   Forms.frmMain.Show()
                   Ui.Click(Forms.frmMain.TelToolStripButton)
                   Dim f = Forms.frmTelList
                   ' Only the newest 50, T0 to T49, are listed, so T50 is left out.
                   Assert.Equal(Enumerable.Range(0, 50).Select(Function(i) "T" & i), Calls(f))
                   ' Cells 2 and 3 of T7's line are empty for the null end time and remark.
                   Assert.Equal({"", ""}, {f.ListView1.Items(7).SubItems(2).Text, f.ListView1.Items(7).SubItems(3).Text})
                   f.ListView1.Items(0).Selected = True
                   f.ListView1.Items(0).Focused = True
                   Ui.Click(f.ToolStripButton3)
                   Assert.Equal(0L, Scalar("select count(*) from tellog where telcode='T0'"))
                   Assert.Equal("T1", Calls(f)(0))
                   ' The selected line's call is deleted though the focus is on another line: by the
                   ' button (T2), then by the menu (T4).
                   For Each del In {New Object() {f.ToolStripButton3, 1}, New Object() {f.删除ToolStripMenuItem, 2}}
                       f.ListView1.SelectedItems.Clear()
                       f.ListView1.Items(CInt(del(1))).Selected = True
                       f.ListView1.FocusedItem = f.ListView1.Items(0)
                       Ui.Click(del(0))
                   Next
                   Assert.Equal({"T1", "T3", "T5"}, Calls(f).Take(3))
                   Assert.Equal(0L, Scalar("select count(*) from tellog where telcode in ('T2','T4')"))
                   Assert.Equal(1L, Scalar("select count(*) from tellog where telcode='T1'"))
                   ' 来电 unticked: only the outgoing calls (ctype 1) of the whole range, no longer 50 at most.
                   DirectCast(DirectCast(f.ToolStrip1.Items(5), ToolStripControlHost).Control, CheckBox).Checked = False
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal(Enumerable.Range(0, 25).Select(Function(i) "T" & (2 * i + 1)), Calls(f))
                   ' There is one confirmation per delete: T0, T2 and T4.
                   Assert.Equal({"确实要删除吗?", "确实要删除吗?", "确实要删除吗?"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub CallListDateRangeTakesWholeDaysAndOthersSeeOwnCalls()
        Ui.Run(Sub()
                   For Each c In {"A,2024-03-04 23:59:59,0,Admin", "B,2024-03-05 00:00:00,0,Admin", "C,2024-03-07 23:59:59,1,Admin", "D,2024-03-08 00:00:01,1,Admin", "E,2024-03-06 12:00:00,0,u1"}
                       ' Each string splits into telcode, sdate, ctype and userID for its
                       ' parameters.
                       Scalar("insert into tellog(telcode,sdate,ctype,userID) values(?,?,?,?)", c.Split(","c))
                   Next
                   Forms.frmMain.Show()
                   Dim query = Function(f As frmTelList, ByVal incoming As Boolean, ByVal outgoing As Boolean)
                                   ' Items 1 and 3 host the from and to pickers, and items 5 and 7
                                   ' host the incoming and outgoing checkboxes.
                                   DirectCast(DirectCast(f.ToolStrip1.Items(1), ToolStripControlHost).Control, DateTimePicker).Value = #3/5/2024#
                                   DirectCast(DirectCast(f.ToolStrip1.Items(3), ToolStripControlHost).Control, DateTimePicker).Value = #3/7/2024#
                                   DirectCast(DirectCast(f.ToolStrip1.Items(5), ToolStripControlHost).Control, CheckBox).Checked = incoming
                                   DirectCast(DirectCast(f.ToolStrip1.Items(7), ToolStripControlHost).Control, CheckBox).Checked = outgoing
                                   Ui.Click(f.ToolStripButton1)
                                   Return String.Join("", Calls(f))
                               End Function
                   Ui.Click(Forms.frmMain.TelToolStripButton)
                   ' The pickers hold whole days. B at midnight of the first day and C at 23:59:59
                   ' of the last day are in. A, one second before the range, and D, one second
                   ' after the last day, are out. Lines run newest first.
                   Assert.Equal("CEB", query(Forms.frmTelList, True, True))
                   Assert.Equal("EB", query(Forms.frmTelList, True, False))
                   Assert.Equal("C", query(Forms.frmTelList, False, True))
                   ' With neither box ticked, the list is the same as with both ticked.
                   Assert.Equal("CEB", query(Forms.frmTelList, False, False))
                   Forms.frmTelList.Close()
                   ' Once gCzy is a user other than Admin, the window opens listing only that
                   ' user's calls, so only E shows, and the date query keeps that limit.
                   gCzy = "u1"
                   Ui.Click(Forms.frmMain.TelToolStripButton)
                   Assert.Equal({"E"}, Calls(Forms.frmTelList))
                   Assert.Equal("E", query(Forms.frmTelList, True, True))
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmailListSearchTickAndWriteToTheTicked()
        Ui.Run(Sub()
                   AddCustomer("C1", "张三", email:="zhang@x.com")
                   AddCustomer("C2", "李四", email:="li@y.com")
                   AddCustomer("C3", "王五")
                   Forms.frmMain.Show()
                   Ui.Click(Forms.frmMain.MailToolStripButton)
                   Dim f = Forms.frmEmailSeek
                   ' C3 has no email and is not listed. C2's address comes before C1's, so the
                   ' list is not in id order.
                   Assert.Equal({"li@y.com", "zhang@x.com"}, Col(f.DataGridViewEmailList, "email"))
                   f.ToolStripTextBox1.Text = "张"
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal({"zhang@x.com"}, Col(f.DataGridViewEmailList, "email"))
                   Ui.Click(f.ToolStripButton3)
                   ' With nothing ticked, the write button gives this message and opens no dialog.
                   Assert.Equal({"请选定要发信的邮件"}, Ui.Messages)
                   f.ToolStripTextBox1.Text = ""
                   Ui.Click(f.ToolStripButton1)
                   Dim sendTo As String = Nothing
                   For Each row In {0, 1}
                       ' Raising the handler on column 0 ticks rows 0 and 1.
                       Ui.Raise(f, "DataGridViewEmailList_CellContentClick", New DataGridViewCellEventArgs(0, row))
                   Next
                   Ui.OnDialog = Sub(d) sendTo = DirectCast(d, frmEmailSendTxt).txtTo.Text
                   Ui.Click(f.ToolStripButton3)
                   ' The ticked addresses are joined with commas in grid order.
                   Assert.Equal("li@y.com,zhang@x.com", sendTo)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProductSaveRefusesNoSerialATakenOneAndPricesNotNumbers()
        Ui.Run(Sub()
                   Scalar("insert into product(serial,name) values('P1','螺丝')")
                   Forms.frmMain.Show()
                   Ui.Click(Forms.frmMain.ProToolStripButton)
                   Ui.OnDialog = Sub(d)
                                     Dim e = DirectCast(d, frmProduct)
                                     ' All three tries run in one dialog, which stays open after
                                     ' each refusal. The empty serial is refused first. p1 is
                                     ' refused as taken, so the serial check ignores case. 1元 is
                                     ' refused because the price is not a number.
                                     For Each t In {({"", "1"}), ({"p1", "1"}), ({"P2", "1元"})}
                                         e.txtSerial.Text = t(0)
                                         e.txtCost.Text = t(1)
                                         Ui.Click(e.ButtonXsave)
                                     Next
                                 End Sub
                   Ui.Click(Forms.frmProSeek.ToolStripButton2)
                   Assert.Equal({"请输入产品编码！", "产品编码已存在！", "价格必须是数字！"}, Ui.Messages)
                   ' No refused try writes a product.
                   Assert.Equal(1L, Scalar("select count(*) from product"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchWindowsSayWhenNothingIsSelected()
        Ui.Run(Sub()
                   Forms.frmMain.Show()
                   Dim m = Forms.frmMain
                   Ui.Click(m.客户报表ToolStripMenuItem)
                   ' Each window is empty, so its detail or edit button only reports that nothing
                   ' is selected. The buttons differ per window, matching those used in the tests
                   ' above.
                   Ui.Click(Forms.frmCusSeek.ToolStripButton1)
                   Ui.Click(m.VistToolStripButton)
                   Ui.Click(Forms.frmBFSeek.ToolStripButton3)
                   Ui.Click(m.BookToolStripButton)
                   Ui.Click(Forms.frmYYSeek.ToolStripButton1)
                   Ui.Click(m.ProToolStripButton)
                   Ui.Click(Forms.frmProSeek.ToolStripButton4)
                   Ui.Click(m.SalesToolStripButton)
                   Ui.Click(Forms.frmSaleSeek.ToolStripButton3)
                   Assert.Equal({"没有客户", "没有选定拜访", "没有选定预约", "没有产品可供编辑", "没有选定订单"}, Ui.Messages)
               End Sub)
    End Sub
End Class
