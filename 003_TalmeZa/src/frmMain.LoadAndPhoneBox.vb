' Drives the main MDI window: on load it calls createCusTree, then fills a list of recent phone
' calls, grids of today's and near-term visits and a panel of birthday links, and finally picks
' which ButtonItem starts checked. Toolbar and link handlers open default form instances as
' maximized MDI children. A USB phone-box control raises events that update the device status
' label and blink the caller number; on an incoming call it pops a scrolling window listing
' customers whose phone or mobile contains the number. Every query runs on the shared connection
' connDB, which must already be open, and closing the form closes that connection and ends the
' application.
Imports System.Data.OleDb


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Close goes through frmMain_FormClosing, so the user still has to confirm before anything
    ''' shuts down.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' frmCus is the default form instance, so repeated clicks reuse one window, and Activate
    ''' brings it to the front if it is already open.
    ''' </summary>
    Private Sub CusToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CusToolStripButton.Click
        With frmCus
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub
    ''' <summary>
    ''' Runs only when FormClosing was not cancelled; the shared connection is closed here, and
    ''' Application.Exit closes the remaining forms as well.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        CloseConn()
        Me.Dispose()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Any call to Close lands here first: answering No sets e.Cancel, so the form stays open and
    ''' FormClosed never runs, while Yes writes a log entry before closing goes on.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Dim vbmsg As Integer
        vbmsg = MsgBox("您确定要退出系统吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问")
        If vbmsg = vbYes Then
            CreateLog("退出系统")
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The call list and the two visit grids each catch their own errors, so one failed query does
    ''' not stop the others from loading; the three flags gathered along the way decide at the end
    ''' which navigation item starts checked.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim hasTodayVisits As Boolean = False
        Dim hasNearVisits As Boolean = False
        Dim hasbirthday As Boolean = False

        ToolStripStatusLabel5.Text = "操作:[" & gCzy & "] " & uname
        ' The device counts as unplugged until the phone control raises UsbPlug with status 1.
        m_bDeviceRun = False
        ToolStripStatusLabel3.Text = "设备状态：已拔出"

        ' load cus tree 
        createCusTree()


        ' create list column
        lsvAllTel.FullRowSelect = True
        lsvAllTel.View = View.Details
        lsvAllTel.SmallImageList = ImageList2
        lsvAllTel.Columns.Add("电话", 94, HorizontalAlignment.Left)
        lsvAllTel.Columns.Add("时间", 78, HorizontalAlignment.Left)

        ' load alltel to listview
        Dim oDr As OleDbDataReader = Nothing
        Try
            Dim oCmd As New OleDbCommand()
            Dim oLvi As ListViewItem

            oCmd.Connection = connDB
            ' Admin sees calls from every user, others only rows whose userID equals gCzy.
            ' DateDiff('d',sdate,Now())<3 keeps calls from today and the two days before: a call
            ' two days ago gives 2 and is listed, one three days ago gives 3 and is dropped.
            If gCzy = "Admin" Then
                oCmd.CommandText = "SELECT id,telcode,cusid,sdate,ctype from tellog where DateDiff('d',sdate,Now())<3 order by sdate desc"
            Else
                oCmd.CommandText = "SELECT id,telcode,cusid,sdate,ctype from tellog where DateDiff('d',sdate,Now())<3 and userID=? order by sdate desc"
                ' OleDb parameters are positional, so this one value fills the single ?, and a
                ' Nothing in gCzy is sent as an empty string.
                oCmd.Parameters.AddWithValue("?", If(gCzy, String.Empty))
            End If
            oDr = oCmd.ExecuteReader()

            While oDr.Read()
                oLvi = New ListViewItem()
                oLvi.Text = oDr.Item(1)
                ' The log id and the customer id are packed as "id+cusid", so ids 12 and 7 give
                ' "12+7"; mnuDelTel_Click splits this on "+" for the delete, and
                ' lsvAllTel_ItemActivate passes the whole string on.
                oLvi.Tag = oDr.Item(0) & "+" & oDr.Item(2)
                oLvi.SubItems.Add(Format(oDr.Item(3), "MM/dd HH:mm"))
                ' The ctype value from the log picks the row's icon in ImageList2, so it has to be
                ' a valid index in that list.
                oLvi.ImageIndex = oDr.Item(4)
                lsvAllTel.Items.Add(oLvi)
            End While
            oDr.Close()
        Catch ex As Exception
            ' The reader is closed on failure too, so it does not stay open on the shared
            ' connection while the later queries run.
            If oDr IsNot Nothing Then oDr.Close()
            MessageBox.Show("电话清单出错")
        End Try


        ' load today visit to DataGridView
        Try
            Dim oCmd As OleDbCommand
            Dim oDa As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim sql As String

            ' Columns are cleared before binding, so the grid builds them again from the new
            ' table.
            DataGridViewToday.Columns.Clear()

            ' cdate=date() matches only visits dated today, state=0 limits the rows to that state,
            ' and rows come in the order they were added.
            sql = "select id,title,iif(ctype=0,'预约',iif(ctype=1,'拜访'))  as type" & _
                  " from visit" & _
                  " where cdate=date() and state=0 order by addtime asc"
            oCmd = New OleDbCommand(sql, connDB)
            oDa.SelectCommand = oCmd
            oDa.Fill(ds, "Today")
           
            If ds.Tables("Today").Rows.Count > 0 Then
                hasTodayVisits = True
            End If
            With DataGridViewToday
                .DataSource = ds.Tables("Today")
                ' The id column is kept in the bound table but hidden, and the headers are blanked
                ' so only the values show.
                .Columns("id").Visible = False
                .Columns("title").HeaderText = ""
                .Columns("type").HeaderText = ""
            End With

        Catch
            MsgBox("绑定Today记录出错")
        End Try

        ' load next 3 day visit to DataGridView
        Try
            Dim oCmd As OleDbCommand
            Dim oDa As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim sql As String

            DataGridViewNear.Columns.Clear()

            ' Format(cdate,'MM/DD') returns the visit date as text, shown in the ydate column.
            ' DateDiff('d',Now(),cdate) counts the days from today to the visit: today and the two
            ' days after it are listed, not past visits nor later ones.
            sql = "select id,title,iif(ctype=0,'预约',iif(ctype=1,'拜访'))  as type,Format(cdate,'MM/DD') as ydate " & _
                  " from visit" & _
                  " where DateDiff('d',Now(),cdate) between 0 and 2 and state=0 order by addtime asc"
            oCmd = New OleDbCommand(sql, connDB)
            oDa.SelectCommand = oCmd
            oDa.Fill(ds, "Near")
            If ds.Tables("Near").Rows.Count > 0 Then
                hasNearVisits = True
            End If
            With DataGridViewNear
                .DataSource = ds.Tables("Near")
                .Columns("id").Visible = False
                .Columns("title").HeaderText = ""
                .Columns("type").HeaderText = ""
                .Columns("ydate").HeaderText = ""
            End With
        Catch
            MsgBox("绑定Near记录出错")
        End Try

        ' load birthday cus
        Dim x As Short = 10
        Dim y As Short = 0
        Dim oCmd1 As New OleDbCommand()
        Dim oDr1 As OleDbDataReader

        oCmd1.Connection = connDB
        ' Matches customers whose birthday day and month equal today's, whatever the year, and
        ' only those flagged isbirthday; the caption prefix is added in SQL, so column 1 is ready
        ' to display.
        oCmd1.CommandText = "select id,'今日过生日客户:'+name as cname from customer where DatePart('d',birthday)=DatePart('d',date()) and DatePart('M',birthday)=DatePart('M',date()) and isbirthday =true order by id asc"
        oDr1 = oCmd1.ExecuteReader
        ' lblBirthday shows only when no customer matches and is hidden as soon as there is at
        ' least one link.
        If oDr1.HasRows Then
            lblBirthday.Visible = False
            hasbirthday = True

            While oDr1.Read()
                Dim oLnk As New LinkLabel
                oLnk.AutoSize = True
                oLnk.Text = oDr1.Item(1)
                oLnk.Left = x
                oLnk.Height = 13
                oLnk.Top = (y * oLnk.Height) + 5
                ' The customer id is kept in the control's Name, and LinkLabelBirthday_OnClick
                ' reads it back to open that customer.
                oLnk.Name = oDr1.Item(0).ToString()
                oLnk.ActiveLinkColor = Color.Red
                oLnk.VisitedLinkColor = Color.Purple
                AddHandler oLnk.Click, AddressOf LinkLabelBirthday_OnClick
                PanelBirthday.Controls.Add(oLnk)
                y = y + 2
            End While
        Else
            lblBirthday.Visible = True
        End If
        oDr1.Close()

        ' set current title cluster
        If hasTodayVisits Then
            ButtonItem2.Checked = True
        ElseIf hasbirthday Then
            ButtonItem4.Checked = True
        ElseIf hasNearVisits Then
            ButtonItem3.Checked = True
        Else
            ButtonItem1.Checked = True
        End If

        ' only admin can operate setting
        If gCzy = "Admin" Then
            系统设置ToolStripMenuItem.Enabled = True
        Else
            系统设置ToolStripMenuItem.Enabled = False
        End If

        ' Starts the status-bar clock that tmrTasks_Tick keeps updating.
        tmrTasks.Start()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' 点击固定日期客户，进入客户窗体
    ''' </summary>
    Private Sub LinkLabelBirthday_OnClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Name holds the customer id that frmMain_Load stored when it created the link.
        Dim cusID As String = DirectCast(sender, LinkLabel).Name
        With frmCus
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
            .seekCusbyID(cusID)
        End With
    End Sub
    
    Private Sub NavToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NavToolStripButton.Click
        ' Each click flips the docked navigation panel between shown and hidden.
        If DockSite1.Visible = False Then
            DockSite1.Visible = True
        Else
            DockSite1.Visible = False
        End If

    End Sub

    Private Sub SalesToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SalesToolStripButton.Click
        With frmSaleSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub


    Private Sub ProToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProToolStripButton.Click
        With frmProSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub


    Private Sub VistToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VistToolStripButton.Click
        With frmBFSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub

    Private Sub BookToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BookToolStripButton.Click
        With frmYYSeek
            .WindowState = FormWindowState.Maximized
            .MdiParent = Me
            .Show()
            .Activate()
        End With
    End Sub

    ''' <summary>
    ''' Follows the same path as the menu and tray exits, so FormClosing asks for confirmation here
    ''' too.
    ''' </summary>
    Private Sub ExitToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripButton.Click
        Me.Close()
    End Sub

   
    Private Sub tmrTasks_Tick(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles tmrTasks.Tick
        ' Rebuilt from Now on every tick, showing the date with weekday followed by the time.
        ToolStripStatusLabel1.Text = Format(Now(), "yyyy年MM月dd日,dddd") & "  " & Format(Now(), "HH:mm:ss")
    End Sub

    Private Sub mnuShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuShow.Click
        ' Restores the window from the tray: ShowInTaskbar and Show undo the hiding, and the
        ' window always comes back maximized, whatever size it had before.
        ShowInTaskbar = True
        Show()
        WindowState = FormWindowState.Maximized
        Activate()
    End Sub


    Private Sub ntiTray_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ntiTray.MouseDoubleClick
        ' The same restore as mnuShow_Click, run when the tray icon is double-clicked.
        ShowInTaskbar = True
        Show()
        WindowState = FormWindowState.Maximized
        Activate()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub AxUsbPhoneBoxCtrl1_OnComingCall(ByVal sender As Object, ByVal e As AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEvent) Handles AxUsbPhoneBoxCtrl1.OnComingCall
        ' 来电电话
        Try
            Dim tel As String
            tel = e.callNumber
            lblTelephone.Text = tel

            ' A new popup is created for each call, and its maximum height and width are copied
            ' from the default frmScrollWin instance before ScrollShow displays it.
            Dim frmScroll As New frmScrollWin()
            frmScroll.heightMax = My.Forms.frmScrollWin.Height
            frmScroll.widthMax = My.Forms.frmScrollWin.Width
            frmScroll.lblTelephone.Text = tel
            frmScroll.ScrollShow()

            Dim strsql As String = "select id,name from customer " & _
                                  " where phone like ? or " & _
                                  " mobile  like ?"
            Dim oDa As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim oCmd As New OleDbCommand(strsql, connDB)

            ' The number is wrapped in % on both sides, so any phone or mobile containing it
            ' matches. For example, 8888 matches 02088881234. An empty (withheld) caller number
            ' is passed as Null, which matches no customer.
            oCmd.Parameters.AddWithValue("?", IIf(tel = "", DBNull.Value, "%" & lblTelephone.Text & "%"))
            oCmd.Parameters.AddWithValue("?", IIf(tel = "", DBNull.Value, "%" & lblTelephone.Text & "%"))
            oDa.SelectCommand = oCmd
            oDa.Fill(ds, "cus")
            Dim custcount As Short = ds.Tables("cus").Rows.Count
            ' The count is capped at 4 only to choose a layout. ListCustomers still receives every
            ' matching row.
            If custcount > 4 Then
                custcount = 4
            End If

            ' Each match count uses its own ListView and ImageList pair on the popup: no match or
            ' one match use ListView1, two use ListView2, three use ListView3, and four or more
            ' use ListView4. For example, 6 matches are capped to 4 and go to ListView4, and only
            ' the chosen list is made visible.
            Select Case custcount
                Case 0, 1
                    frmScroll.ListCustomers(ds.Tables("cus"), tel, frmScroll.ListView1, frmScroll.ImageList1)
                    frmScroll.ListView1.Visible = True

                Case 2
                    frmScroll.ListCustomers(ds.Tables("cus"), tel, frmScroll.ListView2, frmScroll.ImageList2)
                    frmScroll.ListView2.Visible = True

                Case 3
                    frmScroll.ListCustomers(ds.Tables("cus"), tel, frmScroll.ListView3, frmScroll.ImageList3)
                    frmScroll.ListView3.Visible = True

                Case Else
                    frmScroll.ListCustomers(ds.Tables("cus"), tel, frmScroll.ListView4, frmScroll.ImageList4)
                    frmScroll.ListView4.Visible = True
            End Select


        Catch ex As Exception
            ' The full exception text is shown for any failure, and by this point the popup may
            ' already be on screen, because ScrollShow runs before the query.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub AxUsbPhoneBoxCtrl1_PhoneHandoff(ByVal sender As Object, ByVal e As AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEvent) Handles AxUsbPhoneBoxCtrl1.PhoneHandoff
        ' Marks the device as not running, and only a UsbPlug event with status 1 sets it back to
        ' True.
        m_bDeviceRun = False
        ToolStripStatusLabel3.Text = "设备状态：摘机"
    End Sub

    Private Sub AxUsbPhoneBoxCtrl1_UsbPhoneEvent(ByVal sender As Object, ByVal e As AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEvent) Handles AxUsbPhoneBoxCtrl1.UsbPhoneEvent
        ' Codes 5 to 10 are pickup and hang-up states and stop the blinking number, while code 11
        ' is ringing and starts tmrFont. The other listed codes only change the status text, and
        ' unlisted codes leave the label as it was.
        Select Case e.phoneEventCode
            Case 5
                tmrFont.Stop()
                ToolStripStatusLabel3.Text = "设备状态：手柄摘机"
            Case 6
                tmrFont.Stop()
                ToolStripStatusLabel3.Text = "设备状态：手柄挂机"
            Case 7
                tmrFont.Stop()
                ToolStripStatusLabel3.Text = "设备状态：免提摘机"
            Case 8
                tmrFont.Stop()
                ToolStripStatusLabel3.Text = "设备状态：免提挂机"
            Case 9
                tmrFont.Stop()
                ToolStripStatusLabel3.Text = "设备状态：并机摘机"
            Case 10
                tmrFont.Stop()
                ToolStripStatusLabel3.Text = "设备状态：并机挂机"
            Case 11
                tmrFont.Start()
                ToolStripStatusLabel3.Text = "设备状态：来电振铃"
            Case 14
                ToolStripStatusLabel3.Text = "设备状态：DLE 状态"
            Case 15
                ToolStripStatusLabel3.Text = "设备状态：拨号完成"
            Case 16
                ToolStripStatusLabel3.Text = "设备状态：通话收码"
            Case 22
                ToolStripStatusLabel3.Text = "设备状态：忙音"
            Case 24
                ToolStripStatusLabel3.Text = "设备状态：未接来电"
            Case 25
                ToolStripStatusLabel3.Text = "设备状态：已接来电"
            Case 30
                ToolStripStatusLabel3.Text = "设备状态：拨号中..."
        End Select

    End Sub

    Private Sub AxUsbPhoneBoxCtrl1_UsbPlug(ByVal sender As Object, ByVal e As AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEvent) Handles AxUsbPhoneBoxCtrl1.UsbPlug
        ' Status 0 and 1 set both m_bDeviceRun and the label, and any other value changes neither.
        If e.phoneStatus = 0 Then
            m_bDeviceRun = False
            ToolStripStatusLabel3.Text = "设备状态：已拔出,不能使用"
        ElseIf e.phoneStatus = 1 Then
            m_bDeviceRun = True
            ToolStripStatusLabel3.Text = "设备状态：已正常插入"
        End If
    End Sub

    Private Sub mnuDelTel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDelTel.Click
        ' Only the first selected item is deleted, even if more are selected.
        If lsvAllTel.SelectedItems.Count > 0 Then
            If MsgBox("确实要删除吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问") = MsgBoxResult.Yes Then
                Dim strsql As String
                Try

                    ' The log id is the part of the Tag before "+", so "12+7" gives 12. The
                    ' database row is deleted before the list item is removed, so a failed delete
                    ' leaves the item on screen.
                    strsql = "delete from tellog where id=" & lsvAllTel.SelectedItems(0).Tag.ToString.Split("+")(0)

                    Dim oCmd As New OleDbCommand(strsql, connDB)
                    oCmd.ExecuteNonQuery()
                    lsvAllTel.Items.Remove(lsvAllTel.SelectedItems(0))

                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                End Try
            End If
        End If
    End Sub


    Private Sub tmrFont_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFont.Tick
        ' Each tick swaps red and blue, and any other starting colour becomes red first. The timer
        ' runs from ringing until a pickup or hang-up code stops it, so the number keeps whichever
        ' colour was set last.
        If lblTelephone.ForeColor = Color.Red Then
            lblTelephone.ForeColor = Color.Blue
        Else
            lblTelephone.ForeColor = Color.Red
        End If

    End Sub

    Private Sub lsvAllTel_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles lsvAllTel.ItemActivate
        ' FocusedItem is the activated row: its number goes into txtTelcode and, together with the
        ' "id+cusid" Tag, to telphoneIncus.
        txtTelcode.Text = lsvAllTel.FocusedItem.Text
        telphoneIncus(lsvAllTel.FocusedItem.Text, lsvAllTel.FocusedItem.Tag)
    End Sub

    End Class
