Partial Class frmCus
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCus))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelTHRemark = New System.Windows.Forms.Panel
        Me.ButtonCloseTHRemark = New System.Windows.Forms.Button
        Me.ButtonEnterTHRemark = New System.Windows.Forms.Button
        Me.TextBoxTHRemark = New System.Windows.Forms.TextBox
        Me.ComboBoxExTHRemark = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.DataGridViewTH = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ContextMenuStripTH = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemDelTH = New System.Windows.Forms.ToolStripMenuItem
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.palMainCus = New System.Windows.Forms.Panel
        Me.btnCusFind = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtTellogID = New System.Windows.Forms.TextBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.cmbCusZJ = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtzhengjian = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.labClevel = New System.Windows.Forms.Label
        Me.dtpCusBirthday = New System.Windows.Forms.DateTimePicker
        Me.txtCusCity = New System.Windows.Forms.TextBox
        Me.cmbCusSex = New System.Windows.Forms.ComboBox
        Me.comCusClevel = New System.Windows.Forms.ComboBox
        Me.btnCusCancle = New System.Windows.Forms.Button
        Me.btnCusSave = New System.Windows.Forms.Button
        Me.btnCusAdd = New System.Windows.Forms.Button
        Me.btnCusEof = New System.Windows.Forms.Button
        Me.btnCusNext = New System.Windows.Forms.Button
        Me.btnCusPrevious = New System.Windows.Forms.Button
        Me.btnCusFirst = New System.Windows.Forms.Button
        Me.labCusMemory = New System.Windows.Forms.Label
        Me.labCusLove = New System.Windows.Forms.Label
        Me.rtxtCusRemark = New System.Windows.Forms.RichTextBox
        Me.rtxtCusLove = New System.Windows.Forms.RichTextBox
        Me.txtCusWeb = New System.Windows.Forms.TextBox
        Me.labCusWeb = New System.Windows.Forms.Label
        Me.labCusBirthday = New System.Windows.Forms.Label
        Me.labCusSex = New System.Windows.Forms.Label
        Me.txtCusMsn = New System.Windows.Forms.TextBox
        Me.labCusMsn = New System.Windows.Forms.Label
        Me.txtCusQQ = New System.Windows.Forms.TextBox
        Me.labCusQQ = New System.Windows.Forms.Label
        Me.txtCusEmail = New System.Windows.Forms.TextBox
        Me.labCusEmail = New System.Windows.Forms.Label
        Me.txtCusPost = New System.Windows.Forms.TextBox
        Me.labCusPostcode = New System.Windows.Forms.Label
        Me.txtCusAddress = New System.Windows.Forms.TextBox
        Me.labCusAdress = New System.Windows.Forms.Label
        Me.txtCusMobile = New System.Windows.Forms.TextBox
        Me.labCusMobile = New System.Windows.Forms.Label
        Me.txtCusFax = New System.Windows.Forms.TextBox
        Me.labCusFax = New System.Windows.Forms.Label
        Me.txtCusHeadship = New System.Windows.Forms.TextBox
        Me.labCusHeadship = New System.Windows.Forms.Label
        Me.txtCusCom = New System.Windows.Forms.TextBox
        Me.labCusCom = New System.Windows.Forms.Label
        Me.labCusCity = New System.Windows.Forms.Label
        Me.txtCusPhone = New System.Windows.Forms.TextBox
        Me.labCusTel = New System.Windows.Forms.Label
        Me.txtCusName = New System.Windows.Forms.TextBox
        Me.labCusName = New System.Windows.Forms.Label
        Me.labCusNoauto = New System.Windows.Forms.Label
        Me.txtCusID = New System.Windows.Forms.TextBox
        Me.labCusID = New System.Windows.Forms.Label
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewYY = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ContextMenuStripYY = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.addYYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.editYYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.delYYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.刷新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewOrder = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ContextMenuStripOrder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuOrderAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuOrderEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuOrderDel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemOrderRefref = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.DataGridViewOrderList = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewBF = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ContextMenuStripBF = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.addBFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.editBFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.delBFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.reBFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewLXR = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ContextMenuStripLXR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemLXRAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemLXREdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemLXRDel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemLXRRef = New System.Windows.Forms.ToolStripMenuItem
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.PanelTHRemark.SuspendLayout()
        CType(Me.DataGridViewTH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripTH.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.palMainCus.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.DataGridViewYY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripYY.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.DataGridViewOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripOrder.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.DataGridViewOrderList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.DataGridViewBF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripBF.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.DataGridViewLXR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripLXR.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel6)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel5)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.ShowFocusRectangle = False
        Me.TabControl1.Size = New System.Drawing.Size(624, 633)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem5)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Tabs.Add(Me.TabItem6)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.PanelTHRemark)
        Me.TabControlPanel6.Controls.Add(Me.ComboBoxExTHRemark)
        Me.TabControlPanel6.Controls.Add(Me.DataGridViewTH)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(624, 607)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'PanelTHRemark
        '
        Me.PanelTHRemark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTHRemark.Controls.Add(Me.ButtonCloseTHRemark)
        Me.PanelTHRemark.Controls.Add(Me.ButtonEnterTHRemark)
        Me.PanelTHRemark.Controls.Add(Me.TextBoxTHRemark)
        Me.PanelTHRemark.Location = New System.Drawing.Point(148, 366)
        Me.PanelTHRemark.Name = "PanelTHRemark"
        Me.PanelTHRemark.Size = New System.Drawing.Size(121, 87)
        Me.PanelTHRemark.TabIndex = 3
        Me.PanelTHRemark.Visible = False
        '
        'ButtonCloseTHRemark
        '
        Me.ButtonCloseTHRemark.Location = New System.Drawing.Point(69, 60)
        Me.ButtonCloseTHRemark.Name = "ButtonCloseTHRemark"
        Me.ButtonCloseTHRemark.Size = New System.Drawing.Size(38, 23)
        Me.ButtonCloseTHRemark.TabIndex = 4
        Me.ButtonCloseTHRemark.Text = "取消"
        Me.ButtonCloseTHRemark.UseVisualStyleBackColor = True
        '
        'ButtonEnterTHRemark
        '
        Me.ButtonEnterTHRemark.Location = New System.Drawing.Point(11, 60)
        Me.ButtonEnterTHRemark.Name = "ButtonEnterTHRemark"
        Me.ButtonEnterTHRemark.Size = New System.Drawing.Size(38, 23)
        Me.ButtonEnterTHRemark.TabIndex = 3
        Me.ButtonEnterTHRemark.Text = "确定"
        Me.ButtonEnterTHRemark.UseVisualStyleBackColor = True
        '
        'TextBoxTHRemark
        '
        Me.TextBoxTHRemark.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxTHRemark.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxTHRemark.Multiline = True
        Me.TextBoxTHRemark.Name = "TextBoxTHRemark"
        Me.TextBoxTHRemark.Size = New System.Drawing.Size(119, 56)
        Me.TextBoxTHRemark.TabIndex = 0
        '
        'ComboBoxExTHRemark
        '
        Me.ComboBoxExTHRemark.DisplayMember = "Text"
        Me.ComboBoxExTHRemark.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxExTHRemark.DropDownHeight = 1
        Me.ComboBoxExTHRemark.FormattingEnabled = True
        Me.ComboBoxExTHRemark.IntegralHeight = False
        Me.ComboBoxExTHRemark.Location = New System.Drawing.Point(148, 338)
        Me.ComboBoxExTHRemark.Name = "ComboBoxExTHRemark"
        Me.ComboBoxExTHRemark.Size = New System.Drawing.Size(121, 22)
        Me.ComboBoxExTHRemark.TabIndex = 2
        Me.ComboBoxExTHRemark.Visible = False
        '
        'DataGridViewTH
        '
        Me.DataGridViewTH.AllowUserToAddRows = False
        Me.DataGridViewTH.AllowUserToDeleteRows = False
        Me.DataGridViewTH.AllowUserToResizeRows = False
        Me.DataGridViewTH.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTH.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewTH.ContextMenuStrip = Me.ContextMenuStripTH
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTH.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewTH.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewTH.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewTH.MultiSelect = False
        Me.DataGridViewTH.Name = "DataGridViewTH"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTH.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTH.RowHeadersVisible = False
        Me.DataGridViewTH.RowHeadersWidth = 26
        Me.DataGridViewTH.RowTemplate.Height = 23
        Me.DataGridViewTH.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewTH.Size = New System.Drawing.Size(622, 605)
        Me.DataGridViewTH.TabIndex = 1
        '
        'ContextMenuStripTH
        '
        Me.ContextMenuStripTH.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemDelTH})
        Me.ContextMenuStripTH.Name = "ContextMenuStripTH"
        Me.ContextMenuStripTH.Size = New System.Drawing.Size(95, 26)
        '
        'ToolStripMenuItemDelTH
        '
        Me.ToolStripMenuItemDelTH.Name = "ToolStripMenuItemDelTH"
        Me.ToolStripMenuItemDelTH.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItemDelTH.Text = "删除"
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "通话记录"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.palMainCus)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(624, 607)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'palMainCus
        '
        Me.palMainCus.BackColor = System.Drawing.Color.White
        Me.palMainCus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.palMainCus.Controls.Add(Me.btnCusFind)
        Me.palMainCus.Controls.Add(Me.PictureBox2)
        Me.palMainCus.Controls.Add(Me.PictureBox1)
        Me.palMainCus.Controls.Add(Me.txtTellogID)
        Me.palMainCus.Controls.Add(Me.RadioButton2)
        Me.palMainCus.Controls.Add(Me.RadioButton1)
        Me.palMainCus.Controls.Add(Me.cmbCusZJ)
        Me.palMainCus.Controls.Add(Me.Label3)
        Me.palMainCus.Controls.Add(Me.Label2)
        Me.palMainCus.Controls.Add(Me.txtzhengjian)
        Me.palMainCus.Controls.Add(Me.Label1)
        Me.palMainCus.Controls.Add(Me.labClevel)
        Me.palMainCus.Controls.Add(Me.dtpCusBirthday)
        Me.palMainCus.Controls.Add(Me.txtCusCity)
        Me.palMainCus.Controls.Add(Me.cmbCusSex)
        Me.palMainCus.Controls.Add(Me.comCusClevel)
        Me.palMainCus.Controls.Add(Me.btnCusCancle)
        Me.palMainCus.Controls.Add(Me.btnCusSave)
        Me.palMainCus.Controls.Add(Me.btnCusAdd)
        Me.palMainCus.Controls.Add(Me.btnCusEof)
        Me.palMainCus.Controls.Add(Me.btnCusNext)
        Me.palMainCus.Controls.Add(Me.btnCusPrevious)
        Me.palMainCus.Controls.Add(Me.btnCusFirst)
        Me.palMainCus.Controls.Add(Me.labCusMemory)
        Me.palMainCus.Controls.Add(Me.labCusLove)
        Me.palMainCus.Controls.Add(Me.rtxtCusRemark)
        Me.palMainCus.Controls.Add(Me.rtxtCusLove)
        Me.palMainCus.Controls.Add(Me.txtCusWeb)
        Me.palMainCus.Controls.Add(Me.labCusWeb)
        Me.palMainCus.Controls.Add(Me.labCusBirthday)
        Me.palMainCus.Controls.Add(Me.labCusSex)
        Me.palMainCus.Controls.Add(Me.txtCusMsn)
        Me.palMainCus.Controls.Add(Me.labCusMsn)
        Me.palMainCus.Controls.Add(Me.txtCusQQ)
        Me.palMainCus.Controls.Add(Me.labCusQQ)
        Me.palMainCus.Controls.Add(Me.txtCusEmail)
        Me.palMainCus.Controls.Add(Me.labCusEmail)
        Me.palMainCus.Controls.Add(Me.txtCusPost)
        Me.palMainCus.Controls.Add(Me.labCusPostcode)
        Me.palMainCus.Controls.Add(Me.txtCusAddress)
        Me.palMainCus.Controls.Add(Me.labCusAdress)
        Me.palMainCus.Controls.Add(Me.txtCusMobile)
        Me.palMainCus.Controls.Add(Me.labCusMobile)
        Me.palMainCus.Controls.Add(Me.txtCusFax)
        Me.palMainCus.Controls.Add(Me.labCusFax)
        Me.palMainCus.Controls.Add(Me.txtCusHeadship)
        Me.palMainCus.Controls.Add(Me.labCusHeadship)
        Me.palMainCus.Controls.Add(Me.txtCusCom)
        Me.palMainCus.Controls.Add(Me.labCusCom)
        Me.palMainCus.Controls.Add(Me.labCusCity)
        Me.palMainCus.Controls.Add(Me.txtCusPhone)
        Me.palMainCus.Controls.Add(Me.labCusTel)
        Me.palMainCus.Controls.Add(Me.txtCusName)
        Me.palMainCus.Controls.Add(Me.labCusName)
        Me.palMainCus.Controls.Add(Me.labCusNoauto)
        Me.palMainCus.Controls.Add(Me.txtCusID)
        Me.palMainCus.Controls.Add(Me.labCusID)
        Me.palMainCus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.palMainCus.Location = New System.Drawing.Point(1, 1)
        Me.palMainCus.Name = "palMainCus"
        Me.palMainCus.Size = New System.Drawing.Size(622, 605)
        Me.palMainCus.TabIndex = 61
        '
        'btnCusFind
        '
        Me.btnCusFind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCusFind.Location = New System.Drawing.Point(450, 526)
        Me.btnCusFind.Name = "btnCusFind"
        Me.btnCusFind.Size = New System.Drawing.Size(68, 23)
        Me.btnCusFind.TabIndex = 62
        Me.btnCusFind.Text = "查询(&Q)"
        Me.btnCusFind.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(Resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(588, 114)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.TabIndex = 61
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Image = CType(Resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(193, 113)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.TabIndex = 60
        Me.PictureBox1.TabStop = False
        '
        'txtTellogID
        '
        Me.txtTellogID.Location = New System.Drawing.Point(37, 295)
        Me.txtTellogID.Name = "txtTellogID"
        Me.txtTellogID.Size = New System.Drawing.Size(100, 21)
        Me.txtTellogID.TabIndex = 59
        Me.txtTellogID.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(554, 85)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 58
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "否"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(485, 85)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 57
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "是" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'cmbCusZJ
        '
        Me.cmbCusZJ.FormattingEnabled = True
        Me.cmbCusZJ.Items.AddRange(New Object() {"身份证", "学生证"})
        Me.cmbCusZJ.Location = New System.Drawing.Point(285, 83)
        Me.cmbCusZJ.Name = "cmbCusZJ"
        Me.cmbCusZJ.Size = New System.Drawing.Size(110, 20)
        Me.cmbCusZJ.TabIndex = 9
        Me.cmbCusZJ.Text = "身份证"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(415, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "生日提醒："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "证件类型："
        '
        'txtzhengjian
        '
        Me.txtzhengjian.BackColor = System.Drawing.SystemColors.Window
        Me.txtzhengjian.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtzhengjian.ForeColor = System.Drawing.Color.Red
        Me.txtzhengjian.Location = New System.Drawing.Point(90, 83)
        Me.txtzhengjian.MaxLength = 20
        Me.txtzhengjian.Name = "txtzhengjian"
        Me.txtzhengjian.Size = New System.Drawing.Size(110, 21)
        Me.txtzhengjian.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "证件号码："
        '
        'labClevel
        '
        Me.labClevel.AutoSize = True
        Me.labClevel.Location = New System.Drawing.Point(416, 19)
        Me.labClevel.Name = "labClevel"
        Me.labClevel.Size = New System.Drawing.Size(65, 12)
        Me.labClevel.TabIndex = 51
        Me.labClevel.Text = "客户级别："
        '
        'dtpCusBirthday
        '
        Me.dtpCusBirthday.CustomFormat = "yyyy-MM-dd"
        Me.dtpCusBirthday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCusBirthday.Location = New System.Drawing.Point(481, 52)
        Me.dtpCusBirthday.Name = "dtpCusBirthday"
        Me.dtpCusBirthday.Size = New System.Drawing.Size(110, 21)
        Me.dtpCusBirthday.TabIndex = 8
        Me.dtpCusBirthday.Value = New Date(2008, 5, 26, 0, 0, 0, 0)
        '
        'txtCusCity
        '
        Me.txtCusCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusCity.Location = New System.Drawing.Point(479, 232)
        Me.txtCusCity.MaxLength = 50
        Me.txtCusCity.Name = "txtCusCity"
        Me.txtCusCity.Size = New System.Drawing.Size(110, 21)
        Me.txtCusCity.TabIndex = 49
        '
        'cmbCusSex
        '
        Me.cmbCusSex.FormattingEnabled = True
        Me.cmbCusSex.Items.AddRange(New Object() {"男", "女"})
        Me.cmbCusSex.Location = New System.Drawing.Point(285, 52)
        Me.cmbCusSex.Name = "cmbCusSex"
        Me.cmbCusSex.Size = New System.Drawing.Size(110, 20)
        Me.cmbCusSex.TabIndex = 7
        Me.cmbCusSex.Text = "男"
        '
        'comCusClevel
        '
        Me.comCusClevel.FormattingEnabled = True
        Me.comCusClevel.Location = New System.Drawing.Point(481, 17)
        Me.comCusClevel.Name = "comCusClevel"
        Me.comCusClevel.Size = New System.Drawing.Size(110, 20)
        Me.comCusClevel.TabIndex = 5
        Me.comCusClevel.Text = "VIP客户"
        '
        'btnCusCancle
        '
        Me.btnCusCancle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCusCancle.Location = New System.Drawing.Point(521, 526)
        Me.btnCusCancle.Name = "btnCusCancle"
        Me.btnCusCancle.Size = New System.Drawing.Size(68, 23)
        Me.btnCusCancle.TabIndex = 46
        Me.btnCusCancle.Text = "删除(&D)"
        Me.btnCusCancle.UseVisualStyleBackColor = True
        '
        'btnCusSave
        '
        Me.btnCusSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCusSave.Location = New System.Drawing.Point(379, 526)
        Me.btnCusSave.Name = "btnCusSave"
        Me.btnCusSave.Size = New System.Drawing.Size(68, 23)
        Me.btnCusSave.TabIndex = 45
        Me.btnCusSave.Text = "保存(&S)"
        Me.btnCusSave.UseVisualStyleBackColor = True
        '
        'btnCusAdd
        '
        Me.btnCusAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCusAdd.Location = New System.Drawing.Point(308, 526)
        Me.btnCusAdd.Name = "btnCusAdd"
        Me.btnCusAdd.Size = New System.Drawing.Size(68, 23)
        Me.btnCusAdd.TabIndex = 44
        Me.btnCusAdd.Text = "增加(&A)"
        Me.btnCusAdd.UseVisualStyleBackColor = True
        '
        'btnCusEof
        '
        Me.btnCusEof.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCusEof.Location = New System.Drawing.Point(237, 526)
        Me.btnCusEof.Name = "btnCusEof"
        Me.btnCusEof.Size = New System.Drawing.Size(68, 23)
        Me.btnCusEof.TabIndex = 43
        Me.btnCusEof.Text = "尾个(&E)"
        Me.btnCusEof.UseVisualStyleBackColor = True
        '
        'btnCusNext
        '
        Me.btnCusNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCusNext.Location = New System.Drawing.Point(166, 526)
        Me.btnCusNext.Name = "btnCusNext"
        Me.btnCusNext.Size = New System.Drawing.Size(68, 23)
        Me.btnCusNext.TabIndex = 42
        Me.btnCusNext.Text = "下一个(&N)"
        Me.btnCusNext.UseVisualStyleBackColor = True
        '
        'btnCusPrevious
        '
        Me.btnCusPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCusPrevious.Location = New System.Drawing.Point(95, 526)
        Me.btnCusPrevious.Name = "btnCusPrevious"
        Me.btnCusPrevious.Size = New System.Drawing.Size(68, 23)
        Me.btnCusPrevious.TabIndex = 41
        Me.btnCusPrevious.Text = "上一个(&R)"
        Me.btnCusPrevious.UseVisualStyleBackColor = True
        '
        'btnCusFirst
        '
        Me.btnCusFirst.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCusFirst.Location = New System.Drawing.Point(24, 526)
        Me.btnCusFirst.Name = "btnCusFirst"
        Me.btnCusFirst.Size = New System.Drawing.Size(68, 23)
        Me.btnCusFirst.TabIndex = 40
        Me.btnCusFirst.Text = "首个(&F)"
        Me.btnCusFirst.UseVisualStyleBackColor = True
        '
        'labCusMemory
        '
        Me.labCusMemory.AutoSize = True
        Me.labCusMemory.Location = New System.Drawing.Point(287, 429)
        Me.labCusMemory.Name = "labCusMemory"
        Me.labCusMemory.Size = New System.Drawing.Size(65, 12)
        Me.labCusMemory.TabIndex = 39
        Me.labCusMemory.Text = "备注信息："
        '
        'labCusLove
        '
        Me.labCusLove.AutoSize = True
        Me.labCusLove.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labCusLove.Location = New System.Drawing.Point(291, 305)
        Me.labCusLove.Name = "labCusLove"
        Me.labCusLove.Size = New System.Drawing.Size(65, 12)
        Me.labCusLove.TabIndex = 38
        Me.labCusLove.Text = "个人爱好："
        '
        'rtxtCusRemark
        '
        Me.rtxtCusRemark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtxtCusRemark.Location = New System.Drawing.Point(26, 451)
        Me.rtxtCusRemark.MaxLength = 500
        Me.rtxtCusRemark.Name = "rtxtCusRemark"
        Me.rtxtCusRemark.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedHorizontal
        Me.rtxtCusRemark.Size = New System.Drawing.Size(563, 62)
        Me.rtxtCusRemark.TabIndex = 37
        Me.rtxtCusRemark.Text = ""
        '
        'rtxtCusLove
        '
        Me.rtxtCusLove.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtxtCusLove.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.rtxtCusLove.Location = New System.Drawing.Point(27, 326)
        Me.rtxtCusLove.MaxLength = 500
        Me.rtxtCusLove.Name = "rtxtCusLove"
        Me.rtxtCusLove.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedHorizontal
        Me.rtxtCusLove.Size = New System.Drawing.Size(563, 95)
        Me.rtxtCusLove.TabIndex = 36
        Me.rtxtCusLove.Text = ""
        '
        'txtCusWeb
        '
        Me.txtCusWeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusWeb.Location = New System.Drawing.Point(90, 269)
        Me.txtCusWeb.MaxLength = 100
        Me.txtCusWeb.Name = "txtCusWeb"
        Me.txtCusWeb.Size = New System.Drawing.Size(308, 21)
        Me.txtCusWeb.TabIndex = 35
        '
        'labCusWeb
        '
        Me.labCusWeb.AutoSize = True
        Me.labCusWeb.Location = New System.Drawing.Point(25, 273)
        Me.labCusWeb.Name = "labCusWeb"
        Me.labCusWeb.Size = New System.Drawing.Size(65, 12)
        Me.labCusWeb.TabIndex = 34
        Me.labCusWeb.Text = "公司网址："
        '
        'labCusBirthday
        '
        Me.labCusBirthday.AutoSize = True
        Me.labCusBirthday.Location = New System.Drawing.Point(415, 55)
        Me.labCusBirthday.Name = "labCusBirthday"
        Me.labCusBirthday.Size = New System.Drawing.Size(65, 12)
        Me.labCusBirthday.TabIndex = 32
        Me.labCusBirthday.Text = "生    日："
        '
        'labCusSex
        '
        Me.labCusSex.AutoSize = True
        Me.labCusSex.Location = New System.Drawing.Point(220, 55)
        Me.labCusSex.Name = "labCusSex"
        Me.labCusSex.Size = New System.Drawing.Size(65, 12)
        Me.labCusSex.TabIndex = 30
        Me.labCusSex.Text = "性    别："
        '
        'txtCusMsn
        '
        Me.txtCusMsn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusMsn.Location = New System.Drawing.Point(481, 151)
        Me.txtCusMsn.MaxLength = 50
        Me.txtCusMsn.Name = "txtCusMsn"
        Me.txtCusMsn.Size = New System.Drawing.Size(110, 21)
        Me.txtCusMsn.TabIndex = 29
        '
        'labCusMsn
        '
        Me.labCusMsn.AutoSize = True
        Me.labCusMsn.Location = New System.Drawing.Point(416, 155)
        Me.labCusMsn.Name = "labCusMsn"
        Me.labCusMsn.Size = New System.Drawing.Size(65, 12)
        Me.labCusMsn.TabIndex = 28
        Me.labCusMsn.Text = "M S N 号："
        '
        'txtCusQQ
        '
        Me.txtCusQQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusQQ.Location = New System.Drawing.Point(285, 151)
        Me.txtCusQQ.MaxLength = 20
        Me.txtCusQQ.Name = "txtCusQQ"
        Me.txtCusQQ.Size = New System.Drawing.Size(110, 21)
        Me.txtCusQQ.TabIndex = 27
        '
        'labCusQQ
        '
        Me.labCusQQ.AutoSize = True
        Me.labCusQQ.Location = New System.Drawing.Point(220, 155)
        Me.labCusQQ.Name = "labCusQQ"
        Me.labCusQQ.Size = New System.Drawing.Size(65, 12)
        Me.labCusQQ.TabIndex = 26
        Me.labCusQQ.Text = "Q Q 号码："
        '
        'txtCusEmail
        '
        Me.txtCusEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusEmail.Location = New System.Drawing.Point(90, 151)
        Me.txtCusEmail.MaxLength = 100
        Me.txtCusEmail.Name = "txtCusEmail"
        Me.txtCusEmail.Size = New System.Drawing.Size(110, 21)
        Me.txtCusEmail.TabIndex = 25
        '
        'labCusEmail
        '
        Me.labCusEmail.AutoSize = True
        Me.labCusEmail.Location = New System.Drawing.Point(25, 155)
        Me.labCusEmail.Name = "labCusEmail"
        Me.labCusEmail.Size = New System.Drawing.Size(65, 12)
        Me.labCusEmail.TabIndex = 24
        Me.labCusEmail.Text = "电子邮件："
        '
        'txtCusPost
        '
        Me.txtCusPost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusPost.Location = New System.Drawing.Point(480, 269)
        Me.txtCusPost.MaxLength = 10
        Me.txtCusPost.Name = "txtCusPost"
        Me.txtCusPost.Size = New System.Drawing.Size(110, 21)
        Me.txtCusPost.TabIndex = 23
        '
        'labCusPostcode
        '
        Me.labCusPostcode.AutoSize = True
        Me.labCusPostcode.Location = New System.Drawing.Point(415, 273)
        Me.labCusPostcode.Name = "labCusPostcode"
        Me.labCusPostcode.Size = New System.Drawing.Size(65, 12)
        Me.labCusPostcode.TabIndex = 22
        Me.labCusPostcode.Text = "邮政编码："
        '
        'txtCusAddress
        '
        Me.txtCusAddress.AcceptsReturn = True
        Me.txtCusAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusAddress.Location = New System.Drawing.Point(90, 231)
        Me.txtCusAddress.MaxLength = 200
        Me.txtCusAddress.Name = "txtCusAddress"
        Me.txtCusAddress.Size = New System.Drawing.Size(308, 21)
        Me.txtCusAddress.TabIndex = 19
        '
        'labCusAdress
        '
        Me.labCusAdress.AutoSize = True
        Me.labCusAdress.Location = New System.Drawing.Point(25, 235)
        Me.labCusAdress.Name = "labCusAdress"
        Me.labCusAdress.Size = New System.Drawing.Size(65, 12)
        Me.labCusAdress.TabIndex = 18
        Me.labCusAdress.Text = "通讯地址："
        '
        'txtCusMobile
        '
        Me.txtCusMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusMobile.Location = New System.Drawing.Point(481, 116)
        Me.txtCusMobile.MaxLength = 22
        Me.txtCusMobile.Name = "txtCusMobile"
        Me.txtCusMobile.Size = New System.Drawing.Size(105, 21)
        Me.txtCusMobile.TabIndex = 2
        '
        'labCusMobile
        '
        Me.labCusMobile.AutoSize = True
        Me.labCusMobile.Location = New System.Drawing.Point(416, 120)
        Me.labCusMobile.Name = "labCusMobile"
        Me.labCusMobile.Size = New System.Drawing.Size(65, 12)
        Me.labCusMobile.TabIndex = 16
        Me.labCusMobile.Text = "手    机："
        '
        'txtCusFax
        '
        Me.txtCusFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusFax.Location = New System.Drawing.Point(285, 116)
        Me.txtCusFax.MaxLength = 22
        Me.txtCusFax.Name = "txtCusFax"
        Me.txtCusFax.Size = New System.Drawing.Size(110, 21)
        Me.txtCusFax.TabIndex = 3
        '
        'labCusFax
        '
        Me.labCusFax.AutoSize = True
        Me.labCusFax.Location = New System.Drawing.Point(220, 120)
        Me.labCusFax.Name = "labCusFax"
        Me.labCusFax.Size = New System.Drawing.Size(65, 12)
        Me.labCusFax.TabIndex = 14
        Me.labCusFax.Text = "传真号码："
        '
        'txtCusHeadship
        '
        Me.txtCusHeadship.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusHeadship.Location = New System.Drawing.Point(480, 192)
        Me.txtCusHeadship.MaxLength = 20
        Me.txtCusHeadship.Name = "txtCusHeadship"
        Me.txtCusHeadship.Size = New System.Drawing.Size(110, 21)
        Me.txtCusHeadship.TabIndex = 13
        '
        'labCusHeadship
        '
        Me.labCusHeadship.AutoSize = True
        Me.labCusHeadship.Location = New System.Drawing.Point(416, 196)
        Me.labCusHeadship.Name = "labCusHeadship"
        Me.labCusHeadship.Size = New System.Drawing.Size(65, 12)
        Me.labCusHeadship.TabIndex = 12
        Me.labCusHeadship.Text = "职    务："
        '
        'txtCusCom
        '
        Me.txtCusCom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusCom.Location = New System.Drawing.Point(90, 192)
        Me.txtCusCom.MaxLength = 200
        Me.txtCusCom.Name = "txtCusCom"
        Me.txtCusCom.Size = New System.Drawing.Size(307, 21)
        Me.txtCusCom.TabIndex = 11
        '
        'labCusCom
        '
        Me.labCusCom.AutoSize = True
        Me.labCusCom.Location = New System.Drawing.Point(24, 196)
        Me.labCusCom.Name = "labCusCom"
        Me.labCusCom.Size = New System.Drawing.Size(65, 12)
        Me.labCusCom.TabIndex = 10
        Me.labCusCom.Text = "公司名称："
        '
        'labCusCity
        '
        Me.labCusCity.AutoSize = True
        Me.labCusCity.Location = New System.Drawing.Point(415, 235)
        Me.labCusCity.Name = "labCusCity"
        Me.labCusCity.Size = New System.Drawing.Size(65, 12)
        Me.labCusCity.TabIndex = 8
        Me.labCusCity.Text = "省份城市："
        '
        'txtCusPhone
        '
        Me.txtCusPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusPhone.Location = New System.Drawing.Point(90, 116)
        Me.txtCusPhone.MaxLength = 22
        Me.txtCusPhone.Name = "txtCusPhone"
        Me.txtCusPhone.Size = New System.Drawing.Size(100, 21)
        Me.txtCusPhone.TabIndex = 1
        '
        'labCusTel
        '
        Me.labCusTel.AutoSize = True
        Me.labCusTel.Location = New System.Drawing.Point(25, 120)
        Me.labCusTel.Name = "labCusTel"
        Me.labCusTel.Size = New System.Drawing.Size(65, 12)
        Me.labCusTel.TabIndex = 6
        Me.labCusTel.Text = "联系电话："
        '
        'txtCusName
        '
        Me.txtCusName.BackColor = System.Drawing.SystemColors.Window
        Me.txtCusName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusName.ForeColor = System.Drawing.Color.Red
        Me.txtCusName.Location = New System.Drawing.Point(90, 51)
        Me.txtCusName.MaxLength = 20
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(110, 21)
        Me.txtCusName.TabIndex = 6
        '
        'labCusName
        '
        Me.labCusName.AutoSize = True
        Me.labCusName.Location = New System.Drawing.Point(25, 55)
        Me.labCusName.Name = "labCusName"
        Me.labCusName.Size = New System.Drawing.Size(65, 12)
        Me.labCusName.TabIndex = 4
        Me.labCusName.Text = "客户姓名："
        '
        'labCusNoauto
        '
        Me.labCusNoauto.AutoSize = True
        Me.labCusNoauto.Location = New System.Drawing.Point(288, 21)
        Me.labCusNoauto.Name = "labCusNoauto"
        Me.labCusNoauto.Size = New System.Drawing.Size(113, 12)
        Me.labCusNoauto.TabIndex = 2
        Me.labCusNoauto.Text = "（由系统自动产生）"
        '
        'txtCusID
        '
        Me.txtCusID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCusID.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtCusID.Location = New System.Drawing.Point(90, 17)
        Me.txtCusID.Name = "txtCusID"
        Me.txtCusID.ReadOnly = True
        Me.txtCusID.Size = New System.Drawing.Size(195, 21)
        Me.txtCusID.TabIndex = 4
        '
        'labCusID
        '
        Me.labCusID.AutoSize = True
        Me.labCusID.Location = New System.Drawing.Point(25, 14)
        Me.labCusID.Name = "labCusID"
        Me.labCusID.Size = New System.Drawing.Size(65, 12)
        Me.labCusID.TabIndex = 0
        Me.labCusID.Text = "客户编号："
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "客户资料"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.DataGridViewYY)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(624, 607)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'DataGridViewYY
        '
        Me.DataGridViewYY.AllowUserToAddRows = False
        Me.DataGridViewYY.AllowUserToDeleteRows = False
        Me.DataGridViewYY.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewYY.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewYY.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewYY.ContextMenuStrip = Me.ContextMenuStripYY
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewYY.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewYY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewYY.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewYY.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewYY.Name = "DataGridViewYY"
        Me.DataGridViewYY.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewYY.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewYY.RowHeadersWidth = 26
        Me.DataGridViewYY.RowTemplate.Height = 23
        Me.DataGridViewYY.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewYY.Size = New System.Drawing.Size(622, 605)
        Me.DataGridViewYY.TabIndex = 0
        '
        'ContextMenuStripYY
        '
        Me.ContextMenuStripYY.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.addYYToolStripMenuItem, Me.editYYToolStripMenuItem, Me.delYYToolStripMenuItem, Me.ToolStripSeparator3, Me.刷新ToolStripMenuItem})
        Me.ContextMenuStripYY.Name = "ContextMenuStripYY"
        Me.ContextMenuStripYY.Size = New System.Drawing.Size(95, 98)
        '
        'addYYToolStripMenuItem
        '
        Me.addYYToolStripMenuItem.Image = CType(Resources.GetObject("addYYToolStripMenuItem.Image"), System.Drawing.Image)
        Me.addYYToolStripMenuItem.Name = "addYYToolStripMenuItem"
        Me.addYYToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.addYYToolStripMenuItem.Text = "增加"
        '
        'editYYToolStripMenuItem
        '
        Me.editYYToolStripMenuItem.Image = CType(Resources.GetObject("editYYToolStripMenuItem.Image"), System.Drawing.Image)
        Me.editYYToolStripMenuItem.Name = "editYYToolStripMenuItem"
        Me.editYYToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.editYYToolStripMenuItem.Text = "编辑"
        '
        'delYYToolStripMenuItem
        '
        Me.delYYToolStripMenuItem.Image = CType(Resources.GetObject("delYYToolStripMenuItem.Image"), System.Drawing.Image)
        Me.delYYToolStripMenuItem.Name = "delYYToolStripMenuItem"
        Me.delYYToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.delYYToolStripMenuItem.Text = "删除"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(91, 6)
        '
        '刷新ToolStripMenuItem
        '
        Me.刷新ToolStripMenuItem.Name = "刷新ToolStripMenuItem"
        Me.刷新ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.刷新ToolStripMenuItem.Text = "刷新"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "预约情况"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.DataGridViewOrder)
        Me.TabControlPanel3.Controls.Add(Me.ExpandableSplitter1)
        Me.TabControlPanel3.Controls.Add(Me.GroupPanel1)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(624, 607)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'DataGridViewOrder
        '
        Me.DataGridViewOrder.AllowUserToAddRows = False
        Me.DataGridViewOrder.AllowUserToDeleteRows = False
        Me.DataGridViewOrder.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewOrder.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewOrder.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewOrder.ContextMenuStrip = Me.ContextMenuStripOrder
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewOrder.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewOrder.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewOrder.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewOrder.MultiSelect = False
        Me.DataGridViewOrder.Name = "DataGridViewOrder"
        Me.DataGridViewOrder.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewOrder.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewOrder.RowTemplate.Height = 23
        Me.DataGridViewOrder.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewOrder.Size = New System.Drawing.Size(622, 453)
        Me.DataGridViewOrder.TabIndex = 3
        '
        'ContextMenuStripOrder
        '
        Me.ContextMenuStripOrder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuOrderAdd, Me.ToolStripMenuOrderEdit, Me.ToolStripMenuOrderDel, Me.ToolStripSeparator4, Me.ToolStripMenuItemOrderRefref})
        Me.ContextMenuStripOrder.Name = "ContextMenuStripYY"
        Me.ContextMenuStripOrder.Size = New System.Drawing.Size(95, 98)
        '
        'ToolStripMenuOrderAdd
        '
        Me.ToolStripMenuOrderAdd.Image = CType(Resources.GetObject("ToolStripMenuOrderAdd.Image"), System.Drawing.Image)
        Me.ToolStripMenuOrderAdd.Name = "ToolStripMenuOrderAdd"
        Me.ToolStripMenuOrderAdd.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuOrderAdd.Text = "增加"
        '
        'ToolStripMenuOrderEdit
        '
        Me.ToolStripMenuOrderEdit.Image = CType(Resources.GetObject("ToolStripMenuOrderEdit.Image"), System.Drawing.Image)
        Me.ToolStripMenuOrderEdit.Name = "ToolStripMenuOrderEdit"
        Me.ToolStripMenuOrderEdit.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuOrderEdit.Text = "编辑"
        '
        'ToolStripMenuOrderDel
        '
        Me.ToolStripMenuOrderDel.Image = CType(Resources.GetObject("ToolStripMenuOrderDel.Image"), System.Drawing.Image)
        Me.ToolStripMenuOrderDel.Name = "ToolStripMenuOrderDel"
        Me.ToolStripMenuOrderDel.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuOrderDel.Text = "删除"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(91, 6)
        '
        'ToolStripMenuItemOrderRefref
        '
        Me.ToolStripMenuItemOrderRefref.Name = "ToolStripMenuItemOrderRefref"
        Me.ToolStripMenuItemOrderRefref.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItemOrderRefref.Text = "刷新"
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpandableSplitter1.ExpandableControl = Me.GroupPanel1
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(1, 454)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(622, 11)
        Me.ExpandableSplitter1.TabIndex = 2
        Me.ExpandableSplitter1.TabStop = False
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.DataGridViewOrderList)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupPanel1.Location = New System.Drawing.Point(1, 465)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(622, 141)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Solid]
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 1
        Me.GroupPanel1.Text = "订单详细"
        Me.GroupPanel1.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'DataGridViewOrderList
        '
        Me.DataGridViewOrderList.AllowUserToDeleteRows = False
        Me.DataGridViewOrderList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewOrderList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewOrderList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewOrderList.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewOrderList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewOrderList.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewOrderList.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewOrderList.Name = "DataGridViewOrderList"
        Me.DataGridViewOrderList.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewOrderList.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewOrderList.RowTemplate.Height = 23
        Me.DataGridViewOrderList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewOrderList.Size = New System.Drawing.Size(616, 117)
        Me.DataGridViewOrderList.TabIndex = 2
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "销售清单"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.DataGridViewBF)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(624, 607)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'DataGridViewBF
        '
        Me.DataGridViewBF.AllowUserToAddRows = False
        Me.DataGridViewBF.AllowUserToDeleteRows = False
        Me.DataGridViewBF.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewBF.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewBF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewBF.ContextMenuStrip = Me.ContextMenuStripBF
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewBF.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewBF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewBF.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewBF.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewBF.MultiSelect = False
        Me.DataGridViewBF.Name = "DataGridViewBF"
        Me.DataGridViewBF.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewBF.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewBF.RowHeadersWidth = 26
        Me.DataGridViewBF.RowTemplate.Height = 23
        Me.DataGridViewBF.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewBF.Size = New System.Drawing.Size(622, 605)
        Me.DataGridViewBF.TabIndex = 0
        '
        'ContextMenuStripBF
        '
        Me.ContextMenuStripBF.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.addBFToolStripMenuItem, Me.editBFToolStripMenuItem, Me.delBFToolStripMenuItem, Me.ToolStripSeparator2, Me.reBFToolStripMenuItem})
        Me.ContextMenuStripBF.Name = "ContextMenuStripBF"
        Me.ContextMenuStripBF.Size = New System.Drawing.Size(95, 98)
        '
        'addBFToolStripMenuItem
        '
        Me.addBFToolStripMenuItem.Image = CType(Resources.GetObject("addBFToolStripMenuItem.Image"), System.Drawing.Image)
        Me.addBFToolStripMenuItem.Name = "addBFToolStripMenuItem"
        Me.addBFToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.addBFToolStripMenuItem.Text = "增加"
        '
        'editBFToolStripMenuItem
        '
        Me.editBFToolStripMenuItem.Image = CType(Resources.GetObject("editBFToolStripMenuItem.Image"), System.Drawing.Image)
        Me.editBFToolStripMenuItem.Name = "editBFToolStripMenuItem"
        Me.editBFToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.editBFToolStripMenuItem.Text = "编辑"
        '
        'delBFToolStripMenuItem
        '
        Me.delBFToolStripMenuItem.Image = CType(Resources.GetObject("delBFToolStripMenuItem.Image"), System.Drawing.Image)
        Me.delBFToolStripMenuItem.Name = "delBFToolStripMenuItem"
        Me.delBFToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.delBFToolStripMenuItem.Text = "删除"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(91, 6)
        '
        'reBFToolStripMenuItem
        '
        Me.reBFToolStripMenuItem.Name = "reBFToolStripMenuItem"
        Me.reBFToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.reBFToolStripMenuItem.Text = "刷新"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "拜访记录"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.DataGridViewLXR)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(624, 607)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'DataGridViewLXR
        '
        Me.DataGridViewLXR.AllowUserToAddRows = False
        Me.DataGridViewLXR.AllowUserToDeleteRows = False
        Me.DataGridViewLXR.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLXR.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewLXR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewLXR.ContextMenuStrip = Me.ContextMenuStripLXR
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewLXR.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewLXR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewLXR.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewLXR.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewLXR.MultiSelect = False
        Me.DataGridViewLXR.Name = "DataGridViewLXR"
        Me.DataGridViewLXR.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLXR.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewLXR.RowHeadersWidth = 26
        Me.DataGridViewLXR.RowTemplate.Height = 23
        Me.DataGridViewLXR.SelectAllSignVisible = False
        Me.DataGridViewLXR.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewLXR.Size = New System.Drawing.Size(622, 605)
        Me.DataGridViewLXR.TabIndex = 1
        '
        'ContextMenuStripLXR
        '
        Me.ContextMenuStripLXR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemLXRAdd, Me.ToolStripMenuItemLXREdit, Me.ToolStripMenuItemLXRDel, Me.ToolStripSeparator1, Me.ToolStripMenuItemLXRRef})
        Me.ContextMenuStripLXR.Name = "ContextMenuStrip1"
        Me.ContextMenuStripLXR.Size = New System.Drawing.Size(95, 98)
        '
        'ToolStripMenuItemLXRAdd
        '
        Me.ToolStripMenuItemLXRAdd.Image = CType(Resources.GetObject("ToolStripMenuItemLXRAdd.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemLXRAdd.Name = "ToolStripMenuItemLXRAdd"
        Me.ToolStripMenuItemLXRAdd.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItemLXRAdd.Text = "新增"
        '
        'ToolStripMenuItemLXREdit
        '
        Me.ToolStripMenuItemLXREdit.Image = CType(Resources.GetObject("ToolStripMenuItemLXREdit.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemLXREdit.Name = "ToolStripMenuItemLXREdit"
        Me.ToolStripMenuItemLXREdit.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItemLXREdit.Text = "编辑"
        '
        'ToolStripMenuItemLXRDel
        '
        Me.ToolStripMenuItemLXRDel.Image = CType(Resources.GetObject("ToolStripMenuItemLXRDel.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemLXRDel.Name = "ToolStripMenuItemLXRDel"
        Me.ToolStripMenuItemLXRDel.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItemLXRDel.Text = "删除"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(91, 6)
        '
        'ToolStripMenuItemLXRRef
        '
        Me.ToolStripMenuItemLXRRef.Name = "ToolStripMenuItemLXRRef"
        Me.ToolStripMenuItemLXRRef.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItemLXRRef.Text = "刷新"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "联系人信息"
        '
        'frmCus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 633)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmCus"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "客户资料及购买情况"
        Me.TopMost = True
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.PanelTHRemark.ResumeLayout(False)
        Me.PanelTHRemark.PerformLayout()
        CType(Me.DataGridViewTH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripTH.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.palMainCus.ResumeLayout(False)
        Me.palMainCus.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.DataGridViewYY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripYY.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.DataGridViewOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripOrder.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.DataGridViewOrderList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.DataGridViewBF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripBF.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.DataGridViewLXR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripLXR.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
