' Shows a call popup that slides up from the bottom-right corner of the primary screen's working
' area and lists the customers matched to a phone number. ScrollShow sizes and places the window,
' then Timer1 calls ScrollUp on each tick until heightMax is reached, and then Timer2 is started
' with the StayTime interval. ListCustomers logs the call through frmMain and fills a given
' ListView, whose items carry the customer number in Tag and the call-log ID in their second
' subitem. Activating an item opens the maximized main window with frmCus as its MDI child, loaded
' for that customer.
Imports System.Windows.Forms

Public Class frmScrollWin
    ''' <summary>
    ''' Because ScrollUp grows the height from 0 in steps of 10, the final height is the first
    ''' multiple of 10 at or above this value, e.g. 205 ends at 210.
    ''' </summary>
    Public heightMax As Integer '弹出窗口的最大高度
    Public widthMax As Integer '弹出窗口的最大宽度
    ''' <summary>
    ''' Milliseconds, copied into Timer2.Interval by ScrollShow, so a change made later only takes
    ''' effect on the next ScrollShow.
    ''' </summary>
    Public StayTime As Integer = 5000 '窗口停留的时间
    Public Sub ScrollShow()
        Me.Width = Me.widthMax
        Me.Height = 0
        Me.Show()
        Me.Timer1.Enabled = True '函数结束时触发 Timer1_Tick 事件
        ' The top edge starts at the bottom of the working area, and each ScrollUp step lifts it
        ' by the same 10 pixels it adds to the height, so the bottom edge stays fixed there.
        ' Enabling Timer1 before this line still works because its ticks are dispatched from the
        ' UI message loop after this method returns.
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.widthMax, Screen.PrimaryScreen.WorkingArea.Height)
        Me.Timer2.Interval = StayTime  '停留时间
    End Sub

    Private Sub ScrollUp()
        ' E.g. with heightMax 200, 20 ticks take the height from 0 to 200 and the 21st tick
        ' switches timers.
        If Me.Height < heightMax Then
            Me.Height = Me.Height + 10
            Me.Location = New Point(Me.Location.X, Me.Location.Y - 10)
        Else
            Me.Timer1.Enabled = False
            Me.Timer2.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ScrollUp()
    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Timer2 only disables itself here; in this class the window closes only when PictureBox1
        ' is clicked.
        Timer2.Enabled = False '关闭计时器
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub frmScrollWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ListView1.Visible = False
        Me.ListView2.Visible = False
        Me.ListView3.Visible = False
        Me.ListView4.Visible = False
    End Sub
 

    ''' <summary>
    ''' Column 0 of cusTable is read as the customer number and column 1 as the display name. Each
    ''' case logs one call record with frmMain.insertDbTellog and mirrors it with
    ''' frmMain.insertItemtel, passing "N", the single customer number, or "M" as the customer
    ''' argument for zero, one or several rows.
    ''' </summary>
    Public Sub ListCustomers(ByVal cusTable As DataTable, ByVal strTel As String, ByVal lv As System.Windows.Forms.ListView, ByVal ig As System.Windows.Forms.ImageList)
        '读数据库
        Dim r As Int16 = 0  '读数据库的下标
        lv.LargeImageList = ig  '设置图标索引列表
        lv.View = View.LargeIcon
        Select Case cusTable.Rows.Count
            Case 0 '如果是没有该客户 数据库增加电话号码 将客户添加在listview 控件中
                Dim tellogID As Object
                tellogID = frmMain.insertDbTellog(strTel, "N", 0) '插入数据库
                Dim item As New ListViewItem
                item.Text = "新客户"
                ' ListView1_ItemActivate checks for this "0" to open a blank customer form instead
                ' of looking a customer up.
                item.Tag = "0" '设置为0 (未建立客户资料记录)
                item.SubItems.Add(tellogID)
                item.ImageIndex = 0
                lv.Items.Add(item)
                '写入xml文件
                frmMain.insertItemtel(strTel, tellogID, "N", 0)

            Case 1 '如果是只有一个客户 将客户添加在listview 控件中
                Dim tellogID2 As Object
                tellogID2 = frmMain.insertDbTellog(strTel, cusTable.Rows(0).Item(0), 0) '插入数据库
                Dim item2 As New ListViewItem
                item2.Text = cusTable.Rows(0).Item(1)
                item2.Tag = cusTable.Rows(0).Item(0) '记录客户编号
                item2.SubItems.Add(tellogID2) '增加对应到tellog表的id
                item2.ImageIndex = 0
                lv.Items.Add(item2)
                '写入xml文件
                frmMain.insertItemtel(strTel, tellogID2, cusTable.Rows(0).Item(0), 0)
            ' E.g. three matching rows give one log record and three items, all carrying the same
            ' log ID in their second subitem.
            Case Else  '如果数据库有多个客户 
                Dim tellogIDM As Object
                tellogIDM = frmMain.insertDbTellog(strTel, "M", 0) '插入数据库
                frmMain.insertItemtel(strTel, tellogIDM, "M", 0)  '写入xml文件
                For r = 0 To cusTable.Rows.Count - 1
                    Dim item3 As New ListViewItem
                    item3.Text = cusTable.Rows(r).Item(1)
                    item3.Tag = cusTable.Rows(r).Item(0) '记录客户编号
                    item3.SubItems.Add(tellogIDM)
                    item3.ImageIndex = 0
                    lv.Items.Add(item3)
                Next
        End Select
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.ItemActivate
        With frmMain
            .ShowInTaskbar = True
            .Show()
            .WindowState = FormWindowState.Maximized  '显示主窗体
            .Activate()
        End With
        With frmCus
            .WindowState = FormWindowState.Maximized
            .MdiParent = frmMain
            .Show()
            .Activate()
            ' For a new caller the form is cleared and prefilled with the shown phone number and
            ' the call-log ID from the item's second subitem.
            If ListView1.FocusedItem.Tag = "0" Then
                .initxt()
                .rtxtCusRemark.Text = lblTelephone.Text
                .txtTellogID.Text = ListView1.FocusedItem.SubItems(1).Text
            Else
                .seekCusbyID(ListView1.FocusedItem.Tag)
            End If
        End With
       
    End Sub

    ''' <summary>
    ''' Unlike ListView1, this handler and those for ListView3 and ListView4 look the customer up by
    ''' Tag with no branch for a "0" tag.
    ''' </summary>
    Private Sub ListView2_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.ItemActivate
        With frmMain
            .ShowInTaskbar = True
            .Show()
            .WindowState = FormWindowState.Maximized  '显示主窗体
            .Activate()
        End With
        With frmCus
            .WindowState = FormWindowState.Maximized
            .MdiParent = frmMain
            .Show()
            .Activate()
            .seekCusbyID(ListView2.FocusedItem.Tag)
        End With


    End Sub

    Private Sub ListView3_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView3.ItemActivate
        With frmMain
            .ShowInTaskbar = True
            .Show()
            .WindowState = FormWindowState.Maximized  '显示主窗体
            .Activate()
        End With
        With frmCus
            .WindowState = FormWindowState.Maximized
            .MdiParent = frmMain
            .Show()
            .Activate()
            .seekCusbyID(ListView3.FocusedItem.Tag)
        End With
    End Sub

    Private Sub ListView4_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView4.ItemActivate
        With frmMain
            .ShowInTaskbar = True
            .Show()
            .WindowState = FormWindowState.Maximized  '显示主窗体
            .Activate()
        End With
        With frmCus
            .WindowState = FormWindowState.Maximized
            .MdiParent = frmMain
            .Show()
            .Activate()
            .seekCusbyID(ListView4.FocusedItem.Tag)
        End With
    End Sub

    
End Class
