<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccount
    Inherits _lanteFen.FormCss

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents r_man As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents b_reg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents r_woman As System.Windows.Forms.RadioButton
    Friend WithEvents t_companyaddr As _lanteFen.myTextBox
    Friend WithEvents t_company As _lanteFen.myTextBox
    Friend WithEvents t_tel As _lanteFen.myTextBox
    Friend WithEvents t_qq As _lanteFen.myTextBox
    Friend WithEvents t_name As _lanteFen.myTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents l_title As System.Windows.Forms.Label
    Friend WithEvents t_mail As _lanteFen.myTextBox
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents t_mob As System.Windows.Forms.Label
    Friend WithEvents t_fax As _lanteFen.myTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents t_web As _lanteFen.myTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents c_DeptProvince As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents c_DeptCounty As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents c_DeptPrefecture As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents x_user As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents x_company As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents b_SaveCompany As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_Exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents t_companymail As _lanteFen.myTextBox
    Friend WithEvents t_companytel As _lanteFen.myTextBox
    Friend WithEvents r_membertype2 As System.Windows.Forms.RadioButton
    Friend WithEvents r_membertype1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents t_opmain As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.t_mob = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.t_name = New _lanteFen.myTextBox
        Me.t_companyaddr = New _lanteFen.myTextBox
        Me.t_company = New _lanteFen.myTextBox
        Me.t_qq = New _lanteFen.myTextBox
        Me.t_tel = New _lanteFen.myTextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.r_woman = New System.Windows.Forms.RadioButton
        Me.r_man = New System.Windows.Forms.RadioButton
        Me.l_title = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.b_reg = New DevExpress.XtraEditors.SimpleButton
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_mail = New _lanteFen.myTextBox
        Me.label = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.t_fax = New _lanteFen.myTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.t_web = New _lanteFen.myTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.t_companymail = New _lanteFen.myTextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.t_companytel = New _lanteFen.myTextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.c_DeptProvince = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.c_DeptCounty = New DevExpress.XtraEditors.ComboBoxEdit
        Me.c_DeptPrefecture = New DevExpress.XtraEditors.ComboBoxEdit
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.x_user = New DevExpress.XtraTab.XtraTabPage
        Me.Label22 = New System.Windows.Forms.Label
        Me.t_opmain = New DevExpress.XtraEditors.MemoEdit
        Me.r_membertype2 = New System.Windows.Forms.RadioButton
        Me.r_membertype1 = New System.Windows.Forms.RadioButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.x_company = New DevExpress.XtraTab.XtraTabPage
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.b_SaveCompany = New DevExpress.XtraEditors.SimpleButton
        Me.b_Exit = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.c_DeptProvince.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_DeptCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_DeptPrefecture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.x_user.SuspendLayout()
        CType(Me.t_opmain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.x_company.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        't_mob
        '
        Me.t_mob.BackColor = System.Drawing.Color.Transparent
        Me.t_mob.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.t_mob.ForeColor = System.Drawing.Color.Blue
        Me.t_mob.Location = New System.Drawing.Point(96, 16)
        Me.t_mob.Name = "t_mob"
        Me.t_mob.Size = New System.Drawing.Size(160, 24)
        Me.t_mob.TabIndex = 347
        Me.t_mob.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(272, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 16)
        Me.Label7.TabIndex = 343
        Me.Label7.Text = "QQ号码可以和用户在线沟通"
        '
        't_name
        '
        Me.t_name.Location = New System.Drawing.Point(88, 48)
        Me.t_name.Name = "t_name"
        Me.t_name.Size = New System.Drawing.Size(176, 40)
        Me.t_name.TabIndex = 2
        '
        't_companyaddr
        '
        Me.t_companyaddr.Location = New System.Drawing.Point(88, 80)
        Me.t_companyaddr.Name = "t_companyaddr"
        Me.t_companyaddr.Size = New System.Drawing.Size(176, 40)
        Me.t_companyaddr.TabIndex = 10
        '
        't_company
        '
        Me.t_company.Location = New System.Drawing.Point(88, 40)
        Me.t_company.Name = "t_company"
        Me.t_company.Size = New System.Drawing.Size(176, 40)
        Me.t_company.TabIndex = 9
        '
        't_qq
        '
        Me.t_qq.Location = New System.Drawing.Point(88, 168)
        Me.t_qq.Name = "t_qq"
        Me.t_qq.Size = New System.Drawing.Size(176, 40)
        Me.t_qq.TabIndex = 6
        '
        't_tel
        '
        Me.t_tel.Location = New System.Drawing.Point(88, 128)
        Me.t_tel.Name = "t_tel"
        Me.t_tel.Size = New System.Drawing.Size(176, 40)
        Me.t_tel.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(24, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 328
        Me.Label16.Text = "公司地址："
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(24, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 326
        Me.Label15.Text = "公司名称："
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(272, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 16)
        Me.Label14.TabIndex = 323
        Me.Label14.Text = "区号和分机号码用""-""分隔 "
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(272, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.TabIndex = 320
        Me.Label11.Text = "请输入您的姓名或昵称"
        '
        'r_woman
        '
        Me.r_woman.Location = New System.Drawing.Point(160, 96)
        Me.r_woman.Name = "r_woman"
        Me.r_woman.Size = New System.Drawing.Size(48, 24)
        Me.r_woman.TabIndex = 318
        Me.r_woman.Text = "女士"
        '
        'r_man
        '
        Me.r_man.Checked = True
        Me.r_man.Location = New System.Drawing.Point(96, 96)
        Me.r_man.Name = "r_man"
        Me.r_man.Size = New System.Drawing.Size(48, 24)
        Me.r_man.TabIndex = 317
        Me.r_man.TabStop = True
        Me.r_man.Text = "先生"
        '
        'l_title
        '
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.ForeColor = System.Drawing.Color.Gray
        Me.l_title.Location = New System.Drawing.Point(272, 24)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(152, 16)
        Me.l_title.TabIndex = 316
        Me.l_title.Text = "不可修改"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(24, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 315
        Me.Label4.Text = "  QQ号码："
        '
        'b_reg
        '
        Me.b_reg.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_reg.Appearance.Options.UseForeColor = True
        Me.b_reg.Location = New System.Drawing.Point(120, 392)
        Me.b_reg.LookAndFeel.SkinName = "Money Twins"
        Me.b_reg.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_reg.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_reg.LookAndFeel.UseWindowsXPTheme = False
        Me.b_reg.Name = "b_reg"
        Me.b_reg.Size = New System.Drawing.Size(80, 32)
        Me.b_reg.TabIndex = 11
        Me.b_reg.Text = "保存"
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(248, 392)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(80, 32)
        Me.b_cancel.TabIndex = 12
        Me.b_cancel.Text = "退出"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(24, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 310
        Me.Label8.Text = "固定电话："
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(24, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 306
        Me.Label6.Text = "性    别："
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(24, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 304
        Me.Label5.Text = "姓名昵称："
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 297
        Me.Label3.Text = "手机号码："
        '
        't_mail
        '
        Me.t_mail.Location = New System.Drawing.Point(88, 208)
        Me.t_mail.Name = "t_mail"
        Me.t_mail.Size = New System.Drawing.Size(176, 40)
        Me.t_mail.TabIndex = 6
        '
        'label
        '
        Me.label.BackColor = System.Drawing.Color.Transparent
        Me.label.ForeColor = System.Drawing.Color.Black
        Me.label.Location = New System.Drawing.Point(24, 224)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(72, 16)
        Me.label.TabIndex = 315
        Me.label.Text = "邮箱地址："
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        't_fax
        '
        Me.t_fax.Location = New System.Drawing.Point(88, 240)
        Me.t_fax.Name = "t_fax"
        Me.t_fax.Size = New System.Drawing.Size(176, 40)
        Me.t_fax.TabIndex = 529
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(24, 256)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 530
        Me.Label1.Text = "公司传真："
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(264, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 16)
        Me.Label10.TabIndex = 526
        Me.Label10.Text = "请输入您常用的邮箱地址"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(264, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 16)
        Me.Label12.TabIndex = 525
        Me.Label12.Text = "区号和分机号码用""-""分隔 "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(264, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 16)
        Me.Label13.TabIndex = 524
        Me.Label13.Text = "请正确输入公司名称"
        '
        't_web
        '
        Me.t_web.Location = New System.Drawing.Point(88, 200)
        Me.t_web.Name = "t_web"
        Me.t_web.Size = New System.Drawing.Size(176, 40)
        Me.t_web.TabIndex = 341
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(24, 216)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 342
        Me.Label19.Text = "公司网址："
        '
        't_companymail
        '
        Me.t_companymail.Location = New System.Drawing.Point(88, 160)
        Me.t_companymail.Name = "t_companymail"
        Me.t_companymail.Size = New System.Drawing.Size(176, 40)
        Me.t_companymail.TabIndex = 339
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(24, 176)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 340
        Me.Label20.Text = "公司邮箱："
        '
        't_companytel
        '
        Me.t_companytel.Location = New System.Drawing.Point(88, 120)
        Me.t_companytel.Name = "t_companytel"
        Me.t_companytel.Size = New System.Drawing.Size(176, 40)
        Me.t_companytel.TabIndex = 337
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(24, 136)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 334
        Me.Label23.Text = "客服电话："
        '
        'c_DeptProvince
        '
        Me.c_DeptProvince.EditValue = "--省份--"
        Me.c_DeptProvince.Location = New System.Drawing.Point(96, 256)
        Me.c_DeptProvince.Name = "c_DeptProvince"
        Me.c_DeptProvince.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.c_DeptProvince.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.c_DeptProvince.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.c_DeptProvince.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.c_DeptProvince.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.c_DeptProvince.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.c_DeptProvince.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.c_DeptProvince.Size = New System.Drawing.Size(88, 21)
        Me.c_DeptProvince.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(24, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 311
        Me.Label9.Text = "所 在 地："
        '
        'c_DeptCounty
        '
        Me.c_DeptCounty.EditValue = "--地区--"
        Me.c_DeptCounty.Location = New System.Drawing.Point(272, 256)
        Me.c_DeptCounty.Name = "c_DeptCounty"
        Me.c_DeptCounty.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.c_DeptCounty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.c_DeptCounty.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.c_DeptCounty.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.c_DeptCounty.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.c_DeptCounty.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.c_DeptCounty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.c_DeptCounty.Size = New System.Drawing.Size(88, 21)
        Me.c_DeptCounty.TabIndex = 8
        '
        'c_DeptPrefecture
        '
        Me.c_DeptPrefecture.EditValue = "--城市--"
        Me.c_DeptPrefecture.Location = New System.Drawing.Point(184, 256)
        Me.c_DeptPrefecture.Name = "c_DeptPrefecture"
        Me.c_DeptPrefecture.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.c_DeptPrefecture.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.c_DeptPrefecture.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.c_DeptPrefecture.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.c_DeptPrefecture.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.c_DeptPrefecture.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.c_DeptPrefecture.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.c_DeptPrefecture.Size = New System.Drawing.Size(88, 21)
        Me.c_DeptPrefecture.TabIndex = 8
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.LookAndFeel.UseWindowsXPTheme = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.x_user
        Me.XtraTabControl1.Size = New System.Drawing.Size(472, 456)
        Me.XtraTabControl1.TabIndex = 337
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.x_user, Me.x_company})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'x_user
        '
        Me.x_user.Controls.Add(Me.GroupBox1)
        Me.x_user.Controls.Add(Me.Label22)
        Me.x_user.Controls.Add(Me.t_opmain)
        Me.x_user.Controls.Add(Me.Label21)
        Me.x_user.Controls.Add(Me.t_mob)
        Me.x_user.Controls.Add(Me.Label7)
        Me.x_user.Controls.Add(Me.c_DeptPrefecture)
        Me.x_user.Controls.Add(Me.t_name)
        Me.x_user.Controls.Add(Me.r_man)
        Me.x_user.Controls.Add(Me.c_DeptProvince)
        Me.x_user.Controls.Add(Me.l_title)
        Me.x_user.Controls.Add(Me.t_qq)
        Me.x_user.Controls.Add(Me.c_DeptCounty)
        Me.x_user.Controls.Add(Me.Label11)
        Me.x_user.Controls.Add(Me.t_mail)
        Me.x_user.Controls.Add(Me.r_woman)
        Me.x_user.Controls.Add(Me.t_tel)
        Me.x_user.Controls.Add(Me.Label14)
        Me.x_user.Controls.Add(Me.Label4)
        Me.x_user.Controls.Add(Me.Label8)
        Me.x_user.Controls.Add(Me.label)
        Me.x_user.Controls.Add(Me.Label9)
        Me.x_user.Controls.Add(Me.Label6)
        Me.x_user.Controls.Add(Me.Label5)
        Me.x_user.Controls.Add(Me.Label3)
        Me.x_user.Controls.Add(Me.b_reg)
        Me.x_user.Controls.Add(Me.b_cancel)
        Me.x_user.Name = "x_user"
        Me.x_user.Size = New System.Drawing.Size(463, 425)
        Me.x_user.Text = "个人基本资料"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(24, 328)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 474
        Me.Label22.Text = "业务范围："
        '
        't_opmain
        '
        Me.t_opmain.EditValue = ""
        Me.t_opmain.Location = New System.Drawing.Point(96, 328)
        Me.t_opmain.Name = "t_opmain"
        Me.t_opmain.Properties.Appearance.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_opmain.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.t_opmain.Properties.Appearance.Options.UseFont = True
        Me.t_opmain.Properties.Appearance.Options.UseForeColor = True
        Me.t_opmain.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_opmain.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_opmain.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_opmain.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_opmain.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_opmain.Size = New System.Drawing.Size(328, 56)
        Me.t_opmain.TabIndex = 473
        '
        'r_membertype2
        '
        Me.r_membertype2.Location = New System.Drawing.Point(120, 13)
        Me.r_membertype2.Name = "r_membertype2"
        Me.r_membertype2.TabIndex = 350
        Me.r_membertype2.Text = "我是货主"
        '
        'r_membertype1
        '
        Me.r_membertype1.Checked = True
        Me.r_membertype1.Location = New System.Drawing.Point(8, 13)
        Me.r_membertype1.Name = "r_membertype1"
        Me.r_membertype1.TabIndex = 349
        Me.r_membertype1.TabStop = True
        Me.r_membertype1.Text = "我是车主"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(24, 296)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 348
        Me.Label21.Text = "会员类型："
        '
        'x_company
        '
        Me.x_company.Controls.Add(Me.Label18)
        Me.x_company.Controls.Add(Me.Label17)
        Me.x_company.Controls.Add(Me.Label2)
        Me.x_company.Controls.Add(Me.b_SaveCompany)
        Me.x_company.Controls.Add(Me.b_Exit)
        Me.x_company.Controls.Add(Me.Label10)
        Me.x_company.Controls.Add(Me.Label12)
        Me.x_company.Controls.Add(Me.Label13)
        Me.x_company.Controls.Add(Me.t_companyaddr)
        Me.x_company.Controls.Add(Me.t_company)
        Me.x_company.Controls.Add(Me.t_web)
        Me.x_company.Controls.Add(Me.Label19)
        Me.x_company.Controls.Add(Me.t_companymail)
        Me.x_company.Controls.Add(Me.Label20)
        Me.x_company.Controls.Add(Me.t_companytel)
        Me.x_company.Controls.Add(Me.Label23)
        Me.x_company.Controls.Add(Me.Label16)
        Me.x_company.Controls.Add(Me.Label15)
        Me.x_company.Controls.Add(Me.t_fax)
        Me.x_company.Controls.Add(Me.Label1)
        Me.x_company.Name = "x_company"
        Me.x_company.Size = New System.Drawing.Size(463, 425)
        Me.x_company.Text = "  公司信息  "
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(16, 136)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(8, 16)
        Me.Label18.TabIndex = 535
        Me.Label18.Text = "*"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(16, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 16)
        Me.Label17.TabIndex = 534
        Me.Label17.Text = "*"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label2.Location = New System.Drawing.Point(24, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(368, 16)
        Me.Label2.TabIndex = 533
        Me.Label2.Text = "56云提示：带*为必填内容，方便客户联系"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_SaveCompany
        '
        Me.b_SaveCompany.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_SaveCompany.Appearance.Options.UseForeColor = True
        Me.b_SaveCompany.Location = New System.Drawing.Point(127, 304)
        Me.b_SaveCompany.LookAndFeel.SkinName = "Money Twins"
        Me.b_SaveCompany.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_SaveCompany.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_SaveCompany.LookAndFeel.UseWindowsXPTheme = False
        Me.b_SaveCompany.Name = "b_SaveCompany"
        Me.b_SaveCompany.Size = New System.Drawing.Size(80, 32)
        Me.b_SaveCompany.TabIndex = 531
        Me.b_SaveCompany.Text = "保存"
        '
        'b_Exit
        '
        Me.b_Exit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_Exit.Appearance.Options.UseForeColor = True
        Me.b_Exit.Location = New System.Drawing.Point(255, 304)
        Me.b_Exit.LookAndFeel.SkinName = "Money Twins"
        Me.b_Exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_Exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_Exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_Exit.Name = "b_Exit"
        Me.b_Exit.Size = New System.Drawing.Size(80, 32)
        Me.b_Exit.TabIndex = 532
        Me.b_Exit.Text = "退出"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.r_membertype2)
        Me.GroupBox1.Controls.Add(Me.r_membertype1)
        Me.GroupBox1.Location = New System.Drawing.Point(96, 280)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 40)
        Me.GroupBox1.TabIndex = 475
        Me.GroupBox1.TabStop = False
        '
        'frmAccount
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(469, 455)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "frmAccount"
        Me.Text = "我的帐户信息"
        CType(Me.c_DeptProvince.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_DeptCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_DeptPrefecture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.x_user.ResumeLayout(False)
        CType(Me.t_opmain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.x_company.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
