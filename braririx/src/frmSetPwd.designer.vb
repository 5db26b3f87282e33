<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetPwd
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents t_accpwd As _lanteFen.myTextBox
    Friend WithEvents t_pwd As _lanteFen.myTextBox
    Friend WithEvents l_warm As System.Windows.Forms.Label
    Friend WithEvents l_pwdt2 As System.Windows.Forms.Label
    Friend WithEvents l_pwdt1 As System.Windows.Forms.Label
    Friend WithEvents b_reg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_accpwd As System.Windows.Forms.Label
    Friend WithEvents l_pwd As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.t_accpwd = New _lanteFen.myTextBox
        Me.t_pwd = New _lanteFen.myTextBox
        Me.l_warm = New System.Windows.Forms.Label
        Me.l_pwdt2 = New System.Windows.Forms.Label
        Me.l_pwdt1 = New System.Windows.Forms.Label
        Me.b_reg = New DevExpress.XtraEditors.SimpleButton
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.l_accpwd = New System.Windows.Forms.Label
        Me.l_pwd = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        't_accpwd
        '
        Me.t_accpwd.Location = New System.Drawing.Point(96, 48)
        Me.t_accpwd.Name = "t_accpwd"
        Me.t_accpwd.Size = New System.Drawing.Size(176, 40)
        Me.t_accpwd.TabIndex = 334
        '
        't_pwd
        '
        Me.t_pwd.Location = New System.Drawing.Point(96, 8)
        Me.t_pwd.Name = "t_pwd"
        Me.t_pwd.Size = New System.Drawing.Size(176, 40)
        Me.t_pwd.TabIndex = 333
        '
        'l_warm
        '
        Me.l_warm.BackColor = System.Drawing.Color.Transparent
        Me.l_warm.ForeColor = System.Drawing.Color.Red
        Me.l_warm.Location = New System.Drawing.Point(24, 24)
        Me.l_warm.Name = "l_warm"
        Me.l_warm.Size = New System.Drawing.Size(8, 16)
        Me.l_warm.TabIndex = 341
        Me.l_warm.Text = "*"
        '
        'l_pwdt2
        '
        Me.l_pwdt2.BackColor = System.Drawing.Color.Transparent
        Me.l_pwdt2.ForeColor = System.Drawing.Color.Gray
        Me.l_pwdt2.Location = New System.Drawing.Point(280, 64)
        Me.l_pwdt2.Name = "l_pwdt2"
        Me.l_pwdt2.Size = New System.Drawing.Size(152, 16)
        Me.l_pwdt2.TabIndex = 340
        Me.l_pwdt2.Text = "请再次确认密码"
        '
        'l_pwdt1
        '
        Me.l_pwdt1.BackColor = System.Drawing.Color.Transparent
        Me.l_pwdt1.ForeColor = System.Drawing.Color.Gray
        Me.l_pwdt1.Location = New System.Drawing.Point(280, 24)
        Me.l_pwdt1.Name = "l_pwdt1"
        Me.l_pwdt1.Size = New System.Drawing.Size(144, 16)
        Me.l_pwdt1.TabIndex = 339
        Me.l_pwdt1.Text = "由6-20位的英文数字组成"
        '
        'b_reg
        '
        Me.b_reg.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_reg.Appearance.Options.UseForeColor = True
        Me.b_reg.Location = New System.Drawing.Point(117, 96)
        Me.b_reg.LookAndFeel.SkinName = "Money Twins"
        Me.b_reg.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_reg.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_reg.LookAndFeel.UseWindowsXPTheme = False
        Me.b_reg.Name = "b_reg"
        Me.b_reg.Size = New System.Drawing.Size(80, 32)
        Me.b_reg.TabIndex = 335
        Me.b_reg.Text = "确认"
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(245, 96)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(80, 32)
        Me.b_cancel.TabIndex = 336
        Me.b_cancel.Text = "取消"
        '
        'l_accpwd
        '
        Me.l_accpwd.BackColor = System.Drawing.Color.Transparent
        Me.l_accpwd.ForeColor = System.Drawing.Color.Black
        Me.l_accpwd.Location = New System.Drawing.Point(32, 64)
        Me.l_accpwd.Name = "l_accpwd"
        Me.l_accpwd.Size = New System.Drawing.Size(72, 16)
        Me.l_accpwd.TabIndex = 338
        Me.l_accpwd.Text = "确认密码："
        '
        'l_pwd
        '
        Me.l_pwd.BackColor = System.Drawing.Color.Transparent
        Me.l_pwd.ForeColor = System.Drawing.Color.Black
        Me.l_pwd.Location = New System.Drawing.Point(32, 24)
        Me.l_pwd.Name = "l_pwd"
        Me.l_pwd.Size = New System.Drawing.Size(72, 16)
        Me.l_pwd.TabIndex = 337
        Me.l_pwd.Text = "密    码："
        '
        'frmSetPwd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(442, 143)
        Me.Controls.Add(Me.t_accpwd)
        Me.Controls.Add(Me.t_pwd)
        Me.Controls.Add(Me.l_warm)
        Me.Controls.Add(Me.l_pwdt2)
        Me.Controls.Add(Me.l_pwdt1)
        Me.Controls.Add(Me.b_reg)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.l_accpwd)
        Me.Controls.Add(Me.l_pwd)
        Me.Name = "frmSetPwd"
        Me.Text = "设置密码 - Powered By lanlerel"
        Me.ResumeLayout(False)

    End Sub

End Class
