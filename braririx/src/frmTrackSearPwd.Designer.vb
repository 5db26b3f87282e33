<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrackSearPwd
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_pwd As System.Windows.Forms.TextBox
    Friend WithEvents c_bindCNo As System.Windows.Forms.CheckBox

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.b_save = New DevExpress.XtraEditors.SimpleButton()
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.c_bindCNo = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.t_pwd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Controls.Add(Me.b_quit)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(363, 48)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(91, 11)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(72, 32)
        Me.b_save.TabIndex = 0
        Me.b_save.Text = "确认(&S)"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(199, 11)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 32)
        Me.b_quit.TabIndex = 1
        Me.b_quit.Text = "取消(Q)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.c_bindCNo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.t_pwd)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(363, 80)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'c_bindCNo
        '
        Me.c_bindCNo.Location = New System.Drawing.Point(256, 24)
        Me.c_bindCNo.Name = "c_bindCNo"
        Me.c_bindCNo.TabIndex = 481
        Me.c_bindCNo.Text = "保存查询记录"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label5.Location = New System.Drawing.Point(16, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(312, 16)
        Me.Label5.TabIndex = 480
        Me.Label5.Text = "速达提示：由物流公司提供给客户做为查询信息所用"
        '
        't_pwd
        '
        Me.t_pwd.BackColor = System.Drawing.Color.White
        Me.t_pwd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_pwd.ForeColor = System.Drawing.Color.Black
        Me.t_pwd.Location = New System.Drawing.Point(80, 24)
        Me.t_pwd.MaxLength = 20
        Me.t_pwd.Name = "t_pwd"
        Me.t_pwd.Size = New System.Drawing.Size(168, 21)
        Me.t_pwd.TabIndex = 0
        Me.t_pwd.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 475
        Me.Label1.Text = "查询密码："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTrackSearPwd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(370, 135)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmTrackSearPwd"
        Me.Text = "输入查询密码"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
