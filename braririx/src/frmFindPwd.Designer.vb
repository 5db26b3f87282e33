<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindPwd
    Inherits _lanteFen.FormCss

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents t_mob As _lanteFen.myTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents b_reg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b_send As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_code As _lanteFen.myTextBox
    Friend WithEvents l_warmC As System.Windows.Forms.Label
    Friend WithEvents l_code As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.t_mob = New _lanteFen.myTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.b_reg = New DevExpress.XtraEditors.SimpleButton
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.b_send = New DevExpress.XtraEditors.SimpleButton
        Me.t_code = New _lanteFen.myTextBox
        Me.l_warmC = New System.Windows.Forms.Label
        Me.l_code = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        't_mob
        '
        Me.t_mob.Location = New System.Drawing.Point(88, 8)
        Me.t_mob.Name = "t_mob"
        Me.t_mob.Size = New System.Drawing.Size(176, 40)
        Me.t_mob.TabIndex = 332
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(16, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 16)
        Me.Label17.TabIndex = 341
        Me.Label17.Text = "*"
        '
        'b_reg
        '
        Me.b_reg.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_reg.Appearance.Options.UseForeColor = True
        Me.b_reg.Location = New System.Drawing.Point(112, 96)
        Me.b_reg.LookAndFeel.SkinName = "Money Twins"
        Me.b_reg.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_reg.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_reg.LookAndFeel.UseWindowsXPTheme = False
        Me.b_reg.Name = "b_reg"
        Me.b_reg.Size = New System.Drawing.Size(80, 32)
        Me.b_reg.TabIndex = 334
        Me.b_reg.Text = "修改密码"
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(240, 96)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(80, 32)
        Me.b_cancel.TabIndex = 335
        Me.b_cancel.Text = "取消"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 337
        Me.Label3.Text = "手机号码："
        '
        'b_send
        '
        Me.b_send.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_send.Appearance.Options.UseForeColor = True
        Me.b_send.Location = New System.Drawing.Point(272, 52)
        Me.b_send.LookAndFeel.SkinName = "Money Twins"
        Me.b_send.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_send.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_send.LookAndFeel.UseWindowsXPTheme = False
        Me.b_send.Name = "b_send"
        Me.b_send.Size = New System.Drawing.Size(144, 32)
        Me.b_send.TabIndex = 336
        Me.b_send.Text = "发送验证码到手机"
        '
        't_code
        '
        Me.t_code.Location = New System.Drawing.Point(88, 48)
        Me.t_code.Name = "t_code"
        Me.t_code.Size = New System.Drawing.Size(176, 40)
        Me.t_code.TabIndex = 333
        '
        'l_warmC
        '
        Me.l_warmC.BackColor = System.Drawing.Color.Transparent
        Me.l_warmC.ForeColor = System.Drawing.Color.Red
        Me.l_warmC.Location = New System.Drawing.Point(8, 64)
        Me.l_warmC.Name = "l_warmC"
        Me.l_warmC.Size = New System.Drawing.Size(8, 16)
        Me.l_warmC.TabIndex = 342
        Me.l_warmC.Text = "*"
        '
        'l_code
        '
        Me.l_code.BackColor = System.Drawing.Color.Transparent
        Me.l_code.ForeColor = System.Drawing.Color.Black
        Me.l_code.Location = New System.Drawing.Point(8, 64)
        Me.l_code.Name = "l_code"
        Me.l_code.Size = New System.Drawing.Size(88, 16)
        Me.l_code.TabIndex = 338
        Me.l_code.Text = " 手机验证码："
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frmFindPwd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 135)
        Me.Controls.Add(Me.t_mob)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.b_reg)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.b_send)
        Me.Controls.Add(Me.t_code)
        Me.Controls.Add(Me.l_warmC)
        Me.Controls.Add(Me.l_code)
        Me.Name = "frmFindPwd"
        Me.Text = "找回密码 - Powered By lanlerel"
        Me.ResumeLayout(False)

    End Sub

End Class
