<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReplyInfo
     Inherits _lanteFen.FormCss

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents t_name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_reply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_reply As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyInfoTitle1 As myInfoTitle

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReplyInfo))
        Me.t_reply = New DevExpress.XtraEditors.MemoEdit
        Me.t_name = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.b_reply = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MyInfoTitle1 = New _braririx.myInfoTitle
        CType(Me.t_reply.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        't_reply
        '
        Me.t_reply.EditValue = ""
        Me.t_reply.Location = New System.Drawing.Point(88, 136)
        Me.t_reply.Name = "t_reply"
        Me.t_reply.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_reply.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_reply.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_reply.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_reply.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_reply.Properties.MaxLength = 1000
        Me.t_reply.Size = New System.Drawing.Size(472, 136)
        Me.t_reply.TabIndex = 14
        '
        't_name
        '
        Me.t_name.BackColor = System.Drawing.Color.White
        Me.t_name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_name.ForeColor = System.Drawing.Color.Black
        Me.t_name.Location = New System.Drawing.Point(88, 104)
        Me.t_name.MaxLength = 20
        Me.t_name.Name = "t_name"
        Me.t_name.Size = New System.Drawing.Size(152, 21)
        Me.t_name.TabIndex = 297
        Me.t_name.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(24, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 296
        Me.Label3.Text = "回 复 人："
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 281
        Me.Label1.Text = "回复内容："
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(322, 280)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(72, 32)
        Me.b_cancel.TabIndex = 284
        Me.b_cancel.Text = "取消"
        '
        'b_reply
        '
        Me.b_reply.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_reply.Appearance.Options.UseForeColor = True
        Me.b_reply.Location = New System.Drawing.Point(186, 280)
        Me.b_reply.LookAndFeel.SkinName = "Money Twins"
        Me.b_reply.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_reply.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_reply.LookAndFeel.UseWindowsXPTheme = False
        Me.b_reply.Name = "b_reply"
        Me.b_reply.Size = New System.Drawing.Size(72, 32)
        Me.b_reply.TabIndex = 283
        Me.b_reply.Text = "回复"
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(528, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 459
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(104, 330)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 16)
        Me.Label2.TabIndex = 495
        Me.Label2.Text = "000-00000001  广告合作：000-00000002转分机0"
        '
        'MyInfoTitle1
        '
        Me.MyInfoTitle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.MyInfoTitle1.Location = New System.Drawing.Point(40, 64)
        Me.MyInfoTitle1.Name = "MyInfoTitle1"
        Me.MyInfoTitle1.Size = New System.Drawing.Size(529, 34)
        Me.MyInfoTitle1.TabIndex = 496
        '
        'frmReplyInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(580, 350)
        Me.Controls.Add(Me.MyInfoTitle1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.b_reply)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.t_reply)
        Me.Controls.Add(Me.t_name)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReplyInfo"
        Me.Text = "云知道回复"
        CType(Me.t_reply.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
