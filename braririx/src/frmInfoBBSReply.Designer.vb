<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfoBBSReply
    Inherits _lanteFen.FormCss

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents L_InfoTitle As System.Windows.Forms.Label
    Friend WithEvents t_contents As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的。
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmInfoBBSReply))
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_contents = New DevExpress.XtraEditors.MemoEdit
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.L_InfoTitle = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.t_contents.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 498
        Me.Label1.Text = "我要回复："
        '
        't_contents
        '
        Me.t_contents.EditValue = ""
        Me.t_contents.Location = New System.Drawing.Point(32, 128)
        Me.t_contents.Name = "t_contents"
        Me.t_contents.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_contents.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_contents.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_contents.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_contents.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_contents.Properties.MaxLength = 500
        Me.t_contents.Size = New System.Drawing.Size(520, 136)
        Me.t_contents.TabIndex = 2
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(182, 280)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(72, 32)
        Me.b_save.TabIndex = 0
        Me.b_save.Text = "回复"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(326, 280)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 32)
        Me.b_quit.TabIndex = 1
        Me.b_quit.Text = "取消"
        '
        'L_InfoTitle
        '
        Me.L_InfoTitle.BackColor = System.Drawing.Color.Transparent
        Me.L_InfoTitle.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.L_InfoTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_InfoTitle.Location = New System.Drawing.Point(32, 66)
        Me.L_InfoTitle.Name = "L_InfoTitle"
        Me.L_InfoTitle.Size = New System.Drawing.Size(536, 32)
        Me.L_InfoTitle.TabIndex = 510
        Me.L_InfoTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(104, 330)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(272, 16)
        Me.Label5.TabIndex = 518
        Me.Label5.Text = "021-55550100  广告合作：021-55550101"
        '
        'frmInfoBBSReply
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(244, Byte), CType(244, Byte), CType(244, Byte))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(580, 350)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.L_InfoTitle)
        Me.Controls.Add(Me.b_save)
        Me.Controls.Add(Me.b_quit)
        Me.Controls.Add(Me.t_contents)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmInfoBBSReply"
        Me.Text = "云资讯回复信息"
        CType(Me.t_contents.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
