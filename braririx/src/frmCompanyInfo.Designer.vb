<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyInfo
    Inherits _lanteFen.FormCss

    'Windows 窗体中的 Dispose 在清理组件列表时被重写。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents t_tel As _lanteFen.myTextBox
    Friend WithEvents t_mail As _lanteFen.myTextBox
    Friend WithEvents t_fax As _lanteFen.myTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_web As _lanteFen.myTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_company As _lanteFen.myTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_companyaddr As _lanteFen.myTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.t_fax = New _lanteFen.myTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.t_web = New _lanteFen.myTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_mail = New _lanteFen.myTextBox
        Me.label = New System.Windows.Forms.Label
        Me.t_companyaddr = New _lanteFen.myTextBox
        Me.t_tel = New _lanteFen.myTextBox
        Me.t_company = New _lanteFen.myTextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(24, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 332
        Me.Label16.Text = "公司地址："
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(24, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 331
        Me.Label15.Text = "公司名称："
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(24, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 334
        Me.Label8.Text = "客服电话："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.t_fax)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.t_web)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.t_mail)
        Me.GroupBox1.Controls.Add(Me.label)
        Me.GroupBox1.Controls.Add(Me.t_companyaddr)
        Me.GroupBox1.Controls.Add(Me.t_tel)
        Me.GroupBox1.Controls.Add(Me.t_company)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 288)
        Me.GroupBox1.TabIndex = 335
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "基本信息"
        '
        't_fax
        '
        Me.t_fax.Location = New System.Drawing.Point(88, 240)
        Me.t_fax.Name = "t_fax"
        Me.t_fax.Size = New System.Drawing.Size(176, 40)
        Me.t_fax.TabIndex = 529
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(24, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 530
        Me.Label5.Text = "公司传真："
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(16, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 16)
        Me.Label3.TabIndex = 528
        Me.Label3.Text = "*"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(16, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 16)
        Me.Label17.TabIndex = 527
        Me.Label17.Text = "*"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(264, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 526
        Me.Label2.Text = "请输入您常用的邮箱地址"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(264, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 16)
        Me.Label14.TabIndex = 525
        Me.Label14.Text = "区号和分机号码用""-""分隔 "
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(264, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.TabIndex = 524
        Me.Label11.Text = "请正确输入公司名称"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label4.Location = New System.Drawing.Point(24, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(368, 16)
        Me.Label4.TabIndex = 523
        Me.Label4.Text = "56云提示：带*为必填内容，会展示给客户查看"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_web
        '
        Me.t_web.Location = New System.Drawing.Point(88, 200)
        Me.t_web.Name = "t_web"
        Me.t_web.Size = New System.Drawing.Size(176, 40)
        Me.t_web.TabIndex = 341
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(24, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 342
        Me.Label1.Text = "公司网址："
        '
        't_mail
        '
        Me.t_mail.Location = New System.Drawing.Point(88, 160)
        Me.t_mail.Name = "t_mail"
        Me.t_mail.Size = New System.Drawing.Size(176, 40)
        Me.t_mail.TabIndex = 339
        '
        'label
        '
        Me.label.BackColor = System.Drawing.Color.Transparent
        Me.label.ForeColor = System.Drawing.Color.Black
        Me.label.Location = New System.Drawing.Point(24, 176)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(72, 16)
        Me.label.TabIndex = 340
        Me.label.Text = "公司邮箱："
        '
        't_companyaddr
        '
        Me.t_companyaddr.Location = New System.Drawing.Point(88, 80)
        Me.t_companyaddr.Name = "t_companyaddr"
        Me.t_companyaddr.Size = New System.Drawing.Size(176, 40)
        Me.t_companyaddr.TabIndex = 338
        '
        't_tel
        '
        Me.t_tel.Location = New System.Drawing.Point(88, 120)
        Me.t_tel.Name = "t_tel"
        Me.t_tel.Size = New System.Drawing.Size(176, 40)
        Me.t_tel.TabIndex = 337
        '
        't_company
        '
        Me.t_company.Location = New System.Drawing.Point(88, 40)
        Me.t_company.Name = "t_company"
        Me.t_company.Size = New System.Drawing.Size(176, 40)
        Me.t_company.TabIndex = 336
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Controls.Add(Me.b_cancel)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 288)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(416, 56)
        Me.GroupBox2.TabIndex = 336
        Me.GroupBox2.TabStop = False
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(108, 16)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(80, 32)
        Me.b_save.TabIndex = 13
        Me.b_save.Text = "保存"
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(228, 16)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(80, 32)
        Me.b_cancel.TabIndex = 14
        Me.b_cancel.Text = "取消"
        '
        'frmCompanyInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(418, 343)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmCompanyInfo"
        Me.Text = "我的资料维护"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
