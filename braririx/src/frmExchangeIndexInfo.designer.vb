<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExchangeIndexInfo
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmExchangeIndexInfo))
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.l_storenum = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_tel = New System.Windows.Forms.TextBox
        Me.t_qq = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.t_mob = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_name = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.c_station = New DevExpress.XtraEditors.ComboBoxEdit
        Me.l_station = New System.Windows.Forms.Label
        Me.ctlShowInfo = New _lanteFen.myShowInfo
        Me.l_keylabel = New System.Windows.Forms.Label
        Me.t_content = New DevExpress.XtraEditors.MemoEdit
        Me.Label30 = New System.Windows.Forms.Label
        Me.t_contenthead = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lnk_help = New System.Windows.Forms.LinkLabel
        Me.t_type = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_cancel = New System.Windows.Forms.Label
        Me.b_save = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.c_station.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 16)
        Me.Label22.TabIndex = 507
        Me.Label22.Text = "云推广类型："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.l_storenum)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.t_tel)
        Me.GroupBox1.Controls.Add(Me.t_qq)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.t_mob)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.t_name)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.c_station)
        Me.GroupBox1.Controls.Add(Me.l_station)
        Me.GroupBox1.Controls.Add(Me.ctlShowInfo)
        Me.GroupBox1.Controls.Add(Me.l_keylabel)
        Me.GroupBox1.Controls.Add(Me.t_content)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.t_contenthead)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lnk_help)
        Me.GroupBox1.Controls.Add(Me.t_type)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(512, 280)
        Me.GroupBox1.TabIndex = 508
        Me.GroupBox1.TabStop = False
        '
        'l_storenum
        '
        Me.l_storenum.ForeColor = System.Drawing.Color.Red
        Me.l_storenum.Location = New System.Drawing.Point(96, 184)
        Me.l_storenum.Name = "l_storenum"
        Me.l_storenum.Size = New System.Drawing.Size(68, 16)
        Me.l_storenum.TabIndex = 549
        Me.l_storenum.Text = "0"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(28, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.TabIndex = 548
        Me.Label2.Text = "库    存："
        '
        't_tel
        '
        Me.t_tel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_tel.ForeColor = System.Drawing.Color.Black
        Me.t_tel.Location = New System.Drawing.Point(96, 240)
        Me.t_tel.MaxLength = 30
        Me.t_tel.Name = "t_tel"
        Me.t_tel.Size = New System.Drawing.Size(128, 21)
        Me.t_tel.TabIndex = 544
        Me.t_tel.Text = ""
        '
        't_qq
        '
        Me.t_qq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_qq.ForeColor = System.Drawing.Color.Black
        Me.t_qq.Location = New System.Drawing.Point(368, 240)
        Me.t_qq.MaxLength = 30
        Me.t_qq.Name = "t_qq"
        Me.t_qq.Size = New System.Drawing.Size(128, 21)
        Me.t_qq.TabIndex = 545
        Me.t_qq.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label6.Location = New System.Drawing.Point(328, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 546
        Me.Label6.Text = "  QQ："
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label7.Location = New System.Drawing.Point(28, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 547
        Me.Label7.Text = "固定电话："
        '
        't_mob
        '
        Me.t_mob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_mob.ForeColor = System.Drawing.Color.Black
        Me.t_mob.Location = New System.Drawing.Point(368, 208)
        Me.t_mob.MaxLength = 30
        Me.t_mob.Name = "t_mob"
        Me.t_mob.Size = New System.Drawing.Size(128, 21)
        Me.t_mob.TabIndex = 542
        Me.t_mob.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label5.Location = New System.Drawing.Point(304, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 543
        Me.Label5.Text = "手机号码："
        '
        't_name
        '
        Me.t_name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_name.ForeColor = System.Drawing.Color.Black
        Me.t_name.Location = New System.Drawing.Point(96, 208)
        Me.t_name.MaxLength = 30
        Me.t_name.Name = "t_name"
        Me.t_name.Size = New System.Drawing.Size(128, 21)
        Me.t_name.TabIndex = 540
        Me.t_name.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label4.Location = New System.Drawing.Point(28, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 541
        Me.Label4.Text = "联 系 人："
        '
        'c_station
        '
        Me.c_station.EditValue = ""
        Me.c_station.Location = New System.Drawing.Point(368, 176)
        Me.c_station.Name = "c_station"
        Me.c_station.Properties.Appearance.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.c_station.Properties.Appearance.Options.UseFont = True
        Me.c_station.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.c_station.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.c_station.Properties.Items.AddRange(New Object() {"云货源信息置顶", "云车源信息置顶", "云协作信息置顶", "云交易信息置顶", "云人才信息置顶", "云曝光信息置顶", "云知道信息置顶", "云资讯信息置顶"})
        Me.c_station.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.c_station.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.c_station.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.c_station.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.c_station.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.c_station.Size = New System.Drawing.Size(128, 22)
        Me.c_station.TabIndex = 538
        '
        'l_station
        '
        Me.l_station.BackColor = System.Drawing.Color.Transparent
        Me.l_station.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.l_station.Location = New System.Drawing.Point(304, 184)
        Me.l_station.Name = "l_station"
        Me.l_station.Size = New System.Drawing.Size(80, 16)
        Me.l_station.TabIndex = 537
        Me.l_station.Text = "置顶站点："
        '
        'ctlShowInfo
        '
        Me.ctlShowInfo.BackColor = System.Drawing.Color.White
        Me.ctlShowInfo.Location = New System.Drawing.Point(392, 16)
        Me.ctlShowInfo.Name = "ctlShowInfo"
        Me.ctlShowInfo.Size = New System.Drawing.Size(104, 32)
        Me.ctlShowInfo.TabIndex = 536
        Me.ctlShowInfo.Visible = False
        '
        'l_keylabel
        '
        Me.l_keylabel.BackColor = System.Drawing.Color.Transparent
        Me.l_keylabel.ForeColor = System.Drawing.Color.Red
        Me.l_keylabel.Location = New System.Drawing.Point(360, 56)
        Me.l_keylabel.Name = "l_keylabel"
        Me.l_keylabel.Size = New System.Drawing.Size(136, 16)
        Me.l_keylabel.TabIndex = 524
        Me.l_keylabel.Text = "注：标题不得超过30字"
        '
        't_content
        '
        Me.t_content.EditValue = ""
        Me.t_content.Location = New System.Drawing.Point(96, 80)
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
        Me.t_content.Properties.MaxLength = 300
        Me.t_content.Size = New System.Drawing.Size(400, 88)
        Me.t_content.TabIndex = 513
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 16)
        Me.Label30.TabIndex = 512
        Me.Label30.Text = "云信息内容："
        '
        't_contenthead
        '
        Me.t_contenthead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_contenthead.ForeColor = System.Drawing.Color.Black
        Me.t_contenthead.Location = New System.Drawing.Point(96, 48)
        Me.t_contenthead.MaxLength = 30
        Me.t_contenthead.Name = "t_contenthead"
        Me.t_contenthead.Size = New System.Drawing.Size(256, 21)
        Me.t_contenthead.TabIndex = 510
        Me.t_contenthead.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(102, Byte), CType(102, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 511
        Me.Label3.Text = "云置顶标题："
        '
        'lnk_help
        '
        Me.lnk_help.Location = New System.Drawing.Point(240, 24)
        Me.lnk_help.Name = "lnk_help"
        Me.lnk_help.Size = New System.Drawing.Size(96, 16)
        Me.lnk_help.TabIndex = 509
        Me.lnk_help.TabStop = True
        Me.lnk_help.Text = "什么是云推广？"
        '
        't_type
        '
        Me.t_type.EditValue = "云货源信息置顶"
        Me.t_type.Location = New System.Drawing.Point(96, 16)
        Me.t_type.Name = "t_type"
        Me.t_type.Properties.Appearance.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_type.Properties.Appearance.Options.UseFont = True
        Me.t_type.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_type.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_type.Properties.Items.AddRange(New Object() {"云货源信息置顶", "云车源信息置顶", "云交易信息置顶", "云协作信息置顶", "云人才信息置顶", "云曝光信息置顶", "云知道信息置顶"})
        Me.t_type.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_type.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_type.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_type.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_type.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.t_type.Size = New System.Drawing.Size(128, 22)
        Me.t_type.TabIndex = 508
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_cancel)
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 280)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(512, 56)
        Me.GroupBox2.TabIndex = 509
        Me.GroupBox2.TabStop = False
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Image = CType(resources.GetObject("b_cancel.Image"), System.Drawing.Image)
        Me.b_cancel.Location = New System.Drawing.Point(279, 16)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(100, 30)
        Me.b_cancel.TabIndex = 548
        Me.b_cancel.Text = "取  消(&C)"
        Me.b_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_save
        '
        Me.b_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_save.ForeColor = System.Drawing.Color.Black
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(133, 16)
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(100, 30)
        Me.b_save.TabIndex = 547
        Me.b_save.Text = "确  认(&S)"
        Me.b_save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmExchangeIndexInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(246, Byte), CType(246, Byte), CType(246, Byte))
        Me.ClientSize = New System.Drawing.Size(514, 335)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmExchangeIndexInfo"
        Me.Text = "积分兑换云推广"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.c_station.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents t_type As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents l_keylabel As System.Windows.Forms.Label
    Friend WithEvents t_name As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_mob As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_qq As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_save As System.Windows.Forms.Label
    Friend WithEvents b_cancel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents l_station As System.Windows.Forms.Label
    Friend WithEvents c_station As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents l_storenum As System.Windows.Forms.Label
    Friend WithEvents t_contenthead As System.Windows.Forms.TextBox
    Friend WithEvents t_tel As System.Windows.Forms.TextBox
    Friend WithEvents ctlShowInfo As _lanteFen.myShowInfo
    Friend WithEvents lnk_help As System.Windows.Forms.LinkLabel
End Class
