Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.NavToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CusToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.VistToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.BookToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ProToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SalesToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TelToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.MailToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.FindToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTelephone = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DockSite9 = New DevComponents.DotNetBar.DockSite
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer2 = New DevComponents.DotNetBar.PanelDockContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lsvAllTel = New System.Windows.Forms.ListView
        Me.cmsAllTel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDelTel = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.AxUsbPhoneBoxCtrl1 = New AxUSBPHONEBOXCTRLLib.AxUsbPhoneBoxCtrl
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnY = New DevComponents.DotNetBar.ButtonX
        Me.btn0 = New DevComponents.DotNetBar.ButtonX
        Me.btnX = New DevComponents.DotNetBar.ButtonX
        Me.btn9 = New DevComponents.DotNetBar.ButtonX
        Me.btn8 = New DevComponents.DotNetBar.ButtonX
        Me.btn7 = New DevComponents.DotNetBar.ButtonX
        Me.btn6 = New DevComponents.DotNetBar.ButtonX
        Me.btn5 = New DevComponents.DotNetBar.ButtonX
        Me.btn4 = New DevComponents.DotNetBar.ButtonX
        Me.btn3 = New DevComponents.DotNetBar.ButtonX
        Me.btn2 = New DevComponents.DotNetBar.ButtonX
        Me.btn1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.btnDel = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.txtTelcode = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Bar3 = New DevComponents.DotNetBar.Bar
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.DockContainerItem4 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem7 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer1 = New DevComponents.DotNetBar.PanelDockContainer
        Me.NavigationPane1 = New DevComponents.DotNetBar.NavigationPane
        Me.NavigationPanePanel2 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.DataGridViewToday = New System.Windows.Forms.DataGridView
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel4 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.PanelBirthday = New System.Windows.Forms.Panel
        Me.lblBirthday = New System.Windows.Forms.Label
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel3 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.DataGridViewNear = New System.Windows.Forms.DataGridView
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.TreeViewCus = New System.Windows.Forms.TreeView
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.DockContainerItem3 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem6 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem2 = New DevComponents.DotNetBar.DockContainerItem
        Me.系统管理SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改密码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.系统设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统日志ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.数据备份恢复ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.设备管理PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.设备ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.功能报表OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.客户报表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.造访报录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.预约报表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.产品报表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.销售报表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助中心HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助文档ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrTasks = New System.Windows.Forms.Timer(Me.components)
        Me.ntiTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuShow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrFont = New System.Windows.Forms.Timer(Me.components)
        Me.cmsCusGroupTree = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemCusTreeAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCusTreeEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCusTreeDel = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsCusIDTree = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemCusIDMove = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.DockSite2.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar2.SuspendLayout()
        Me.PanelDockContainer2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.cmsAllTel.SuspendLayout()
        Me.ExpandablePanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxUsbPhoneBoxCtrl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockSite1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar1.SuspendLayout()
        Me.PanelDockContainer1.SuspendLayout()
        Me.NavigationPane1.SuspendLayout()
        Me.NavigationPanePanel2.SuspendLayout()
        CType(Me.DataGridViewToday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPanePanel4.SuspendLayout()
        Me.PanelBirthday.SuspendLayout()
        Me.NavigationPanePanel3.SuspendLayout()
        CType(Me.DataGridViewNear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPanePanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.cmsCusGroupTree.SuspendLayout()
        Me.cmsCusIDTree.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NavToolStripButton, Me.ToolStripSeparator2, Me.CusToolStripButton, Me.VistToolStripButton, Me.BookToolStripButton, Me.ToolStripSeparator8, Me.ProToolStripButton, Me.SalesToolStripButton, Me.ToolStripSeparator7, Me.TelToolStripButton, Me.MailToolStripButton, Me.ToolStripSeparator3, Me.FindToolStripButton, Me.ToolStripSeparator4, Me.ExitToolStripButton, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(802, 53)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NavToolStripButton
        '
        Me.NavToolStripButton.AutoSize = False
        Me.NavToolStripButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.NavToolStripButton.Image = CType(resources.GetObject("NavToolStripButton.Image"), System.Drawing.Image)
        Me.NavToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NavToolStripButton.Name = "NavToolStripButton"
        Me.NavToolStripButton.Size = New System.Drawing.Size(42, 53)
        Me.NavToolStripButton.Text = "导航"
        Me.NavToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 53)
        '
        'CusToolStripButton
        '
        Me.CusToolStripButton.Image = CType(resources.GetObject("CusToolStripButton.Image"), System.Drawing.Image)
        Me.CusToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CusToolStripButton.Name = "CusToolStripButton"
        Me.CusToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.CusToolStripButton.Text = "客户"
        Me.CusToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'VistToolStripButton
        '
        Me.VistToolStripButton.Image = CType(resources.GetObject("VistToolStripButton.Image"), System.Drawing.Image)
        Me.VistToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.VistToolStripButton.Name = "VistToolStripButton"
        Me.VistToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.VistToolStripButton.Text = "拜访"
        Me.VistToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BookToolStripButton
        '
        Me.BookToolStripButton.Image = CType(resources.GetObject("BookToolStripButton.Image"), System.Drawing.Image)
        Me.BookToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BookToolStripButton.Name = "BookToolStripButton"
        Me.BookToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.BookToolStripButton.Text = "预约"
        Me.BookToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 53)
        '
        'ProToolStripButton
        '
        Me.ProToolStripButton.Image = CType(resources.GetObject("ProToolStripButton.Image"), System.Drawing.Image)
        Me.ProToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ProToolStripButton.Name = "ProToolStripButton"
        Me.ProToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.ProToolStripButton.Text = "产品"
        Me.ProToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SalesToolStripButton
        '
        Me.SalesToolStripButton.Image = CType(resources.GetObject("SalesToolStripButton.Image"), System.Drawing.Image)
        Me.SalesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SalesToolStripButton.Name = "SalesToolStripButton"
        Me.SalesToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.SalesToolStripButton.Text = "销售"
        Me.SalesToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 53)
        '
        'TelToolStripButton
        '
        Me.TelToolStripButton.Image = CType(resources.GetObject("TelToolStripButton.Image"), System.Drawing.Image)
        Me.TelToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TelToolStripButton.Name = "TelToolStripButton"
        Me.TelToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.TelToolStripButton.Text = "电话"
        Me.TelToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'MailToolStripButton
        '
        Me.MailToolStripButton.Image = CType(resources.GetObject("MailToolStripButton.Image"), System.Drawing.Image)
        Me.MailToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MailToolStripButton.Name = "MailToolStripButton"
        Me.MailToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.MailToolStripButton.Text = "邮件"
        Me.MailToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 53)
        '
        'FindToolStripButton
        '
        Me.FindToolStripButton.Image = CType(resources.GetObject("FindToolStripButton.Image"), System.Drawing.Image)
        Me.FindToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FindToolStripButton.Name = "FindToolStripButton"
        Me.FindToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.FindToolStripButton.Text = "帮助"
        Me.FindToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 53)
        '
        'ExitToolStripButton
        '
        Me.ExitToolStripButton.Image = CType(resources.GetObject("ExitToolStripButton.Image"), System.Drawing.Image)
        Me.ExitToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitToolStripButton.Name = "ExitToolStripButton"
        Me.ExitToolStripButton.Size = New System.Drawing.Size(44, 50)
        Me.ExitToolStripButton.Text = "退出"
        Me.ExitToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 53)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 556)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(802, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(194, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabel2.Image = CType(resources.GetObject("ToolStripStatusLabel2.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(389, 17)
        Me.ToolStripStatusLabel3.Spring = True
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabel4.Image = CType(resources.GetObject("ToolStripStatusLabel4.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel4.Text = "ToolStripStatusLabel4"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = False
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(172, 17)
        Me.ToolStripStatusLabel5.Text = "ToolStripStatusLabel5"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.lblTelephone)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(492, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 50)
        Me.Panel1.TabIndex = 10
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblTelephone.ForeColor = System.Drawing.Color.Red
        Me.lblTelephone.Location = New System.Drawing.Point(106, 18)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(0, 21)
        Me.lblTelephone.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label1.Location = New System.Drawing.Point(33, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "电话号码"
        '
        'DockSite9
        '
        Me.DockSite9.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite9.Location = New System.Drawing.Point(145, 77)
        Me.DockSite9.Name = "DockSite9"
        Me.DockSite9.Size = New System.Drawing.Size(685, 0)
        Me.DockSite9.TabIndex = 0
        Me.DockSite9.TabStop = False
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Controls.Add(Me.Bar2)
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar2, 191, 479)}, DevComponents.DotNetBar.eOrientation.Horizontal)
        Me.DockSite2.Location = New System.Drawing.Point(608, 77)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(194, 479)
        Me.DockSite2.TabIndex = 15
        Me.DockSite2.TabStop = False
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = "DotNetBar Bar (Bar2)"
        Me.Bar2.AccessibleName = "DotNetBar Bar"
        Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar2.AutoSyncBarCaption = True
        Me.Bar2.CloseSingleTab = True
        Me.Bar2.Controls.Add(Me.PanelDockContainer2)
        Me.Bar2.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar2.Location = New System.Drawing.Point(3, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(191, 479)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.Bar2.TabIndex = 2
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "DockContainerItem4"
        '
        'PanelDockContainer2
        '
        Me.PanelDockContainer2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.PanelDockContainer2.Controls.Add(Me.Panel3)
        Me.PanelDockContainer2.Controls.Add(Me.ExpandablePanel2)
        Me.PanelDockContainer2.Controls.Add(Me.ExpandablePanel1)
        Me.PanelDockContainer2.Controls.Add(Me.Bar3)
        Me.PanelDockContainer2.Location = New System.Drawing.Point(3, 3)
        Me.PanelDockContainer2.Name = "PanelDockContainer2"
        Me.PanelDockContainer2.Size = New System.Drawing.Size(187, 607)
        Me.PanelDockContainer2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelDockContainer2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelDockContainer2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelDockContainer2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer2.Style.GradientAngle = 90
        Me.PanelDockContainer2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lsvAllTel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(187, 249)
        Me.Panel3.TabIndex = 7
        '
        'lsvAllTel
        '
        Me.lsvAllTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvAllTel.ContextMenuStrip = Me.cmsAllTel
        Me.lsvAllTel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvAllTel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lsvAllTel.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvAllTel.Location = New System.Drawing.Point(0, 0)
        Me.lsvAllTel.Name = "lsvAllTel"
        Me.lsvAllTel.Size = New System.Drawing.Size(187, 249)
        Me.lsvAllTel.TabIndex = 0
        Me.lsvAllTel.UseCompatibleStateImageBehavior = False
        '
        'cmsAllTel
        '
        Me.cmsAllTel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDelTel})
        Me.cmsAllTel.Name = "cmsAllTel"
        Me.cmsAllTel.ShowImageMargin = False
        Me.cmsAllTel.Size = New System.Drawing.Size(111, 26)
        '
        'mnuDelTel
        '
        Me.mnuDelTel.AutoSize = False
        Me.mnuDelTel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuDelTel.Name = "mnuDelTel"
        Me.mnuDelTel.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mnuDelTel.Size = New System.Drawing.Size(152, 22)
        Me.mnuDelTel.Tag = ""
        Me.mnuDelTel.Text = "清除"
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel2.Controls.Add(Me.PictureBox1)
        Me.ExpandablePanel2.Controls.Add(Me.AxUsbPhoneBoxCtrl1)
        Me.ExpandablePanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpandablePanel2.Location = New System.Drawing.Point(0, 272)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(187, 117)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 6
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "电话录音"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(187, 91)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'AxUsbPhoneBoxCtrl1
        '
        Me.AxUsbPhoneBoxCtrl1.Enabled = True
        Me.AxUsbPhoneBoxCtrl1.Location = New System.Drawing.Point(41, 42)
        Me.AxUsbPhoneBoxCtrl1.Name = "AxUsbPhoneBoxCtrl1"
        Me.AxUsbPhoneBoxCtrl1.OcxState = CType(resources.GetObject("AxUsbPhoneBoxCtrl1.OcxState"), AxUSBPHONEBOXCTRLLib.AxUsbPhoneBoxCtrl.State)
        Me.AxUsbPhoneBoxCtrl1.Size = New System.Drawing.Size(100, 48)
        Me.AxUsbPhoneBoxCtrl1.TabIndex = 1
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.Panel2)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpandablePanel1.Location = New System.Drawing.Point(0, 389)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(187, 218)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 5
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "桌上电话"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnY)
        Me.Panel2.Controls.Add(Me.btn0)
        Me.Panel2.Controls.Add(Me.btnX)
        Me.Panel2.Controls.Add(Me.btn9)
        Me.Panel2.Controls.Add(Me.btn8)
        Me.Panel2.Controls.Add(Me.btn7)
        Me.Panel2.Controls.Add(Me.btn6)
        Me.Panel2.Controls.Add(Me.btn5)
        Me.Panel2.Controls.Add(Me.btn4)
        Me.Panel2.Controls.Add(Me.btn3)
        Me.Panel2.Controls.Add(Me.btn2)
        Me.Panel2.Controls.Add(Me.btn1)
        Me.Panel2.Controls.Add(Me.ButtonX3)
        Me.Panel2.Controls.Add(Me.btnDel)
        Me.Panel2.Controls.Add(Me.ButtonX1)
        Me.Panel2.Controls.Add(Me.txtTelcode)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(187, 192)
        Me.Panel2.TabIndex = 1
        '
        'btnY
        '
        Me.btnY.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnY.Location = New System.Drawing.Point(125, 161)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(54, 23)
        Me.btnY.TabIndex = 15
        Me.btnY.Text = "#"
        '
        'btn0
        '
        Me.btn0.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn0.Location = New System.Drawing.Point(67, 161)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(54, 23)
        Me.btn0.TabIndex = 14
        Me.btn0.Text = "0+"
        '
        'btnX
        '
        Me.btnX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnX.Location = New System.Drawing.Point(7, 160)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(54, 23)
        Me.btnX.TabIndex = 13
        Me.btnX.Text = "*"
        '
        'btn9
        '
        Me.btn9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn9.Location = New System.Drawing.Point(125, 129)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(54, 23)
        Me.btn9.TabIndex = 12
        Me.btn9.Text = "9 WXYZ"
        '
        'btn8
        '
        Me.btn8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn8.Location = New System.Drawing.Point(67, 130)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(54, 23)
        Me.btn8.TabIndex = 11
        Me.btn8.Text = "8 TUV"
        '
        'btn7
        '
        Me.btn7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn7.Location = New System.Drawing.Point(7, 130)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(54, 23)
        Me.btn7.TabIndex = 10
        Me.btn7.Text = "7 PQRS"
        '
        'btn6
        '
        Me.btn6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn6.Location = New System.Drawing.Point(125, 98)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(54, 23)
        Me.btn6.TabIndex = 9
        Me.btn6.Text = "6 MNO"
        '
        'btn5
        '
        Me.btn5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn5.Location = New System.Drawing.Point(67, 99)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(54, 23)
        Me.btn5.TabIndex = 8
        Me.btn5.Text = "5 JKL"
        '
        'btn4
        '
        Me.btn4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn4.Location = New System.Drawing.Point(7, 100)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(54, 23)
        Me.btn4.TabIndex = 7
        Me.btn4.Text = "4 GHI"
        '
        'btn3
        '
        Me.btn3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn3.Location = New System.Drawing.Point(125, 68)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(54, 23)
        Me.btn3.TabIndex = 6
        Me.btn3.Text = "3 DEF"
        '
        'btn2
        '
        Me.btn2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn2.Location = New System.Drawing.Point(67, 68)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(54, 23)
        Me.btn2.TabIndex = 5
        Me.btn2.Text = "2 ABC"
        '
        'btn1
        '
        Me.btn1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn1.Location = New System.Drawing.Point(7, 68)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(54, 23)
        Me.btn1.TabIndex = 4
        Me.btn1.Text = "1"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Location = New System.Drawing.Point(125, 40)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(54, 23)
        Me.ButtonX3.TabIndex = 3
        Me.ButtonX3.Text = "挂机"
        '
        'btnDel
        '
        Me.btnDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDel.Location = New System.Drawing.Point(76, 40)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(36, 23)
        Me.btnDel.TabIndex = 2
        Me.btnDel.Text = "C"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonX1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.ButtonX1.Location = New System.Drawing.Point(7, 40)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(54, 23)
        Me.ButtonX1.TabIndex = 1
        Me.ButtonX1.Text = "拨号"
        '
        'txtTelcode
        '
        Me.txtTelcode.Border.Class = "TextBoxBorder"
        Me.txtTelcode.Location = New System.Drawing.Point(7, 11)
        Me.txtTelcode.Name = "txtTelcode"
        Me.txtTelcode.Size = New System.Drawing.Size(174, 21)
        Me.txtTelcode.TabIndex = 0
        '
        'Bar3
        '
        Me.Bar3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1})
        Me.Bar3.Location = New System.Drawing.Point(0, 0)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(187, 23)
        Me.Bar3.Stretch = True
        Me.Bar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar3.TabIndex = 4
        Me.Bar3.TabStop = False
        '
        'LabelItem1
        '
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 3
        Me.LabelItem1.PaddingLeft = 3
        Me.LabelItem1.PaddingRight = 3
        Me.LabelItem1.PaddingTop = 3
        Me.LabelItem1.Text = "电话清单"
        Me.LabelItem1.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelItem1.Width = 185
        '
        'DockContainerItem4
        '
        Me.DockContainerItem4.Name = "DockContainerItem4"
        Me.DockContainerItem4.Text = "DockContainerItem4"
        '
        'DockContainerItem7
        '
        Me.DockContainerItem7.Name = "DockContainerItem7"
        Me.DockContainerItem7.Text = "DockContainerItem7"
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Controls.Add(Me.Bar1)
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar1, 204, 479)}, DevComponents.DotNetBar.eOrientation.Horizontal)
        Me.DockSite1.Location = New System.Drawing.Point(0, 77)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(207, 479)
        Me.DockSite1.TabIndex = 14
        Me.DockSite1.TabStop = False
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "DotNetBar Bar (Bar1)"
        Me.Bar1.AccessibleName = "DotNetBar Bar"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.AutoSyncBarCaption = True
        Me.Bar1.CloseSingleTab = True
        Me.Bar1.Controls.Add(Me.PanelDockContainer1)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem3})
        Me.Bar1.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(204, 479)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.Bar1.TabIndex = 2
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "DockContainerItem3"
        '
        'PanelDockContainer1
        '
        Me.PanelDockContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.PanelDockContainer1.Controls.Add(Me.NavigationPane1)
        Me.PanelDockContainer1.Location = New System.Drawing.Point(3, 3)
        Me.PanelDockContainer1.Name = "PanelDockContainer1"
        Me.PanelDockContainer1.Size = New System.Drawing.Size(198, 473)
        Me.PanelDockContainer1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer1.Style.GradientAngle = 90
        Me.PanelDockContainer1.TabIndex = 0
        '
        'NavigationPane1
        '
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel2)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel4)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel3)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel1)
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPane1.ItemPaddingBottom = 2
        Me.NavigationPane1.ItemPaddingTop = 2
        Me.NavigationPane1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4})
        Me.NavigationPane1.Location = New System.Drawing.Point(0, 0)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.NavigationBarHeight = 204
        Me.NavigationPane1.Padding = New System.Windows.Forms.Padding(1)
        Me.NavigationPane1.Size = New System.Drawing.Size(198, 473)
        Me.NavigationPane1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPane1.TabIndex = 0
        '
        '
        '
        Me.NavigationPane1.TitlePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPane1.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPane1.TitlePanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.TitlePanel.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPane1.TitlePanel.Name = "panelTitle"
        Me.NavigationPane1.TitlePanel.Size = New System.Drawing.Size(196, 24)
        '
        '
        '
        Me.NavigationPane1.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPane1.TitlePanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPane1.TitlePanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.NavigationPane1.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPane1.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.NavigationPane1.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPane1.TitlePanel.Style.GradientAngle = 90
        Me.NavigationPane1.TitlePanel.Style.MarginLeft = 4
        Me.NavigationPane1.TitlePanel.TabIndex = 0
        Me.NavigationPane1.TitlePanel.Text = "近期按排"
        '
        'NavigationPanePanel2
        '
        Me.NavigationPanePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel2.Controls.Add(Me.DataGridViewToday)
        Me.NavigationPanePanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel2.Location = New System.Drawing.Point(1, 25)
        Me.NavigationPanePanel2.Name = "NavigationPanePanel2"
        Me.NavigationPanePanel2.ParentItem = Me.ButtonItem2
        Me.NavigationPanePanel2.Size = New System.Drawing.Size(196, 243)
        Me.NavigationPanePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel2.Style.GradientAngle = 90
        Me.NavigationPanePanel2.TabIndex = 3
        '
        'DataGridViewToday
        '
        Me.DataGridViewToday.AllowUserToAddRows = False
        Me.DataGridViewToday.AllowUserToDeleteRows = False
        Me.DataGridViewToday.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewToday.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewToday.ColumnHeadersVisible = False
        Me.DataGridViewToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewToday.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewToday.MultiSelect = False
        Me.DataGridViewToday.Name = "DataGridViewToday"
        Me.DataGridViewToday.ReadOnly = True
        Me.DataGridViewToday.RowHeadersVisible = False
        Me.DataGridViewToday.RowTemplate.Height = 23
        Me.DataGridViewToday.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewToday.Size = New System.Drawing.Size(196, 243)
        Me.DataGridViewToday.TabIndex = 0
        '
        'ButtonItem2
        '
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.Checked = True
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.ImagePaddingHorizontal = 8
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.OptionGroup = "navBar"
        Me.ButtonItem2.Text = "今日要事"
        '
        'NavigationPanePanel4
        '
        Me.NavigationPanePanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel4.Controls.Add(Me.PanelBirthday)
        Me.NavigationPanePanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel4.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel4.Name = "NavigationPanePanel4"
        Me.NavigationPanePanel4.ParentItem = Me.ButtonItem4
        Me.NavigationPanePanel4.Size = New System.Drawing.Size(196, 267)
        Me.NavigationPanePanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel4.Style.GradientAngle = 90
        Me.NavigationPanePanel4.TabIndex = 5
        '
        'PanelBirthday
        '
        Me.PanelBirthday.AutoScroll = True
        Me.PanelBirthday.BackColor = System.Drawing.Color.White
        Me.PanelBirthday.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelBirthday.Controls.Add(Me.lblBirthday)
        Me.PanelBirthday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBirthday.Location = New System.Drawing.Point(0, 0)
        Me.PanelBirthday.Name = "PanelBirthday"
        Me.PanelBirthday.Size = New System.Drawing.Size(196, 267)
        Me.PanelBirthday.TabIndex = 0
        '
        'lblBirthday
        '
        Me.lblBirthday.AutoSize = True
        Me.lblBirthday.Location = New System.Drawing.Point(26, 25)
        Me.lblBirthday.Name = "lblBirthday"
        Me.lblBirthday.Size = New System.Drawing.Size(125, 12)
        Me.lblBirthday.TabIndex = 0
        Me.lblBirthday.Text = "今日没有过生日的客户"
        Me.lblBirthday.Visible = False
        '
        'ButtonItem4
        '
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.FontUnderline = True
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ImagePaddingHorizontal = 8
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.OptionGroup = "navBar"
        Me.ButtonItem4.Text = "生日提醒"
        '
        'NavigationPanePanel3
        '
        Me.NavigationPanePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel3.Controls.Add(Me.DataGridViewNear)
        Me.NavigationPanePanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel3.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel3.Name = "NavigationPanePanel3"
        Me.NavigationPanePanel3.ParentItem = Me.ButtonItem3
        Me.NavigationPanePanel3.Size = New System.Drawing.Size(196, 267)
        Me.NavigationPanePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel3.Style.GradientAngle = 90
        Me.NavigationPanePanel3.TabIndex = 4
        '
        'DataGridViewNear
        '
        Me.DataGridViewNear.AllowUserToAddRows = False
        Me.DataGridViewNear.AllowUserToDeleteRows = False
        Me.DataGridViewNear.AllowUserToResizeRows = False
        Me.DataGridViewNear.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewNear.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewNear.ColumnHeadersVisible = False
        Me.DataGridViewNear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewNear.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewNear.MultiSelect = False
        Me.DataGridViewNear.Name = "DataGridViewNear"
        Me.DataGridViewNear.ReadOnly = True
        Me.DataGridViewNear.RowHeadersVisible = False
        Me.DataGridViewNear.RowTemplate.Height = 23
        Me.DataGridViewNear.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewNear.Size = New System.Drawing.Size(196, 267)
        Me.DataGridViewNear.TabIndex = 0
        '
        'ButtonItem3
        '
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.ImagePaddingHorizontal = 8
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.OptionGroup = "navBar"
        Me.ButtonItem3.Text = "近期按排"
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel1.Controls.Add(Me.TreeViewCus)
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.ButtonItem1
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(196, 267)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel1.Style.GradientAngle = 90
        Me.NavigationPanePanel1.TabIndex = 2
        '
        'TreeViewCus
        '
        Me.TreeViewCus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewCus.FullRowSelect = True
        Me.TreeViewCus.LabelEdit = True
        Me.TreeViewCus.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewCus.Name = "TreeViewCus"
        Me.TreeViewCus.ShowNodeToolTips = True
        Me.TreeViewCus.ShowRootLines = False
        Me.TreeViewCus.Size = New System.Drawing.Size(196, 267)
        Me.TreeViewCus.TabIndex = 0
        '
        'ButtonItem1
        '
        Me.ButtonItem1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.ImagePaddingHorizontal = 8
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.OptionGroup = "navBar"
        Me.ButtonItem1.Text = "客户列表"
        '
        'DockContainerItem3
        '
        Me.DockContainerItem3.Control = Me.PanelDockContainer1
        Me.DockContainerItem3.Name = "DockContainerItem3"
        Me.DockContainerItem3.Text = "DockContainerItem3"
        '
        'DockContainerItem6
        '
        Me.DockContainerItem6.Name = "DockContainerItem6"
        Me.DockContainerItem6.Text = "DockContainerItem6"
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.Location = New System.Drawing.Point(0, 0)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(802, 0)
        Me.DockSite3.TabIndex = 16
        Me.DockSite3.TabStop = False
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.Location = New System.Drawing.Point(0, 578)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(802, 0)
        Me.DockSite4.TabIndex = 17
        Me.DockSite4.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 0)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 578)
        Me.DockSite5.TabIndex = 18
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(802, 0)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 578)
        Me.DockSite6.TabIndex = 19
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(802, 0)
        Me.DockSite7.TabIndex = 20
        Me.DockSite7.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 578)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(802, 0)
        Me.DockSite8.TabIndex = 21
        Me.DockSite8.TabStop = False
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.DefinitionName = ""
        Me.DotNetBarManager1.EnableFullSizeDock = False
        Me.DotNetBarManager1.FillDockSite = Me.DockSite9
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.ParentForm = Me
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "DockContainerItem1"
        '
        'DockContainerItem2
        '
        Me.DockContainerItem2.Name = "DockContainerItem2"
        Me.DockContainerItem2.Text = "DockContainerItem2"
        '
        '系统管理SToolStripMenuItem
        '
        Me.系统管理SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改密码ToolStripMenuItem, Me.ToolStripSeparator1, Me.系统设置ToolStripMenuItem, Me.系统日志ToolStripMenuItem, Me.ToolStripSeparator9, Me.数据备份恢复ToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator10, Me.退出ToolStripMenuItem})
        Me.系统管理SToolStripMenuItem.Name = "系统管理SToolStripMenuItem"
        Me.系统管理SToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.系统管理SToolStripMenuItem.Text = "系统管理(&S)"
        '
        '修改密码ToolStripMenuItem
        '
        Me.修改密码ToolStripMenuItem.Image = CType(resources.GetObject("修改密码ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.修改密码ToolStripMenuItem.Name = "修改密码ToolStripMenuItem"
        Me.修改密码ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.修改密码ToolStripMenuItem.Text = "修改密码"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(151, 6)
        '
        '系统设置ToolStripMenuItem
        '
        Me.系统设置ToolStripMenuItem.Name = "系统设置ToolStripMenuItem"
        Me.系统设置ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.系统设置ToolStripMenuItem.Text = "系统设置"
        '
        '系统日志ToolStripMenuItem
        '
        Me.系统日志ToolStripMenuItem.Name = "系统日志ToolStripMenuItem"
        Me.系统日志ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.系统日志ToolStripMenuItem.Text = "系统日志"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(151, 6)
        '
        '数据备份恢复ToolStripMenuItem
        '
        Me.数据备份恢复ToolStripMenuItem.Image = CType(resources.GetObject("数据备份恢复ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.数据备份恢复ToolStripMenuItem.Name = "数据备份恢复ToolStripMenuItem"
        Me.数据备份恢复ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.数据备份恢复ToolStripMenuItem.Text = "数据备份"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Enabled = False
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem1.Text = "电话黑名单设置"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(151, 6)
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.Image = CType(resources.GetObject("退出ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        Me.退出ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.退出ToolStripMenuItem.Text = "退出系统"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系统管理SToolStripMenuItem, Me.设备管理PToolStripMenuItem, Me.功能报表OToolStripMenuItem, Me.帮助中心HToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(802, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '设备管理PToolStripMenuItem
        '
        Me.设备管理PToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.设备ToolStripMenuItem})
        Me.设备管理PToolStripMenuItem.Name = "设备管理PToolStripMenuItem"
        Me.设备管理PToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.设备管理PToolStripMenuItem.Text = "设备管理(&D)"
        '
        '设备ToolStripMenuItem
        '
        Me.设备ToolStripMenuItem.Name = "设备ToolStripMenuItem"
        Me.设备ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.设备ToolStripMenuItem.Text = "设备..."
        '
        '功能报表OToolStripMenuItem
        '
        Me.功能报表OToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.客户报表ToolStripMenuItem, Me.造访报录ToolStripMenuItem, Me.预约报表ToolStripMenuItem, Me.ToolStripSeparator11, Me.产品报表ToolStripMenuItem, Me.销售报表ToolStripMenuItem})
        Me.功能报表OToolStripMenuItem.Name = "功能报表OToolStripMenuItem"
        Me.功能报表OToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.功能报表OToolStripMenuItem.Text = "功能报表(&O)"
        '
        '客户报表ToolStripMenuItem
        '
        Me.客户报表ToolStripMenuItem.Name = "客户报表ToolStripMenuItem"
        Me.客户报表ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.客户报表ToolStripMenuItem.Text = "客户报表"
        '
        '造访报录ToolStripMenuItem
        '
        Me.造访报录ToolStripMenuItem.Name = "造访报录ToolStripMenuItem"
        Me.造访报录ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.造访报录ToolStripMenuItem.Text = "拜访报表"
        '
        '预约报表ToolStripMenuItem
        '
        Me.预约报表ToolStripMenuItem.Name = "预约报表ToolStripMenuItem"
        Me.预约报表ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.预约报表ToolStripMenuItem.Text = "预约报表"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(115, 6)
        '
        '产品报表ToolStripMenuItem
        '
        Me.产品报表ToolStripMenuItem.Name = "产品报表ToolStripMenuItem"
        Me.产品报表ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.产品报表ToolStripMenuItem.Text = "产品报表"
        '
        '销售报表ToolStripMenuItem
        '
        Me.销售报表ToolStripMenuItem.Name = "销售报表ToolStripMenuItem"
        Me.销售报表ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.销售报表ToolStripMenuItem.Text = "销售报表"
        '
        '帮助中心HToolStripMenuItem
        '
        Me.帮助中心HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.帮助文档ToolStripMenuItem, Me.注册ToolStripMenuItem, Me.关于ToolStripMenuItem})
        Me.帮助中心HToolStripMenuItem.Name = "帮助中心HToolStripMenuItem"
        Me.帮助中心HToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.帮助中心HToolStripMenuItem.Text = "帮助中心(&H)"
        '
        '帮助文档ToolStripMenuItem
        '
        Me.帮助文档ToolStripMenuItem.Image = CType(resources.GetObject("帮助文档ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.帮助文档ToolStripMenuItem.Name = "帮助文档ToolStripMenuItem"
        Me.帮助文档ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.帮助文档ToolStripMenuItem.Text = "帮助文档"
        '
        '注册ToolStripMenuItem
        '
        Me.注册ToolStripMenuItem.Name = "注册ToolStripMenuItem"
        Me.注册ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.注册ToolStripMenuItem.Text = "注册..."
        '
        '关于ToolStripMenuItem
        '
        Me.关于ToolStripMenuItem.Name = "关于ToolStripMenuItem"
        Me.关于ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.关于ToolStripMenuItem.Text = "关于..."
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "tree1.jpg")
        Me.ImageList1.Images.SetKeyName(1, "13.ICO")
        Me.ImageList1.Images.SetKeyName(2, "tree3.jpg")
        Me.ImageList1.Images.SetKeyName(3, "My Favourites [F].ico")
        Me.ImageList1.Images.SetKeyName(4, "09662.ico")
        Me.ImageList1.Images.SetKeyName(5, "09455.ico")
        Me.ImageList1.Images.SetKeyName(6, "AOL [F].ico")
        Me.ImageList1.Images.SetKeyName(7, "tree2.jpg")
        Me.ImageList1.Images.SetKeyName(8, "03200.ico")
        '
        'tmrTasks
        '
        Me.tmrTasks.Interval = 200
        '
        'ntiTray
        '
        Me.ntiTray.Icon = CType(resources.GetObject("ntiTray.Icon"), System.Drawing.Icon)
        Me.ntiTray.Text = "电话宝-CRM客户管理系统"
        Me.ntiTray.Visible = True
        Me.ntiTray.ContextMenuStrip = Me.cmsTray
        '
        'cmsTray
        '
        Me.cmsTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShow, Me.mnuExit})
        Me.cmsTray.Name = "cmsTray"
        '
        'mnuShow
        '
        Me.mnuShow.Name = "mnuShow"
        Me.mnuShow.Text = "显示主窗口"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "退出"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "07046.ico")
        Me.ImageList2.Images.SetKeyName(1, "06384.ico")
        '
        'tmrFont
        '
        Me.tmrFont.Interval = 500
        '
        'cmsCusGroupTree
        '
        Me.cmsCusGroupTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCusTreeAdd, Me.ToolStripMenuItemCusTreeEdit, Me.ToolStripMenuItemCusTreeDel})
        Me.cmsCusGroupTree.Name = "ContextMenuStripCusTree"
        Me.cmsCusGroupTree.ShowImageMargin = False
        Me.cmsCusGroupTree.Size = New System.Drawing.Size(118, 70)
        '
        'ToolStripMenuItemCusTreeAdd
        '
        Me.ToolStripMenuItemCusTreeAdd.Name = "ToolStripMenuItemCusTreeAdd"
        Me.ToolStripMenuItemCusTreeAdd.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripMenuItemCusTreeAdd.Text = "添加客户组"
        '
        'ToolStripMenuItemCusTreeEdit
        '
        Me.ToolStripMenuItemCusTreeEdit.Name = "ToolStripMenuItemCusTreeEdit"
        Me.ToolStripMenuItemCusTreeEdit.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripMenuItemCusTreeEdit.Text = "编辑分组名称"
        '
        'ToolStripMenuItemCusTreeDel
        '
        Me.ToolStripMenuItemCusTreeDel.Name = "ToolStripMenuItemCusTreeDel"
        Me.ToolStripMenuItemCusTreeDel.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripMenuItemCusTreeDel.Text = "删除该分组"
        '
        'cmsCusIDTree
        '
        Me.cmsCusIDTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCusIDMove})
        Me.cmsCusIDTree.Name = "cmsCusIDTree"
        Me.cmsCusIDTree.ShowImageMargin = False
        Me.cmsCusIDTree.Size = New System.Drawing.Size(136, 26)
        '
        'ToolStripMenuItemCusIDMove
        '
        Me.ToolStripMenuItemCusIDMove.Name = "ToolStripMenuItemCusIDMove"
        Me.ToolStripMenuItemCusIDMove.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripMenuItemCusIDMove.Text = "把客户移动到..."
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(802, 578)
        Me.Controls.Add(Me.DockSite9)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "电话宝-CRM客户管理系统通用版"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.DockSite2.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar2.ResumeLayout(False)
        Me.PanelDockContainer2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.cmsAllTel.ResumeLayout(False)
        Me.ExpandablePanel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxUsbPhoneBoxCtrl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockSite1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar1.ResumeLayout(False)
        Me.PanelDockContainer1.ResumeLayout(False)
        Me.NavigationPane1.ResumeLayout(False)
        Me.NavigationPanePanel2.ResumeLayout(False)
        CType(Me.DataGridViewToday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPanePanel4.ResumeLayout(False)
        Me.PanelBirthday.ResumeLayout(False)
        Me.PanelBirthday.PerformLayout()
        Me.NavigationPanePanel3.ResumeLayout(False)
        CType(Me.DataGridViewNear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPanePanel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.cmsCusGroupTree.ResumeLayout(False)
        Me.cmsCusIDTree.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
