''' <summary>
''' Drives the customer window through its buttons, tree node and find dialog, then checks the
''' form's fields and the rows it wrote. Each test seeds rows with Scalar inside Ui.Run, opens the
''' window from the main toolbar, clicks controls, and compares Ui.Messages and the rows read back.
''' Customer ids are C, six date digits, then a sequence number that starts at 10001.
''' </summary>
Public Class CustomerTests
    Private Shared Sub AddCustomer(ByVal id As String, ByVal name As String, ByVal phone As String, Optional ByVal mobile As String = "")
        ' Every seeded customer gets the same birthday, so a later check can see that saving the
        ' form left the stored date alone.
        Scalar("insert into customer(id,name,phone,mobile,birthday) values(?,?,?,?,?)", id, name, phone, mobile, New Date(1985, 6, 15))
    End Sub

    ''' <summary>Opens the customer window from the main window's toolbar, as the user does.</summary>
    Private Shared Function OpenCustomers() As frmCus
        Forms.frmMain.Show()
        Ui.Click(Forms.frmMain.CusToolStripButton)
        Return Forms.frmCus
    End Function

    ' Clicks 查询 and searches the number in the window it opens.
    Private Shared Sub Find(ByVal f As frmCus, ByVal tel As String)
        ' The handler must be set before the click that opens the dialog; it fills in the number
        ' and presses Button1, so the search has run when Find returns.
        Ui.OnDialog = Sub(q)
                          DirectCast(q, frmcusQ).txtTel.Text = tel
                          Ui.Click(DirectCast(q, frmcusQ).Button1)
                      End Sub
        Ui.Click(f.btnCusFind)
    End Sub

    <Fact>
    Public Sub CustomerRecordsBrowseEditAddDeleteAndOpenFromTree()
        Ui.Run(Sub()
                   AddCustomer("C08010110001", "甲", "1")
                   AddCustomer("C08010110002", "乙", "2")
                   AddCustomer("C08010110003", "丙", "3")
                   Dim f = OpenCustomers()
                   Dim seen As New List(Of String) From {f.txtCusName.Text}
                   ' The window opens on the last row 丙. First gives 甲, previous stays on 甲, next
                   ' gives 乙, last gives 丙, next stays on 丙, and previous gives 乙, which leaves
                   ' C08010110002 shown for the edit.
                   For Each b In {f.btnCusFirst, f.btnCusPrevious, f.btnCusNext, f.btnCusEof, f.btnCusNext, f.btnCusPrevious}
                       Ui.Click(b)
                       seen.Add(f.txtCusName.Text)
                   Next
                   Assert.Equal({"丙", "甲", "甲", "乙", "丙", "丙", "乙"}, seen)
                   ' Edit: the row shown is saved; its birthday stays as stored.
                   f.txtCusMobile.Text = "139"
                   Ui.Click(f.btnCusSave)
                   Assert.Equal("139", Scalar("select mobile from customer where id='C08010110002'"))
                   Assert.Equal(New Date(1985, 6, 15), Scalar("select birthday from customer where id='C08010110002'"))
                   ' Add: a new id from today's date and the next sequence number, in 未分类.
                   Ui.Click(f.btnCusAdd)
                   f.txtCusName.Text = "丁"
                   f.txtCusPhone.Text = "4"
                   Ui.Click(f.btnCusSave)
                   ' The seeded sequences end at 10003, so the new id takes 10004 after today's
                   ' yyMMdd.
                   Dim id = "C" & Format(Now, "yyMMdd") & "10004"
                   Assert.Equal(id, f.txtCusID.Text)
                   Assert.Equal("丁", Scalar("select name from customer where id=? and cgroup='未分类'", id))
                   Assert.Equal("添加客户丁", Scalar("select msg from managerlog"))
                   ' Open from the tree, then delete after confirming.
                   Dim m = Forms.frmMain
                   Ui.Click(f.btnCusFirst)
                   ' Selecting 丁's node under the first group, 未分类, loads that customer even
                   ' though the window had moved to the first row.
                   m.TreeViewCus.SelectedNode = m.TreeViewCus.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "丁")
                   Assert.Equal(id, f.txtCusID.Text)
                   ' btnCusCancle deletes after the confirmation; with no answer set the deletion
                   ' goes ahead, and the window then shows the last remaining row.
                   Ui.Click(f.btnCusCancle)
                   Assert.Equal(0L, Scalar("select count(*) from customer where id=?", id))
                   Assert.Equal("删除客户丁", Scalar("select msg from managerlog order by id desc"))
                   Assert.Equal("丙", f.txtCusName.Text)
                   Assert.Equal({"客户信息更新成功!", "客户信息添加成功!", "确实要删除此条记录吗?"}, Ui.Messages)
                   ' A new customer the database refuses stays new: saving again does not overwrite
                   ' the customer shown before.
                   Scalar("create trigger lock_ins before insert on customer begin select raise(abort,'locked'); end")
                   Ui.Click(f.btnCusAdd)
                   f.txtCusName.Text = "戊"
                   f.txtCusPhone.Text = "5"
                   Ui.Click(f.btnCusSave)
                   ' The second save still tries an insert. The id stays empty and the rows keep
                   ' their seeded names and phones, so 丙 was not overwritten.
                   Ui.Click(f.btnCusSave)
                   Assert.Equal("", f.txtCusID.Text)
                   Assert.Equal("甲 1,乙 2,丙 3", Scalar("select group_concat(name||' '||phone) from (select name,phone from customer order by id)"))
                   ' Three earlier messages plus one 'locked' error for each refused save.
                   Assert.Equal(5, Ui.Messages.Count)
                   Assert.All(Ui.Messages.Skip(3), Sub(s) Assert.Contains("locked", s))
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomerIdsTakeTodayAndTheNextSequenceOfAnyDay()
        Ui.Run(Sub()
                   ' With an empty table, saving without 添加 still creates a record, numbered
                   ' 10001. A mobile number alone meets the phone requirement.
                   Dim f = OpenCustomers()
                   f.txtCusName.Text = "甲"
                   f.txtCusMobile.Text = "139"
                   Ui.Click(f.btnCusSave)
                   Assert.Equal("C" & Format(Now, "yyMMdd") & "10001", Scalar("select id from customer"))
                   ' This id has another date and sequence 99999, so the next id is today's date
                   ' with 100000, one digit longer.
                   AddCustomer("C99123199999", "乙", "2")
                   f.Dispose()
                   f = OpenCustomers()
                   Ui.Click(f.btnCusAdd)
                   f.txtCusName.Text = "丙"
                   f.txtCusPhone.Text = "3"
                   Ui.Click(f.btnCusSave)
                   Assert.Equal("C" & Format(Now, "yyMMdd") & "100000", Scalar("select id from customer where name='丙'"))
                   ' The sequence goes on as a number past 99999.
                   Ui.Click(f.btnCusAdd)
                   f.txtCusName.Text = "戊"
                   f.txtCusPhone.Text = "4"
                   Ui.Click(f.btnCusSave)
                   Assert.Equal("C" & Format(Now, "yyMMdd") & "100001", Scalar("select id from customer where name='戊'"))
                   ' Name and a phone or mobile are required.
                   Ui.Click(f.btnCusAdd)
                   ' An empty form is refused for the name; with a name, it is refused for the
                   ' phone. Neither attempt adds a row.
                   Ui.Click(f.btnCusSave)
                   f.txtCusName.Text = "丁"
                   Ui.Click(f.btnCusSave)
                   Assert.Equal(4L, Scalar("select count(*) from customer"))
                   Assert.Equal({"客户信息添加成功!", "客户信息添加成功!", "客户信息添加成功!", "客户姓名不可为空!", "客户电话不可为空!"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomerDeleteIsRefusedWhileContactsOrdersOrVisitsExist()
        Ui.Run(Sub()
                   For Each id In {"C1", "C2", "C3", "C4"}
                       AddCustomer(id, id, id)
                   Next
                   Scalar("insert into linkman(id,linkname,cusid) values('L1','张','C1')")
                   Scalar("insert into orders(orderID,cusid) values('D1','C2')")
                   Scalar("insert into visit(id,title,cusid,ctype) values('L2','约','C3',0)")
                   Dim f = OpenCustomers()
                   ' Answering No keeps C4, the only customer without linked rows.
                   Ui.Answer = MsgBoxResult.No
                   For Each id In {"C1", "C2", "C3", "C4"}
                       f.seekCusbyID(id)
                       Ui.Click(f.btnCusCancle)
                   Next
                   Assert.Equal(4L, Scalar("select count(*) from customer"))
                   ' Contacts, orders and visits each refuse the delete before any confirmation;
                   ' only C4 reaches the question.
                   Assert.Equal({"该客户有联系人信息,不能删除!", "该客户有销售记录,不能删除!", "该客户有拜访记录,不能删除!", "确实要删除此条记录吗?"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub FindCustomerByPhoneOrMobile()
        Ui.Run(Sub()
                   AddCustomer("C1", "甲", "0201", "139")
                   AddCustomer("C2", "乙", "0202")
                   Dim f = OpenCustomers()
                   ' 139 is C1's mobile, not its phone.
                   Find(f, "139")
                   Assert.Equal("甲", f.txtCusName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FindShowsOnlyASingleExactMatchAndAsksForANumber()
        Ui.Run(Sub()
                   AddCustomer("C1", "甲", "0202")
                   AddCustomer("C2", "乙", "0202")
                   AddCustomer("C3", "丙", "0203")
                   Dim f = OpenCustomers()
                   ' Several matches, or only a part of a number, leave a blank form with the number.
                   For Each tel In {"0202", "020"}
                       ' Moving to C3 first ensures the blank form comes from this search.
                       f.seekCusbyID("C3")
                       ' 0202 matches two customers and 020 is only part of a number; in both
                       ' cases the id is cleared and the number stays in the phone field.
                       Find(f, tel)
                       Assert.Equal("", f.txtCusID.Text)
                       Assert.Equal(tel, f.txtCusPhone.Text)
                   Next
                   Find(f, " ")
                   Assert.Contains("请输入电话号码！", Ui.Messages)
               End Sub)
    End Sub
End Class
