''' <summary>
''' Checks the main window: its recent calls, today's and coming visits, birthday links, status
''' texts, and the customer group tree with its menus. Tests seed tellog, visit, customer and cgroup
''' rows, show the window, and read it back through Col, Calls and Group. Group edits go through the
''' tree's own label editing, which TypeLabel completes. createCusTree rebuilds the tree where a
''' later step needs the nodes as now stored.
''' </summary>
Public Class MainTests
    Private Shared Function Col(ByVal g As DataGridView, ByVal name As String) As String()
        ' Reads one named column of every row as text, in display order.
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    Private Shared Function Calls(ByVal m As frmMain) As String()
        Return m.lsvAllTel.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Function Group(ByVal m As frmMain, ByVal name As String) As TreeNode
        ' Searches only the groups directly under the root and returns Nothing when no group
        ' matches, which lets a test check that a group is gone.
        Return m.TreeViewCus.Nodes(0).Nodes.Cast(Of TreeNode).FirstOrDefault(Function(n) n.Text = name)
    End Function

    ''' <summary>Types a label into the tree's edit box, as the user does after 添加/编辑, and ends the edit.</summary>
    Private Shared Sub TypeLabel(ByVal m As frmMain, ByVal node As TreeNode, ByVal text As String)
        ' While a label is being edited, the tree hosts a single TextBox child; EndEdit with
        ' cancel False commits the typed text.
        m.TreeViewCus.Controls.OfType(Of TextBox).Single().Text = text
        node.EndEdit(False)
    End Sub

    <Fact>
    Public Sub MainWindowShowsCallsTodaysVisitsBirthdaysTreeAndStatus()
        Ui.Run(Sub()
                   Scalar("insert into cgroup(cname) values('大客户')")
                   ' This birthday falls today, thirty years back, with isbirthday set, so the
                   ' customer gets a birthday link.
                   Scalar("insert into customer(id,name,phone,birthday,isbirthday,cgroup) values('C08010110001','张三','02088881234',?,1,'大客户')", Date.Today.AddYears(-30))
                   Scalar("insert into customer(id,name,phone,birthday) values('C08010110002','李四','0205',?)", New Date(1980, 1, 1))
                   Scalar("insert into tellog(telcode,cusid,ctype,userID) values('02088881234','C08010110001',0,'Admin')")
                   Scalar("insert into visit(id,cdate,title,cusid,ctype) values('L1',?,'回访','C08010110001',0)", Date.Today)
                   Dim m = Forms.frmMain
                   m.Show()
                   Assert.Equal({"02088881234"}, Calls(m))
                   Assert.Equal({"回访"}, Col(m.DataGridViewToday, "title"))
                   ' A visit with ctype 0 shows as 预约.
                   Assert.Equal({"预约"}, Col(m.DataGridViewToday, "type"))
                   Assert.True(m.ButtonItem2.Checked)
                   ' Customer nodes carry the id in Tag and the name in Text.
                   Assert.Equal({"C08010110001"}, Group(m, "大客户").Nodes.Cast(Of TreeNode).Select(Function(n) CStr(n.Tag)))
                   Assert.Equal({"李四"}, Group(m, "未分类").Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                   Assert.Equal("操作:[Admin] 管理员", m.ToolStripStatusLabel5.Text)
                   Assert.Equal("设备状态：已拔出", m.ToolStripStatusLabel3.Text)
                   ' The date in the status bar comes from the timer tick, so the handler is
                   ' raised directly.
                   Ui.Raise(m, "tmrTasks_Tick")
                   Assert.StartsWith(Format(Now, "yyyy年MM月dd日"), m.ToolStripStatusLabel1.Text)
                   ' The birthday link opens that customer.
                   Dim lnk = m.PanelBirthday.Controls.OfType(Of LinkLabel).Single()
                   Assert.Equal("今日过生日客户:张三", lnk.Text)
                   ' Clicking the link opens the customer window on that customer.
                   Ui.Click(lnk)
                   Assert.Equal("张三", Forms.frmCus.txtCusName.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainListsKeepTheirDateRules()
        Ui.Run(Sub()
                   Dim d = Date.Today
                   ' Calls of today and the two days before, by calendar day; Admin sees every operator's.
                   Scalar("insert into tellog(telcode,cusid,ctype,userID,sdate) values('now','N',0,'Admin',?)", Now)
                   Scalar("insert into tellog(telcode,cusid,ctype,userID,sdate) values('two','N',0,'Admin',?)", d.AddDays(-2))
                   Scalar("insert into tellog(telcode,cusid,ctype,userID,sdate) values('three','N',0,'Admin',?)", d.AddDays(-2).AddSeconds(-1))
                   Scalar("insert into tellog(telcode,cusid,ctype,userID,sdate) values('li','N',1,'li',?)", d.AddDays(-1))
                   ' Visits not yet seen: today's list takes today, the coming list today and the two days after.
                   For Each v In {"today 0 0", "seen 0 1", "tomorrow 1 0", "in2 2 0", "in3 3 0", "later 10 0", "past2 -2 0", "past3 -3 0"}
                       Dim p = v.Split(" "c)
                       Scalar("insert into visit(id,title,cdate,state,cusid) values(?,?,?,?,'C1')", p(0), p(0), d.AddDays(CInt(p(1))), CInt(p(2)))
                   Next
                   ' Birthdays: day and month of today, year ignored, only when isbirthday is set.
                   Scalar("insert into customer(id,name,phone,birthday,isbirthday) values('C1','yes','1',?,1)", d.AddYears(-20))
                   Scalar("insert into customer(id,name,phone,birthday,isbirthday) values('C2','off','2',?,0)", d.AddYears(-20))
                   Scalar("insert into customer(id,name,phone,birthday,isbirthday) values('C3','tomorrow','3',?,1)", d.AddDays(1).AddYears(-20))
                   Dim m = Forms.frmMain
                   m.Show()
                   ' The call at Now is skipped. The rest run newest first: li, then two.
                   Assert.Equal({"li", "two"}, Calls(m).Skip(1))
                   Assert.Equal({"today"}, Col(m.DataGridViewToday, "title"))
                   ' The coming list ends two days ahead, so in3, later and past visits are left
                   ' out.
                   Assert.Equal({"today", "tomorrow", "in2"}, Col(m.DataGridViewNear, "title"))
                   ' ydate shows only month and day; row 1 is tomorrow's visit.
                   Assert.Equal(Format(d.AddDays(1), "MM/dd"), Col(m.DataGridViewNear, "ydate")(1))
                   ' A visit inserted without ctype shows as 拜访.
                   Assert.Equal({"拜访"}, Col(m.DataGridViewToday, "type"))
                   ' C2 has isbirthday 0 and C3's birthday is tomorrow, so only C1 appears.
                   Assert.Equal({"今日过生日客户:yes"}, m.PanelBirthday.Controls.OfType(Of LinkLabel).Select(Function(l) l.Text))
                   ' Another operator sees only the calls he made.
                   m.Dispose()
                   ' gCzy holds the operator; the new main window then lists only li's call.
                   gCzy = "li"
                   Forms.frmMain.Show()
                   Assert.Equal({"li"}, Calls(Forms.frmMain))
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub GroupsAreAddedRenamedDeletedAndCustomersMoved()
        Ui.Run(Sub()
                   Scalar("insert into customer(id,name,phone,birthday) values('C08010110001','张三','1',?)", New Date(1980, 1, 1))
                   Dim m = Forms.frmMain
                   m.Show()
                   ' Add: 添加客户组 puts a node in edit; the typed name becomes a cgroup row.
                   m.TreeViewCus.SelectedNode = m.TreeViewCus.Nodes(0)
                   ' With the root selected, adding puts a node labelled 请输入分组名称 into edit, which
                   ' TypeLabel names.
                   Ui.Click(m.ToolStripMenuItemCusTreeAdd)
                   TypeLabel(m, Group(m, "请输入分组名称"), "大客户")
                   Assert.Equal(1L, Scalar("select count(*) from cgroup where cname='大客户'"))
                   ' The rebuild puts the new group into the tree and the move menu.
                   m.createCusTree()
                   ' Move: the customer's menu lists the groups; choosing one moves it there.
                   m.TreeViewCus.SelectedNode = Group(m, "未分类").Nodes(0)
                   Ui.Click(m.ToolStripMenuItemCusIDMove.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "大客户"))
                   Assert.Equal("大客户", Scalar("select cgroup from customer"))
                   Assert.Equal("张三", Group(m, "大客户").Nodes(0).Text)
                   ' Rename: the group row and its customers take the new name.
                   m.TreeViewCus.SelectedNode = Group(m, "大客户")
                   Ui.Click(m.ToolStripMenuItemCusTreeEdit)
                   TypeLabel(m, Group(m, "大客户"), "老客户")
                   Assert.Equal("老客户,未分类", Scalar("select group_concat(cname) from (select cname from cgroup order by cname desc)"))
                   Assert.Equal("老客户", Scalar("select cgroup from customer"))
                   ' Delete: the row goes, its customers go to 未分类.
                   m.TreeViewCus.SelectedNode = Group(m, "老客户")
                   ' Deleting a group with customers asks nothing and refiles them under 未分类.
                   Ui.Click(m.ToolStripMenuItemCusTreeDel)
                   Assert.Equal("未分类", Scalar("select group_concat(cname) from cgroup"))
                   Assert.Equal("未分类", Scalar("select cgroup from customer"))
                   Assert.Equal("张三", Group(m, "未分类").Nodes(0).Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub DefaultGroupIsNeverRenamedOrDeletedAndEmptyGroupsLeaveTheTree()
        Ui.Run(Sub()
                   Scalar("insert into cgroup(cname) values('空组')")
                   Dim m = Forms.frmMain
                   m.Show()
                   ' Renaming 未分类 adds a group of the new name instead; an emptied label changes nothing.
                   m.TreeViewCus.SelectedNode = Group(m, "未分类")
                   ' Renaming 未分类 keeps it and inserts 新组 as a further row; the emptied label
                   ' leaves 空组 as it was.
                   Ui.Click(m.ToolStripMenuItemCusTreeEdit)
                   TypeLabel(m, Group(m, "未分类"), "新组")
                   m.TreeViewCus.SelectedNode = Group(m, "空组")
                   Ui.Click(m.ToolStripMenuItemCusTreeEdit)
                   TypeLabel(m, Group(m, "空组"), "")
                   Assert.Equal("未分类,空组,新组", Scalar("select group_concat(cname) from (select cname from cgroup order by id)"))
                   ' Deleting 未分类 keeps its row; an empty group's row and node go.
                   m.createCusTree()
                   m.TreeViewCus.SelectedNode = Group(m, "未分类")
                   ' Deleting 未分类 keeps its row, while deleting the empty 空组 removes both its row
                   ' and its node.
                   Ui.Click(m.ToolStripMenuItemCusTreeDel)
                   m.TreeViewCus.SelectedNode = Group(m, "空组")
                   Ui.Click(m.ToolStripMenuItemCusTreeDel)
                   Assert.Equal("未分类,新组", Scalar("select group_concat(cname) from (select cname from cgroup order by id)"))
                   Assert.Null(Group(m, "空组"))
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub
End Class
