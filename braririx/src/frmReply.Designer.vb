Partial Public Class frmReply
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意：以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents t_remark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_comment As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_Cancel = New DevExpress.XtraEditors.SimpleButton
        Me.b_comment = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.t_remark = New DevExpress.XtraEditors.MemoEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.t_remark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_Cancel)
        Me.GroupBox2.Controls.Add(Me.b_comment)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 56)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'b_Cancel
        '
        Me.b_Cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_Cancel.Appearance.Options.UseForeColor = True
        Me.b_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Cancel.Location = New System.Drawing.Point(240, 16)
        Me.b_Cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_Cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.b_Cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_Cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_Cancel.Name = "b_Cancel"
        Me.b_Cancel.Size = New System.Drawing.Size(56, 30)
        Me.b_Cancel.TabIndex = 1
        Me.b_Cancel.Text = "返回"
        '
        'b_comment
        '
        Me.b_comment.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_comment.Appearance.Options.UseForeColor = True
        Me.b_comment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_comment.Location = New System.Drawing.Point(128, 16)
        Me.b_comment.LookAndFeel.SkinName = "Money Twins"
        Me.b_comment.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.b_comment.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_comment.LookAndFeel.UseWindowsXPTheme = False
        Me.b_comment.Name = "b_comment"
        Me.b_comment.Size = New System.Drawing.Size(60, 30)
        Me.b_comment.TabIndex = 0
        Me.b_comment.Text = "回 复"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox3.Controls.Add(Me.t_remark)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(432, 176)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        't_remark
        '
        Me.t_remark.EditValue = ""
        Me.t_remark.Location = New System.Drawing.Point(80, 24)
        Me.t_remark.Name = "t_remark"
        Me.t_remark.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_remark.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_remark.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.t_remark.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_remark.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_remark.Size = New System.Drawing.Size(328, 144)
        Me.t_remark.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 24)
        Me.Label20.TabIndex = 178
        Me.Label20.Text = "回复内容："
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.SimpleButton2)
        Me.Panel1.Location = New System.Drawing.Point(440, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 440)
        Me.Panel1.TabIndex = 3
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Location = New System.Drawing.Point(112, 168)
        Me.SimpleButton1.LookAndFeel.SkinName = "Money Twins"
        Me.SimpleButton1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(88, 30)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "支付成功"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton2.Appearance.Options.UseForeColor = True
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Location = New System.Drawing.Point(232, 168)
        Me.SimpleButton2.LookAndFeel.SkinName = "Money Twins"
        Me.SimpleButton2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.SimpleButton2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton2.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(96, 30)
        Me.SimpleButton2.TabIndex = 0
        Me.SimpleButton2.Text = "支付遇到问题"
        '
        'frmReply
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
        Me.ClientSize = New System.Drawing.Size(434, 231)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "frmReply"
        Me.Text = "添加回复"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.t_remark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
