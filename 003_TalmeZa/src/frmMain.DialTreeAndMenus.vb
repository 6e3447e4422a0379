' Runs the phone, customer-tree and menu work of the main MDI window, all against the shared
' connDB connection. ButtonX1_Click matches a typed number against customers and records the call
' through insertDbTellog. It then adds a list entry through insertItemtel, whose Tag is
' "logid+cusid", and dials through the USB phone control; telphoneIncus later splits that Tag to
' decide how to reopen the customer. createCusTree builds the group and customer tree, and the Tag
' on each node ("root", "group" or a customer id) decides which context menu AfterSelect shows and
' what the other tree handlers do. The remaining handlers open child or dialog forms.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reopens the customer behind a call-list entry; strTag is expected in the "logid+cusid" form
    ''' built by insertItemtel, so aTag(0) is the tellog id and aTag(1) is either a customer id or
    ''' one of the markers "N" (no match when logged) or "M" (several matches).
    ''' </summary>
    Private Sub telphoneIncus(ByVal strTel As String, ByVal strTag As String)
        Try
            Dim aTag() As String
            ' A tag without "+" leaves aTag with one element, so aTag(1) throws and the Catch
            ' below shows the exception text.
            aTag = strTag.Split("+"c)
            Select Case aTag(1)
                ' For the "N" marker the tellog row is read again, because its cusid may no longer
                ' be the marker; any other value there is used as the customer id.
                Case "N"
                    '新客户
                    Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
                    cmd.Connection = connDB
                    cmd.CommandText = "SELECT cusid from tellog where id=?"
                    cmd.Parameters.AddWithValue("@id", CLng(aTag(0)))
                    Dim reader As OleDbDataReader
                    reader = cmd.ExecuteReader()
                    ' If no tellog row has that id, nothing is opened and the Select is left
                    ' without action.
                    If reader.Read Then
                        ' Still unmatched: a blank customer form opens, with the number placed in
                        ' the remark box and the tellog id carried into txtTellogID.
                        If reader(0) = "N" Then
                            With frmCus
                                .WindowState = FormWindowState.Maximized
                                .MdiParent = Me
                                .Show()
                                .Activate()
                                .initxt()
                                .rtxtCusRemark.Text = strTel
                                .txtTellogID.Text = aTag(0)
                            End With

                        Else
                            With frmCus
                                .WindowState = FormWindowState.Maximized
                                .MdiParent = Me
                                .Show()
                                .Activate()
                                .seekCusbyID(reader(0))
                            End With
                        End If
                        reader.Close()

                        Exit Sub
                    End If
                ' The "M" marker follows the same pattern: reread the logged cusid and only fall
                ' back to the chooser dialog while it still holds the marker.
                Case "M"
                    '重号客户
                    Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
                    cmd.Connection = connDB
                    cmd.CommandText = "SELECT cusid from tellog where id=?"
                    cmd.Parameters.AddWithValue("@id", CLng(aTag(0)))
                    Dim reader As OleDbDataReader
                    reader = cmd.ExecuteReader()
                    If reader.Read Then
                        If reader(0) = "M" Then
                            ' The number and log id reach frmMulCus through the shared strTelcode
                            ' and strTelcodeLogID fields, so they must be set before ShowDialog.
                            strTelcode = strTel
                            strTelcodeLogID = aTag(0)
                            frmMulCus.ShowDialog()

                        Else
                            With frmCus
                                .WindowState = FormWindowState.Maximized
                                .MdiParent = Me
                                .Show()
                                .Activate()
                                .seekCusbyID(reader(0))
                            End With
                        End If
                        reader.Close()

                        Exit Sub
                    End If

                ' Any other tag value was already a resolved customer id when the entry was
                ' created, so no database lookup is needed.
                Case Else
                    '已登录客户
                    With frmCus
                        .WindowState = FormWindowState.Maximized
                        .MdiParent = Me
                        .Show()
                        .Activate()
                        .seekCusbyID(aTag(1))
                    End With

                    Exit Sub
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try


    End Sub


    ''' <summary>
    ''' Dials the typed number after logging the call; empty input and a device flagged as not
    ''' running are refused with a message before anything is written.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim deviceID As Long
        deviceID = AxUsbPhoneBoxCtrl1.GetCurrentSelDevice()

        If txtTelcode.Text.Length < 1 Then
            MsgBox("电话号码为空,不能拨号", MsgBoxStyle.Information, "信息")
            Exit Sub
        End If

        If m_bDeviceRun = False Then
            MsgBox("设备非正常插入不能拨打电话", MsgBoxStyle.Information, "信息")
            Exit Sub
        End If

        Try
            Dim strTel As String
            Dim code_sql As String
            Dim matchCount As Short
            Dim logid, logidM As String
            strTel = txtTelcode.Text
            ' Matching is by substring on either phone column, so typing "1234" also matches a
            ' stored number such as "0101234567"; the row count picks the branch below.
            code_sql = "select id,name from customer  where phone like ? or mobile  like ?"
            Dim da As OleDbDataAdapter = New OleDbDataAdapter
            Dim ds As DataSet = New DataSet
            Dim objcmdDispRec As OleDb.OleDbCommand = New OleDb.OleDbCommand(code_sql, connDB)
            objcmdDispRec.Parameters.AddWithValue("@phone", "%" & strTel & "%")
            objcmdDispRec.Parameters.AddWithValue("@mobile", "%" & strTel & "%")
            da.SelectCommand = objcmdDispRec
            da.Fill(ds, "cus")
            matchCount = ds.Tables("cus").Rows.Count
            Select Case matchCount
                ' No match: the call is logged and listed with the "N" marker (ctype 1), which
                ' telphoneIncus checks later, and a blank customer form opens with the number.
                Case 0
                    '新客户
                    logid = insertDbTellog(strTel, "N", 1)
                    insertItemtel(strTel, logid, "N", 1)
                    With frmCus
                        .WindowState = FormWindowState.Maximized
                        .MdiParent = Me
                        .Show()
                        .Activate()
                        .initxt()
                        .rtxtCusRemark.Text = strTel
                        .txtTellogID.Text = logid
                    End With
                    Exit Select
                ' Exactly one match: that customer's id (column 0) goes into both the log row and
                ' the list tag, and the customer is opened.
                Case 1
                    '旧客户
                    logid = insertDbTellog(strTel, ds.Tables("cus").Rows(0)(0), 1)
                    insertItemtel(strTel, logid, ds.Tables("cus").Rows(0)(0), 1)
                    With frmCus
                        .WindowState = FormWindowState.Maximized
                        .MdiParent = Me
                        .Show()
                        .Activate()
                        .seekCusbyID(ds.Tables("cus").Rows(0)(0))
                    End With
                    Exit Select
                ' Several matches: the log is written with "M" first so the chooser gets a log id.
                ' After the modal dialog closes, the list entry is tagged with the id in the first
                ' cell of the row current in its grid.
                Case Else
                    '重号
                    logidM = insertDbTellog(strTel, "M", 1)
                    strTelcode = strTel
                    strTelcodeLogID = logidM
                    frmMulCus.ShowDialog()
                    insertItemtel(strTel, logidM, frmMulCus.DataGridView1.CurrentRow.Cells(0).Value, 1)
            End Select

            ' Dialing only happens after the database and form work above; an exception there
            ' skips it. Hands-free is switched off and then on before DialNumber, which is passed
            ' the number and its length.
            AxUsbPhoneBoxCtrl1.HandFreeOff(deviceID)
            AxUsbPhoneBoxCtrl1.HandFreeOn(deviceID)
            AxUsbPhoneBoxCtrl1.DialNumber(deviceID, strTel, strTel.Length)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Hangs up by turning hands-free off on the currently selected device.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim deviceID As Long
        deviceID = AxUsbPhoneBoxCtrl1.GetCurrentSelDevice()
        AxUsbPhoneBoxCtrl1.HandFreeOff(deviceID)

    End Sub

    ''' <summary>
    ''' The keypad buttons each append one character to txtTelcode; btnX appends "*" and btnY
    ''' appends "#".
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        txtTelcode.Text = txtTelcode.Text + "1"
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        txtTelcode.Text = txtTelcode.Text + "2"
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        txtTelcode.Text = txtTelcode.Text + "3"
    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        txtTelcode.Text = txtTelcode.Text + "4"
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        txtTelcode.Text = txtTelcode.Text + "5"
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        txtTelcode.Text = txtTelcode.Text + "6"
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        txtTelcode.Text = txtTelcode.Text + "7"
    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        txtTelcode.Text = txtTelcode.Text + "8"
    End Sub

    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        txtTelcode.Text = txtTelcode.Text + "9"
    End Sub

    Private Sub btnX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnX.Click
        txtTelcode.Text = txtTelcode.Text + "*"
    End Sub

    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click
        txtTelcode.Text = txtTelcode.Text + "0"
    End Sub

    Private Sub btnY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnY.Click
        txtTelcode.Text = txtTelcode.Text + "#"
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' The length guard keeps Substring from getting a negative length when the box is already
        ' empty.
        If txtTelcode.Text.Length > 0 Then
            txtTelcode.Text = txtTelcode.Text.Substring(0, txtTelcode.Text.Length - 1)
        End If
    End Sub
    ''' <summary>
    ''' Inserts a tellog row holding the number, the customer id or marker, the call type and the
    ''' current operator, then returns the new row's id. It has no As clause, so it returns Object,
    ''' and callers store the result in String variables.
    ''' </summary>
    Public Function insertDbTellog(ByVal strTel As String, ByVal strCusID As String, ByVal cctype As Short)
        ' Stays 0 when the insert or the lookup fails; the Catch shows a fixed message, so callers
        ' then receive 0 as the log id.
        Dim logid As Long = 0
        Try

            Dim insertSql As String = "insert into tellog(telcode,cusid,ctype,userID) values(?,?,?,?)"
            Dim insertCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(insertSql, connDB)
            insertCmd.Parameters.AddWithValue("@telcode", strTel)
            insertCmd.Parameters.AddWithValue("@cusid", strCusID)
            insertCmd.Parameters.AddWithValue("@ctype", cctype)
            ' Concatenating with "" turns a Nothing operator value into an empty string before it
            ' is bound.
            insertCmd.Parameters.AddWithValue("@userID", gCzy & "")
            insertCmd.ExecuteNonQuery()

            Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
            cmd.Connection = connDB
            ' The highest id in the table is taken as the id of the row just inserted.
            cmd.CommandText = "SELECT max(id) from tellog"
            Dim reader As OleDbDataReader
            reader = cmd.ExecuteReader()
            If reader.Read Then
                logid = reader(0)
            End If
            reader.Close()
        Catch ex As Exception
            MessageBox.Show("电话清单出错")
        End Try

        Return logid

    End Function
    ''' <summary>
    ''' Builds one call-list entry: the text is the number, the Tag is "logid+cusid" (the format
    ''' telphoneIncus splits), the subitem is the time as MM/dd HH:mm, and Index selects the icon.
    ''' </summary>
    Public Sub insertItemtel(ByVal strTel As String, ByVal strTellogid As String, ByVal strCusid As String, ByVal Index As Short)
        Dim telItem As ListViewItem = New ListViewItem
        telItem.Text = strTel
        telItem.Tag = strTellogid + "+" + strCusid
        telItem.SubItems.Add(Format(Now(), "MM/dd HH:mm"))
        telItem.ImageIndex = Index
        ' Inserting at position 0 keeps the newest call at the top of the list.
        lsvAllTel.Items.Insert(0, telItem)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole customer tree: root, then groups from cgroup by descending id, then each
    ''' group's customers by ascending id. Node Tags are "root", "group" or the trimmed customer id,
    ''' and every handler below branches on them.
    ''' </summary>
    Public Sub createCusTree()
        Try
            TreeViewCus.Nodes.Clear()
            ' nodTree is a form-level node that is reused across rebuilds and by
            ' ToolStripMenuItemCusTreeAdd, so its old children must be cleared as well as the
            ' view's nodes.
            nodTree.Nodes.Clear()
            TreeViewCus.ImageList = ImageList1

            nodTree.Tag = "root"
            nodTree.Text = gGsmc + "客户"
            nodTree.ImageIndex = 0
            nodTree.SelectedImageIndex = 0
            Me.TreeViewCus.Nodes.Add(nodTree)
            Dim groupCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
            groupCmd.Connection = connDB
            groupCmd.CommandText = "SELECT cname from cgroup order by id desc"
            Dim groupReader As OleDbDataReader
            groupReader = groupCmd.ExecuteReader
            While groupReader.Read
                Dim nodTreeGroup As TreeNode = New TreeNode
                nodTreeGroup.Tag = "group"
                nodTreeGroup.Text = Trim(groupReader(0))
                nodTreeGroup.ImageIndex = 8
                nodTreeGroup.SelectedImageIndex = 1
                nodTree.Nodes.Add(nodTreeGroup)
                Dim g_sql As String = "select id ,name  from customer where cgroup=? order by id asc"
                Dim cusCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(g_sql, connDB)
                ' Customers are tied to a group by its name in customer.cgroup, not by its id;
                ' that is why renaming or deleting a group also rewrites customer rows.
                cusCmd.Parameters.AddWithValue("@cgroup", groupReader(0))
                Dim cusReader As OleDbDataReader = cusCmd.ExecuteReader
                While cusReader.Read
                    Dim nodTreeItem As TreeNode = New TreeNode
                    nodTreeItem.Tag = Trim(cusReader(0))
                    nodTreeItem.Text = Trim(cusReader(1))
                    nodTreeItem.ImageIndex = 0
                    nodTreeItem.SelectedImageIndex = 2
                    nodTreeGroup.Nodes.Add(nodTreeItem)
                End While
                cusReader.Close()
            End While

            ' Only the root is expanded, so groups show collapsed after each rebuild.
            If TreeViewCus.Nodes.Count > 0 Then
                TreeViewCus.Nodes(0).Expand()
            End If

            ’展开根结点
            groupReader.Close()

        Catch ex As Exception
            MessageBox.Show("树形客户出错")
        End Try

    End Sub

    ''' <summary>
    ''' Toolbar and menu handlers like this one show a default form instance maximized as an MDI
    ''' child of this window and bring it to the front.
    ''' </summary>
    Private Sub TelToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TelToolStripButton.Click
        With frmTelList
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub

    Private Sub MailToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MailToolStripButton.Click
        With frmEmailSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With

    End Sub

    Private Sub DataGridViewToday_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewToday.DoubleClick
        Try
            ' The shared flag is set before the modal frmMyVisit opens: 1 for the today grid here
            ' and 0 for the near grid below. Any exception, such as no current cell, is swallowed.
            Dim rowIndex As Short = DataGridViewToday.CurrentCell.RowIndex
            flag = 1
            frmMyVisit.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridViewNear_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewNear.DoubleClick
        Try
            Dim rowIndex As Short = DataGridViewNear.CurrentCell.RowIndex
            flag = 0
            frmMyVisit.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Saves a finished label edit. e.Label is Nothing when the edit is cancelled and empty when
    ''' nothing was typed; both cases are ignored. During this event e.Node.Text still holds the old
    ''' text.
    ''' </summary>
    Private Sub TreeViewCus_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeViewCus.AfterLabelEdit
        If Not e.Label Is Nothing Then
            If e.Label.Length > 0 Then
                ' A node still carrying the placeholder from ToolStripMenuItemCusTreeAdd, or named
                ' "未分类", is saved as a new cgroup row; any other name is treated as a rename of
                ' the existing row.
                If e.Node.Text = "请输入分组名称" Or e.Node.Text = "未分类" Then
                    Dim strSql As String = "insert into cgroup(cname) values(?)"
                    Try
                        Dim objNewCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(strSql, connDB)
                        objNewCmd.Parameters.AddWithValue("@cname", e.Label)
                        objNewCmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    Dim usql As String = "update cgroup  set cname=?  where cname=?"
                    Try
                        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(usql, connDB)
                        objCmd.Parameters.AddWithValue("@newname", e.Label)
                        objCmd.Parameters.AddWithValue("@oldname", e.Node.Text)
                        objCmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                ' GetNodeCount(False) counts direct children only, so customers are moved to the
                ' new name only when the group node has customer nodes under it.
                If e.Node.GetNodeCount(False) <> 0 Then
                    Dim csql = "update customer set cgroup =? where cgroup=?"
                    Try
                        Dim ItemCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(csql, connDB)
                        ItemCommand.Parameters.AddWithValue("@newgroup", e.Label)
                        ItemCommand.Parameters.AddWithValue("@oldgroup", e.Node.Text)
                        ItemCommand.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If


            End If
        End If



    End Sub

    Private Sub TreeViewCus_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeViewCus.NodeMouseClick

        ' Root and group nodes are ignored, so a click opens the customer form only on a customer
        ' node, whose Tag is its id.
        If e.Node.Tag.ToString <> "root" And e.Node.Tag.ToString <> "group" Then
            With frmCus
                .WindowState = FormWindowState.Maximized
                .MdiParent = Me
                .Show()
                .Activate()
                .seekCusbyID(e.Node.Tag)
            End With

        End If

    End Sub

    ''' <summary>
    ''' Chooses the tree's context menu from the selected node's Tag: the root gets the group menu
    ''' with edit and delete disabled, a group gets it with both enabled, and a customer gets the
    ''' customer menu.
    ''' </summary>
    Private Sub TreeViewCus_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewCus.AfterSelect
        If e.Node.Tag = "root" Then
            TreeViewCus.ContextMenuStrip = Me.cmsCusGroupTree
            ToolStripMenuItemCusTreeEdit.Enabled = False
            ToolStripMenuItemCusTreeDel.Enabled = False
        ElseIf e.Node.Tag = "group" Then
            TreeViewCus.ContextMenuStrip = Me.cmsCusGroupTree
            ToolStripMenuItemCusTreeEdit.Enabled = True
            ToolStripMenuItemCusTreeDel.Enabled = True
        Else
            TreeViewCus.ContextMenuStrip = Me.cmsCusIDTree

            ' The move submenu is cleared and refilled from cgroup on every customer selection, so
            ' it lists the current groups without duplicates. Each item's Name is the group id and
            ' its Text is the group name.
            Me.ToolStripMenuItemCusIDMove.DropDownItems.Clear()
            Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
            cmd.Connection = connDB
            cmd.CommandText = "SELECT id,cname from cgroup order by id desc"
            Dim groupReader As OleDbDataReader
            groupReader = cmd.ExecuteReader
            While groupReader.Read
                Dim ItemMove As New ToolStripMenuItem
                ItemMove.Name = groupReader(0)
                ItemMove.Text = groupReader(1)
                Me.ToolStripMenuItemCusIDMove.DropDownItems.Add(ItemMove)
                AddHandler ItemMove.Click, AddressOf ToolStripMenuItemCusID_OnClick
            End While
            groupReader.Close()
            With frmCus
                .WindowState = FormWindowState.Maximized
                .MdiParent = Me
                .Show()
                .Activate()
                .seekCusbyID(e.Node.Tag)
            End With

        End If

    End Sub
    ''' <summary>
    ''' Moves the selected customer to the clicked group, matched by name. Only nodes with a parent
    ''' are handled, moving to the group the customer is already in is skipped, and the tree is
    ''' rebuilt afterwards so the node shows under its new group.
    ''' </summary>
    Private Sub ToolStripMenuItemCusID_OnClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If TreeViewCus.SelectedNode.Parent Is Nothing = False Then
            If TreeViewCus.SelectedNode.Parent.Text <> CType(sender, ToolStripMenuItem).Text Then
                Try
                    Dim csql = "update customer set cgroup =? where id=?"
                    Dim ItemMoveCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(csql, connDB)
                    ItemMoveCmd.Parameters.AddWithValue("@cgroup", CType(sender, ToolStripMenuItem).Text)
                    ItemMoveCmd.Parameters.AddWithValue("@id", CType(TreeViewCus.SelectedNode.Tag, String))
                    ItemMoveCmd.ExecuteNonQuery()
                    createCusTree()

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If


    End Sub

    Private Sub ToolStripMenuItemCusTreeEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCusTreeEdit.Click
        ' Starts an in-place label edit on the selected group; the result is saved by
        ' TreeViewCus_AfterLabelEdit.
        TreeViewCus.SelectedNode.BeginEdit()

    End Sub

    ''' <summary>
    ''' Adds a group node under the root with placeholder text and opens it for editing. The
    ''' placeholder is what AfterLabelEdit checks to insert a new row instead of renaming one.
    ''' </summary>
    Private Sub ToolStripMenuItemCusTreeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCusTreeAdd.Click
        Dim nodTreeCusGroup As TreeNode = New TreeNode
        nodTreeCusGroup.Tag = "group"
        nodTreeCusGroup.Text = "请输入分组名称"
        nodTreeCusGroup.ImageIndex = 1
        nodTreeCusGroup.SelectedImageIndex = 1
        nodTree.Nodes.Add(nodTreeCusGroup)
        nodTreeCusGroup.BeginEdit()
    End Sub

    Private Sub ToolStripMenuItemCusTreeDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCusTreeDel.Click
        ' The "未分类" group row is never deleted, since it receives the customers of deleted groups.
        If TreeViewCus.SelectedNode.Text <> "未分类" Then
            Try
                Dim csql = "delete from cgroup where cname=?"
                Dim GroupDelCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(csql, connDB)
                GroupDelCmd.Parameters.AddWithValue("@cname", TreeViewCus.SelectedNode.Text)
                GroupDelCmd.ExecuteNonQuery()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        ' A group with customer nodes has them reassigned to "未分类" and the tree rebuilt; a group
        ' without children is simply removed from the view.
        If TreeViewCus.SelectedNode.GetNodeCount(False) > 0 Then
            Try
                Dim csql = "update customer set cgroup ='未分类' where cgroup=?"
                Dim ItemCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(csql, connDB)
                ItemCommand.Parameters.AddWithValue("@cgroup", TreeViewCus.SelectedNode.Text)
                ItemCommand.ExecuteNonQuery()
                createCusTree()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Else
            TreeViewCus.SelectedNode.Remove()
        End If

    End Sub

    ' 菜单：相关的菜单项的事件处理

    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub 修改密码ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改密码ToolStripMenuItem.Click
        frmPassWord.ShowDialog()
    End Sub
    Private Sub 系统日志ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统日志ToolStripMenuItem.Click
        ' A new log form is created on each open and shown modally with this window as owner.
        Dim log As frmlog = New frmlog()
        log.ShowDialog(Me)
    End Sub

    Private Sub 系统设置ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统设置ToolStripMenuItem.Click

        frmSetup.ShowDialog()
    End Sub

    Private Sub 设备ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设备ToolStripMenuItem.Click
        frmDevice.ShowDialog()
    End Sub

    Private Sub 数据备份恢复ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据备份恢复ToolStripMenuItem.Click
        SaveFileDialog1.Title = "电话宝数据将以Access保存为"
        SaveFileDialog1.Filter = "Access files (*.mdb)|*.mdb|All files (*.*)|*.*"
        SaveFileDialog1.FilterIndex = 1
        ' The default name is the current date as yyyyMMdd followed by _TalmeZa.mdb. An existing
        ' file with the chosen name is overwritten.
        SaveFileDialog1.FileName = Format(Now(), "yyyyMMdd") + "_TalmeZa.mdb"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Copies the database file from the DataBase folder under the startup path to the
            ' chosen file.
            File.Copy(Application.StartupPath + "\DataBase\talmeZa.mdb", SaveFileDialog1.FileName, True)
        End If

    End Sub

    ''' <summary>
    ''' The report menu items open their search forms as maximized MDI children, like the toolbar
    ''' buttons above.
    ''' </summary>
    Private Sub 客户报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客户报表ToolStripMenuItem.Click
        With frmCusSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub

    Private Sub 造访报录ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 造访报录ToolStripMenuItem.Click
        With frmBFSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub

    Private Sub 预约报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 预约报表ToolStripMenuItem.Click
        With frmYYSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub


    Private Sub 产品报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 产品报表ToolStripMenuItem.Click
        With frmProSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub

    Private Sub 销售报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 销售报表ToolStripMenuItem.Click
        With frmSaleSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With

    End Sub

    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        AboutUs.ShowDialog()
    End Sub

    ''' <summary>
    ''' The find button and the help-document menu item share this handler, which opens the
    ''' product's help page in the default browser.
    ''' </summary>
    Private Sub FindToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripButton.Click, 帮助文档ToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/products/TalmeZa/")
    End Sub

    Private Sub 注册ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 注册ToolStripMenuItem.Click
        ' A new registration form is created and shown modally on each click.
        Dim aReg As New frmReg
        aReg.ShowDialog()
    End Sub
End Class
