<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoticeSupplier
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents t_send As _lanteFen.myTextBox
    Friend WithEvents l_send As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_title As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.l_title = New System.Windows.Forms.Label
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.t_content = New DevExpress.XtraEditors.MemoEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_send = New _lanteFen.myTextBox
        Me.l_send = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.l_title)
        Me.GroupBox1.Controls.Add(Me.b_save)
        Me.GroupBox1.Controls.Add(Me.b_quit)
        Me.GroupBox1.Controls.Add(Me.t_content)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.t_send)
        Me.GroupBox1.Controls.Add(Me.l_send)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(576, 256)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'l_title
        '
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.ForeColor = System.Drawing.Color.Red
        Me.l_title.Location = New System.Drawing.Point(288, 26)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(264, 24)
        Me.l_title.TabIndex = 529
        Me.l_title.Text = "远航提示：请填写供应商真实有效的联系方式"
        Me.l_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(176, 216)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(88, 32)
        Me.b_save.TabIndex = 473
        Me.b_save.Text = "发送"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(312, 216)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(88, 32)
        Me.b_quit.TabIndex = 474
        Me.b_quit.Text = "取消"
        '
        't_content
        '
        Me.t_content.EditValue = ""
        Me.t_content.Location = New System.Drawing.Point(109, 64)
        Me.t_content.Name = "t_content"
        Me.t_content.Properties.Appearance.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.t_content.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.t_content.Properties.Appearance.Options.UseFont = True
        Me.t_content.Properties.Appearance.Options.UseForeColor = True
        Me.t_content.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.t_content.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_content.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_content.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_content.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_content.Properties.ReadOnly = True
        Me.t_content.Size = New System.Drawing.Size(451, 144)
        Me.t_content.TabIndex = 472
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 339
        Me.Label1.Text = "发送信息预览："
        '
        't_send
        '
        Me.t_send.Location = New System.Drawing.Point(104, 16)
        Me.t_send.Name = "t_send"
        Me.t_send.Size = New System.Drawing.Size(176, 40)
        Me.t_send.TabIndex = 338
        '
        'l_send
        '
        Me.l_send.BackColor = System.Drawing.Color.Transparent
        Me.l_send.ForeColor = System.Drawing.Color.Gray
        Me.l_send.Location = New System.Drawing.Point(40, 32)
        Me.l_send.Name = "l_send"
        Me.l_send.Size = New System.Drawing.Size(72, 16)
        Me.l_send.TabIndex = 337
        Me.l_send.Text = "手机号码："
        '
        'frmNoticeSupplier
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(578, 263)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmNoticeSupplier"
        Me.Text = "通知物流供应商加入远航平台"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
