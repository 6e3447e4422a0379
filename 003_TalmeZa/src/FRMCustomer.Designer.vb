<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。 
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl20 = New System.Windows.Forms.Label
        Me.lbl19 = New System.Windows.Forms.Label
        Me.lbl18 = New System.Windows.Forms.Label
        Me.lbl17 = New System.Windows.Forms.Label
        Me.lbl16 = New System.Windows.Forms.Label
        Me.lbl15 = New System.Windows.Forms.Label
        Me.lbl14 = New System.Windows.Forms.Label
        Me.lbl13 = New System.Windows.Forms.Label
        Me.lbl12 = New System.Windows.Forms.Label
        Me.lbl11 = New System.Windows.Forms.Label
        Me.lbl10 = New System.Windows.Forms.Label
        Me.lbl09 = New System.Windows.Forms.Label
        Me.lbl08 = New System.Windows.Forms.Label
        Me.lbl07 = New System.Windows.Forms.Label
        Me.lbl06 = New System.Windows.Forms.Label
        Me.lbl05 = New System.Windows.Forms.Label
        Me.lbl04 = New System.Windows.Forms.Label
        Me.lbl03 = New System.Windows.Forms.Label
        Me.lbl02 = New System.Windows.Forms.Label
        Me.lbl01 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "客户姓名"
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.lbl20)
        Me.GroupBox1.Controls.Add(Me.lbl19)
        Me.GroupBox1.Controls.Add(Me.lbl18)
        Me.GroupBox1.Controls.Add(Me.lbl17)
        Me.GroupBox1.Controls.Add(Me.lbl16)
        Me.GroupBox1.Controls.Add(Me.lbl15)
        Me.GroupBox1.Controls.Add(Me.lbl14)
        Me.GroupBox1.Controls.Add(Me.lbl13)
        Me.GroupBox1.Controls.Add(Me.lbl12)
        Me.GroupBox1.Controls.Add(Me.lbl11)
        Me.GroupBox1.Controls.Add(Me.lbl10)
        Me.GroupBox1.Controls.Add(Me.lbl09)
        Me.GroupBox1.Controls.Add(Me.lbl08)
        Me.GroupBox1.Controls.Add(Me.lbl07)
        Me.GroupBox1.Controls.Add(Me.lbl06)
        Me.GroupBox1.Controls.Add(Me.lbl05)
        Me.GroupBox1.Controls.Add(Me.lbl04)
        Me.GroupBox1.Controls.Add(Me.lbl03)
        Me.GroupBox1.Controls.Add(Me.lbl02)
        Me.GroupBox1.Controls.Add(Me.lbl01)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(549, 465)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'lbl20
        '
        Me.lbl20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl20.Location = New System.Drawing.Point(81, 395)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(451, 45)
        Me.lbl20.TabIndex = 51
        Me.lbl20.Text = "Label51"
        '
        'lbl19
        '
        Me.lbl19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl19.Location = New System.Drawing.Point(81, 329)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(451, 46)
        Me.lbl19.TabIndex = 50
        Me.lbl19.Text = "Label50"
        '
        'lbl18
        '
        Me.lbl18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl18.Location = New System.Drawing.Point(432, 287)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(100, 23)
        Me.lbl18.TabIndex = 49
        Me.lbl18.Text = "Label49"
        '
        'lbl17
        '
        Me.lbl17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl17.Location = New System.Drawing.Point(82, 287)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(275, 23)
        Me.lbl17.TabIndex = 47
        Me.lbl17.Text = "Label47"
        '
        'lbl16
        '
        Me.lbl16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl16.Location = New System.Drawing.Point(432, 251)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(100, 23)
        Me.lbl16.TabIndex = 46
        Me.lbl16.Text = "Label46"
        '
        'lbl15
        '
        Me.lbl15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl15.Location = New System.Drawing.Point(82, 251)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(275, 23)
        Me.lbl15.TabIndex = 44
        Me.lbl15.Text = "Label44"
        '
        'lbl14
        '
        Me.lbl14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl14.Location = New System.Drawing.Point(432, 214)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(100, 23)
        Me.lbl14.TabIndex = 43
        Me.lbl14.Text = "Label43"
        '
        'lbl13
        '
        Me.lbl13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl13.Location = New System.Drawing.Point(82, 214)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(275, 23)
        Me.lbl13.TabIndex = 40
        Me.lbl13.Text = "Label40"
        '
        'lbl12
        '
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl12.Location = New System.Drawing.Point(257, 180)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(273, 23)
        Me.lbl12.TabIndex = 39
        Me.lbl12.Text = "Label39"
        '
        'lbl11
        '
        Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl11.Location = New System.Drawing.Point(82, 180)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(100, 23)
        Me.lbl11.TabIndex = 38
        Me.lbl11.Text = "Label38"
        '
        'lbl10
        '
        Me.lbl10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl10.Location = New System.Drawing.Point(257, 149)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(100, 23)
        Me.lbl10.TabIndex = 36
        Me.lbl10.Text = "Label36"
        '
        'lbl09
        '
        Me.lbl09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl09.Location = New System.Drawing.Point(82, 149)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.Size = New System.Drawing.Size(100, 23)
        Me.lbl09.TabIndex = 35
        Me.lbl09.Text = "Label35"
        '
        'lbl08
        '
        Me.lbl08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl08.Location = New System.Drawing.Point(257, 116)
        Me.lbl08.Name = "lbl08"
        Me.lbl08.Size = New System.Drawing.Size(100, 23)
        Me.lbl08.TabIndex = 34
        Me.lbl08.Text = "Label34"
        '
        'lbl07
        '
        Me.lbl07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl07.Location = New System.Drawing.Point(82, 116)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.Size = New System.Drawing.Size(100, 23)
        Me.lbl07.TabIndex = 33
        Me.lbl07.Text = "Label33"
        '
        'lbl06
        '
        Me.lbl06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl06.Location = New System.Drawing.Point(257, 82)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(100, 23)
        Me.lbl06.TabIndex = 32
        Me.lbl06.Text = "Label32"
        '
        'lbl05
        '
        Me.lbl05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl05.Location = New System.Drawing.Point(82, 82)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(100, 23)
        Me.lbl05.TabIndex = 31
        Me.lbl05.Text = "Label31"
        '
        'lbl04
        '
        Me.lbl04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl04.Location = New System.Drawing.Point(257, 49)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(100, 23)
        Me.lbl04.TabIndex = 30
        Me.lbl04.Text = "Label30"
        '
        'lbl03
        '
        Me.lbl03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl03.Location = New System.Drawing.Point(82, 49)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(100, 23)
        Me.lbl03.TabIndex = 29
        Me.lbl03.Text = "Label29"
        '
        'lbl02
        '
        Me.lbl02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl02.Location = New System.Drawing.Point(257, 15)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(100, 23)
        Me.lbl02.TabIndex = 28
        Me.lbl02.Text = "Label28"
        '
        'lbl01
        '
        Me.lbl01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl01.Location = New System.Drawing.Point(82, 15)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(100, 23)
        Me.lbl01.TabIndex = 27
        Me.lbl01.Text = "Label23"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(18, 347)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "个人爱好"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(42, 292)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "城市"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(18, 256)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "通讯地址"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(18, 219)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = "公司名称"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(375, 292)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "邮政编码"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(375, 256)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "公司网址"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(397, 219)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "职务"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 410)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "备注信息"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(199, 185)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "电子邮件"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(36, 185)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "MSN号"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(375, 154)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 12)
        Me.Label11.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(381, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(149, 160)
        Me.Panel1.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(222, 154)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "QQ号"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(42, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "手机"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(222, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "传真"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(42, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "电话"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(199, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "证件号码"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "证件类型"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(222, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "性别"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(199, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "客户级别"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "生日"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(238, 471)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "关闭"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 502)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "客户详情"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents lbl09 As System.Windows.Forms.Label
    Friend WithEvents lbl08 As System.Windows.Forms.Label
    Friend WithEvents lbl07 As System.Windows.Forms.Label
    Friend WithEvents lbl06 As System.Windows.Forms.Label
    Friend WithEvents lbl05 As System.Windows.Forms.Label
    Friend WithEvents lbl04 As System.Windows.Forms.Label
    Friend WithEvents lbl03 As System.Windows.Forms.Label
    Friend WithEvents lbl02 As System.Windows.Forms.Label
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
