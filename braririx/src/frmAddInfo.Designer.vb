<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddInfo
    Inherits _lanteFen.FormCss

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_name As System.Windows.Forms.TextBox
    Friend WithEvents t_mob As System.Windows.Forms.TextBox
    Friend WithEvents t_tel As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_qq As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_Area As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents c_hide As System.Windows.Forms.CheckBox
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents t1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents r_1 As System.Windows.Forms.RadioButton
    Friend WithEvents r_2 As System.Windows.Forms.RadioButton
    Friend WithEvents r_3 As System.Windows.Forms.RadioButton
    Friend WithEvents r_4 As System.Windows.Forms.RadioButton
    Friend WithEvents r_5 As System.Windows.Forms.RadioButton
    Friend WithEvents r_6 As System.Windows.Forms.RadioButton
    Friend WithEvents r_7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents l_keylabel As System.Windows.Forms.Label
    Friend WithEvents l_labelmust As System.Windows.Forms.Label
    Friend WithEvents t_keylabel As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents MyInfoTitle1 As myInfoTitle
    Friend WithEvents r_8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents p_modelControl As System.Windows.Forms.Panel
    Friend WithEvents t_modelcontent As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents r_model As DevExpress.XtraEditors.RadioGroup

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAddInfo))
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.c_hide = New System.Windows.Forms.CheckBox
        Me.t_name = New System.Windows.Forms.TextBox
        Me.t_mob = New System.Windows.Forms.TextBox
        Me.t_tel = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_qq = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_Area = New DevExpress.XtraEditors.ButtonEdit
        Me.Label30 = New System.Windows.Forms.Label
        Me.t1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.b_exit = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_content = New DevExpress.XtraEditors.MemoEdit
        Me.r_1 = New System.Windows.Forms.RadioButton
        Me.r_2 = New System.Windows.Forms.RadioButton
        Me.r_3 = New System.Windows.Forms.RadioButton
        Me.r_4 = New System.Windows.Forms.RadioButton
        Me.r_5 = New System.Windows.Forms.RadioButton
        Me.r_6 = New System.Windows.Forms.RadioButton
        Me.r_7 = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.l_keylabel = New System.Windows.Forms.Label
        Me.l_labelmust = New System.Windows.Forms.Label
        Me.t_keylabel = New DevExpress.XtraEditors.ButtonEdit
        Me.MyInfoTitle1 = New myInfoTitle
        Me.r_8 = New System.Windows.Forms.RadioButton
        Me.p_modelControl = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.t_modelcontent = New DevExpress.XtraEditors.MemoEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.r_model = New DevExpress.XtraEditors.RadioGroup
        CType(Me.t_Area.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_keylabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_modelcontent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_model.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(328, 496)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(72, 32)
        Me.b_save.TabIndex = 0
        Me.b_save.Text = "保存"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(464, 496)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 32)
        Me.b_quit.TabIndex = 1
        Me.b_quit.Text = "退出"
        '
        'c_hide
        '
        Me.c_hide.BackColor = System.Drawing.Color.FromArgb(CType(244, Byte), CType(244, Byte), CType(244, Byte))
        Me.c_hide.Checked = True
        Me.c_hide.CheckState = System.Windows.Forms.CheckState.Checked
        Me.c_hide.ForeColor = System.Drawing.Color.Sienna
        Me.c_hide.Location = New System.Drawing.Point(256, 432)
        Me.c_hide.Name = "c_hide"
        Me.c_hide.Size = New System.Drawing.Size(88, 24)
        Me.c_hide.TabIndex = 296
        Me.c_hide.Text = "手机号保密"
        Me.t1.SetToolTip(Me.c_hide, "选择此项则手机号码其他客户无法查看")
        Me.c_hide.Visible = False
        '
        't_name
        '
        Me.t_name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_name.ForeColor = System.Drawing.Color.Black
        Me.t_name.Location = New System.Drawing.Point(424, 432)
        Me.t_name.MaxLength = 30
        Me.t_name.Name = "t_name"
        Me.t_name.Size = New System.Drawing.Size(136, 21)
        Me.t_name.TabIndex = 1
        Me.t_name.Text = ""
        '
        't_mob
        '
        Me.t_mob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_mob.ForeColor = System.Drawing.Color.Black
        Me.t_mob.Location = New System.Drawing.Point(112, 432)
        Me.t_mob.MaxLength = 30
        Me.t_mob.Name = "t_mob"
        Me.t_mob.Size = New System.Drawing.Size(136, 21)
        Me.t_mob.TabIndex = 0
        Me.t_mob.Text = ""
        '
        't_tel
        '
        Me.t_tel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_tel.ForeColor = System.Drawing.Color.Black
        Me.t_tel.Location = New System.Drawing.Point(648, 432)
        Me.t_tel.MaxLength = 30
        Me.t_tel.Name = "t_tel"
        Me.t_tel.Size = New System.Drawing.Size(136, 21)
        Me.t_tel.TabIndex = 2
        Me.t_tel.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 440)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 288
        Me.Label1.Text = "手机号码："
        '
        't_qq
        '
        Me.t_qq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_qq.ForeColor = System.Drawing.Color.Black
        Me.t_qq.Location = New System.Drawing.Point(648, 456)
        Me.t_qq.MaxLength = 30
        Me.t_qq.Name = "t_qq"
        Me.t_qq.Size = New System.Drawing.Size(136, 21)
        Me.t_qq.TabIndex = 3
        Me.t_qq.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label4.Location = New System.Drawing.Point(608, 464)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 294
        Me.Label4.Text = "  QQ："
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label2.Location = New System.Drawing.Point(360, 440)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 293
        Me.Label2.Text = "联 系 人："
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label3.Location = New System.Drawing.Point(584, 440)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 295
        Me.Label3.Text = "固定电话："
        '
        't_Area
        '
        Me.t_Area.EditValue = ""
        Me.t_Area.Location = New System.Drawing.Point(112, 456)
        Me.t_Area.Name = "t_Area"
        Me.t_Area.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_Area.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_Area.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_Area.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_Area.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_Area.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_Area.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.t_Area.Size = New System.Drawing.Size(224, 21)
        Me.t_Area.TabIndex = 0
        Me.t_Area.ToolTipTitle = "可以选择多个地区，以便让您需要的客户方便查看该信息"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label30.Location = New System.Drawing.Point(32, 320)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 16)
        Me.Label30.TabIndex = 279
        Me.Label30.Text = "云信息内容："
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(800, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 460
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 464)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 461
        Me.Label8.Text = "信息有效地区："
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label22.Location = New System.Drawing.Point(32, 108)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 16)
        Me.Label22.TabIndex = 463
        Me.Label22.Text = "云信息类型："
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(244, Byte), CType(244, Byte), CType(244, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label5.Location = New System.Drawing.Point(112, 408)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(536, 16)
        Me.Label5.TabIndex = 464
        Me.Label5.Text = "禁止含有辱骂、侮辱或人身攻击等不当语言以及与实际情况不符的信息，请自觉遵守国家法律法规"
        '
        't_content
        '
        Me.t_content.EditValue = ""
        Me.t_content.Location = New System.Drawing.Point(112, 320)
        Me.t_content.Name = "t_content"
        Me.t_content.Properties.Appearance.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.t_content.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.t_content.Properties.Appearance.Options.UseFont = True
        Me.t_content.Properties.Appearance.Options.UseForeColor = True
        Me.t_content.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_content.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_content.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_content.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_content.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_content.Size = New System.Drawing.Size(712, 80)
        Me.t_content.TabIndex = 471
        '
        'r_1
        '
        Me.r_1.BackColor = System.Drawing.Color.Transparent
        Me.r_1.Location = New System.Drawing.Point(112, 104)
        Me.r_1.Name = "r_1"
        Me.r_1.Size = New System.Drawing.Size(60, 24)
        Me.r_1.TabIndex = 500
        Me.r_1.Text = "云货源"
        '
        'r_2
        '
        Me.r_2.BackColor = System.Drawing.Color.Transparent
        Me.r_2.Location = New System.Drawing.Point(184, 104)
        Me.r_2.Name = "r_2"
        Me.r_2.Size = New System.Drawing.Size(60, 24)
        Me.r_2.TabIndex = 501
        Me.r_2.Text = "云车源"
        '
        'r_3
        '
        Me.r_3.BackColor = System.Drawing.Color.Transparent
        Me.r_3.Location = New System.Drawing.Point(256, 104)
        Me.r_3.Name = "r_3"
        Me.r_3.Size = New System.Drawing.Size(60, 24)
        Me.r_3.TabIndex = 502
        Me.r_3.Text = "云交易"
        '
        'r_4
        '
        Me.r_4.BackColor = System.Drawing.Color.Transparent
        Me.r_4.Location = New System.Drawing.Point(320, 104)
        Me.r_4.Name = "r_4"
        Me.r_4.Size = New System.Drawing.Size(60, 24)
        Me.r_4.TabIndex = 503
        Me.r_4.Text = "云协作"
        '
        'r_5
        '
        Me.r_5.BackColor = System.Drawing.Color.Transparent
        Me.r_5.Location = New System.Drawing.Point(384, 104)
        Me.r_5.Name = "r_5"
        Me.r_5.Size = New System.Drawing.Size(60, 24)
        Me.r_5.TabIndex = 504
        Me.r_5.Text = "云人才"
        '
        'r_6
        '
        Me.r_6.BackColor = System.Drawing.Color.Transparent
        Me.r_6.Location = New System.Drawing.Point(448, 104)
        Me.r_6.Name = "r_6"
        Me.r_6.Size = New System.Drawing.Size(60, 24)
        Me.r_6.TabIndex = 505
        Me.r_6.Text = "云曝光"
        '
        'r_7
        '
        Me.r_7.BackColor = System.Drawing.Color.Transparent
        Me.r_7.Location = New System.Drawing.Point(512, 104)
        Me.r_7.Name = "r_7"
        Me.r_7.Size = New System.Drawing.Size(60, 24)
        Me.r_7.TabIndex = 506
        Me.r_7.Text = "云知道"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(24, 107)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 16)
        Me.Label17.TabIndex = 507
        Me.Label17.Text = "*"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(24, 320)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 16)
        Me.Label6.TabIndex = 508
        Me.Label6.Text = "*"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(37, 440)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 16)
        Me.Label7.TabIndex = 509
        Me.Label7.Text = "*"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(13, 464)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(8, 16)
        Me.Label9.TabIndex = 510
        Me.Label9.Text = "*"
        '
        'l_keylabel
        '
        Me.l_keylabel.BackColor = System.Drawing.Color.Transparent
        Me.l_keylabel.ForeColor = System.Drawing.Color.Red
        Me.l_keylabel.Location = New System.Drawing.Point(360, 464)
        Me.l_keylabel.Name = "l_keylabel"
        Me.l_keylabel.Size = New System.Drawing.Size(72, 16)
        Me.l_keylabel.TabIndex = 523
        Me.l_keylabel.Text = "信息标签："
        '
        'l_labelmust
        '
        Me.l_labelmust.BackColor = System.Drawing.Color.Transparent
        Me.l_labelmust.ForeColor = System.Drawing.Color.Red
        Me.l_labelmust.Location = New System.Drawing.Point(352, 464)
        Me.l_labelmust.Name = "l_labelmust"
        Me.l_labelmust.Size = New System.Drawing.Size(8, 16)
        Me.l_labelmust.TabIndex = 524
        Me.l_labelmust.Text = "*"
        '
        't_keylabel
        '
        Me.t_keylabel.EditValue = ""
        Me.t_keylabel.Location = New System.Drawing.Point(424, 456)
        Me.t_keylabel.Name = "t_keylabel"
        Me.t_keylabel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_keylabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_keylabel.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_keylabel.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_keylabel.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_keylabel.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_keylabel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.t_keylabel.Size = New System.Drawing.Size(136, 21)
        Me.t_keylabel.TabIndex = 525
        Me.t_keylabel.ToolTipTitle = "可以选择多个地区，以便让您需要的客户方便查看该信息"
        '
        'MyInfoTitle1
        '
        Me.MyInfoTitle1.BackColor = System.Drawing.Color.FromArgb(CType(203, Byte), CType(224, Byte), CType(246, Byte))
        Me.MyInfoTitle1.Location = New System.Drawing.Point(40, 64)
        Me.MyInfoTitle1.Name = "MyInfoTitle1"
        Me.MyInfoTitle1.Size = New System.Drawing.Size(800, 34)
        Me.MyInfoTitle1.TabIndex = 526
        '
        'r_8
        '
        Me.r_8.BackColor = System.Drawing.Color.Transparent
        Me.r_8.Location = New System.Drawing.Point(576, 104)
        Me.r_8.Name = "r_8"
        Me.r_8.Size = New System.Drawing.Size(60, 24)
        Me.r_8.TabIndex = 506
        Me.r_8.Text = "云配送"
        '
        'p_modelControl
        '
        Me.p_modelControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_modelControl.Location = New System.Drawing.Point(112, 224)
        Me.p_modelControl.Name = "p_modelControl"
        Me.p_modelControl.Size = New System.Drawing.Size(712, 88)
        Me.p_modelControl.TabIndex = 527
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label10.Location = New System.Drawing.Point(44, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 528
        Me.Label10.Text = "模版类型："
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 534
        Me.Label11.Text = "模版内容编辑："
        '
        't_modelcontent
        '
        Me.t_modelcontent.EditValue = ""
        Me.t_modelcontent.Location = New System.Drawing.Point(112, 168)
        Me.t_modelcontent.Name = "t_modelcontent"
        Me.t_modelcontent.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.t_modelcontent.Properties.Appearance.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.t_modelcontent.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.t_modelcontent.Properties.Appearance.Options.UseBackColor = True
        Me.t_modelcontent.Properties.Appearance.Options.UseFont = True
        Me.t_modelcontent.Properties.Appearance.Options.UseForeColor = True
        Me.t_modelcontent.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_modelcontent.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_modelcontent.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_modelcontent.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_modelcontent.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_modelcontent.Properties.ReadOnly = True
        Me.t_modelcontent.Size = New System.Drawing.Size(712, 48)
        Me.t_modelcontent.TabIndex = 536
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 16)
        Me.Label14.TabIndex = 535
        Me.Label14.Text = "模版信息内容："
        '
        'r_model
        '
        Me.r_model.Location = New System.Drawing.Point(112, 128)
        Me.r_model.Name = "r_model"
        Me.r_model.Properties.Columns = 6
        Me.r_model.Size = New System.Drawing.Size(712, 32)
        Me.r_model.TabIndex = 537
        '
        'frmAddInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(850, 568)
        Me.Controls.Add(Me.r_model)
        Me.Controls.Add(Me.t_content)
        Me.Controls.Add(Me.t_modelcontent)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.p_modelControl)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.r_1)
        Me.Controls.Add(Me.c_hide)
        Me.Controls.Add(Me.t_name)
        Me.Controls.Add(Me.t_mob)
        Me.Controls.Add(Me.t_tel)
        Me.Controls.Add(Me.t_qq)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.MyInfoTitle1)
        Me.Controls.Add(Me.t_keylabel)
        Me.Controls.Add(Me.t_Area)
        Me.Controls.Add(Me.l_labelmust)
        Me.Controls.Add(Me.l_keylabel)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.r_7)
        Me.Controls.Add(Me.r_6)
        Me.Controls.Add(Me.r_5)
        Me.Controls.Add(Me.r_4)
        Me.Controls.Add(Me.r_3)
        Me.Controls.Add(Me.r_2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.b_save)
        Me.Controls.Add(Me.b_quit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.r_8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAddInfo"
        Me.Text = ""
        CType(Me.t_Area.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_keylabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_modelcontent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_model.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
