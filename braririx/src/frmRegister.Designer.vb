Imports _lanteFen
Partial Public Class frmRegister
    Inherits _lanteFen.FormCss

    '窗体重写 dispose 以清理组件列表。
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents l_title As System.Windows.Forms.Label
    Friend WithEvents b_reg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label17 As System.Windows.Forms.Label

    Friend WithEvents t_mob As _lanteFen.myTextBox
    Friend WithEvents b_send As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_code As _lanteFen.myTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents l_warmC As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents l_code As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents r_membertype1 As System.Windows.Forms.RadioButton
    Friend WithEvents r_membertype2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.r_membertype2 = New System.Windows.Forms.RadioButton
        Me.r_membertype1 = New System.Windows.Forms.RadioButton
        Me.t_mob = New _lanteFen.myTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.l_title = New System.Windows.Forms.Label
        Me.b_reg = New DevExpress.XtraEditors.SimpleButton
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.b_send = New DevExpress.XtraEditors.SimpleButton
        Me.t_code = New _lanteFen.myTextBox
        Me.l_warmC = New System.Windows.Forms.Label
        Me.l_code = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.r_membertype2, Me.r_membertype1, Me.t_mob, Me.Label17, Me.l_title, Me.b_reg, Me.b_cancel, Me.Label3, Me.b_send, Me.t_code, Me.l_warmC, Me.l_code, Me.Label1, Me.Label5, Me.Label2})
        Me.GroupBox1.Location = New System.Drawing.Point(0, -8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 280)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(24, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(392, 18)
        Me.Label4.TabIndex = 335
        Me.Label4.Text = "欢迎您免费注册56云会员，注册成功后可免费发布、收藏、管理云信息"
        '
        'r_membertype2
        '
        Me.r_membertype2.Location = New System.Drawing.Point(216, 116)
        Me.r_membertype2.Name = "r_membertype2"
        Me.r_membertype2.TabIndex = 334
        Me.r_membertype2.Text = "我是货主"
        '
        'r_membertype1
        '
        Me.r_membertype1.Checked = True
        Me.r_membertype1.Location = New System.Drawing.Point(104, 116)
        Me.r_membertype1.Name = "r_membertype1"
        Me.r_membertype1.TabIndex = 333
        Me.r_membertype1.TabStop = True
        Me.r_membertype1.Text = "我是车主"
        '
        't_mob
        '
        Me.t_mob.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_mob.Location = New System.Drawing.Point(96, 24)
        Me.t_mob.Name = "t_mob"
        Me.t_mob.Size = New System.Drawing.Size(176, 40)
        Me.t_mob.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(24, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 16)
        Me.Label17.TabIndex = 330
        Me.Label17.Text = "*"
        '
        'l_title
        '
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.ForeColor = System.Drawing.Color.Gray
        Me.l_title.Location = New System.Drawing.Point(280, 40)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(152, 16)
        Me.l_title.TabIndex = 316
        Me.l_title.Text = "以手机号码作为用户名"
        '
        'b_reg
        '
        Me.b_reg.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_reg.Appearance.Options.UseForeColor = True
        Me.b_reg.Location = New System.Drawing.Point(120, 211)
        Me.b_reg.LookAndFeel.SkinName = "Money Twins"
        Me.b_reg.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_reg.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_reg.LookAndFeel.UseWindowsXPTheme = False
        Me.b_reg.Name = "b_reg"
        Me.b_reg.Size = New System.Drawing.Size(80, 32)
        Me.b_reg.TabIndex = 11
        Me.b_reg.Text = "免费注册"
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(248, 211)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(80, 32)
        Me.b_cancel.TabIndex = 12
        Me.b_cancel.Text = "取消"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(32, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 297
        Me.Label3.Text = "手机号码："
        '
        'b_send
        '
        Me.b_send.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_send.Appearance.Options.UseForeColor = True
        Me.b_send.Location = New System.Drawing.Point(280, 68)
        Me.b_send.LookAndFeel.SkinName = "Money Twins"
        Me.b_send.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_send.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_send.LookAndFeel.UseWindowsXPTheme = False
        Me.b_send.Name = "b_send"
        Me.b_send.Size = New System.Drawing.Size(144, 32)
        Me.b_send.TabIndex = 13
        Me.b_send.Text = "发送验证码到手机"
        '
        't_code
        '
        Me.t_code.Location = New System.Drawing.Point(96, 64)
        Me.t_code.Name = "t_code"
        Me.t_code.Size = New System.Drawing.Size(176, 40)
        Me.t_code.TabIndex = 2
        '
        'l_warmC
        '
        Me.l_warmC.BackColor = System.Drawing.Color.Transparent
        Me.l_warmC.ForeColor = System.Drawing.Color.Red
        Me.l_warmC.Location = New System.Drawing.Point(16, 80)
        Me.l_warmC.Name = "l_warmC"
        Me.l_warmC.Size = New System.Drawing.Size(8, 16)
        Me.l_warmC.TabIndex = 331
        Me.l_warmC.Text = "*"
        '
        'l_code
        '
        Me.l_code.BackColor = System.Drawing.Color.Transparent
        Me.l_code.ForeColor = System.Drawing.Color.Black
        Me.l_code.Location = New System.Drawing.Point(16, 80)
        Me.l_code.Name = "l_code"
        Me.l_code.Size = New System.Drawing.Size(88, 16)
        Me.l_code.TabIndex = 304
        Me.l_code.Text = " 手机验证码："
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(392, 28)
        Me.Label1.TabIndex = 316
        Me.Label1.Text = "在您设置登录密码前，该验证码作为您的用户密码使用，请妥善保管。如有疑问可拨打服务热线：400-000-" & _
            "1234"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(24, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 16)
        Me.Label5.TabIndex = 332
        Me.Label5.Text = "*"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(32, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 304
        Me.Label2.Text = "会员类型："
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frmRegister
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(474, 247)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmRegister"
        Me.Text = "8秒注册（欢迎您免费注册56云会员） - Powered By lanlerel"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
