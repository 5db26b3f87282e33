<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectKeyWords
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

    Friend WithEvents b_ok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents g2 As System.Windows.Forms.GroupBox
    Friend WithEvents g1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.g2 = New System.Windows.Forms.GroupBox
        Me.b_ok = New DevExpress.XtraEditors.SimpleButton
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.g1 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.g2.SuspendLayout()
        Me.g1.SuspendLayout()
        Me.SuspendLayout()
        '
        'g2
        '
        Me.g2.Controls.Add(Me.b_ok)
        Me.g2.Controls.Add(Me.b_cancel)
        Me.g2.Location = New System.Drawing.Point(0, 80)
        Me.g2.Name = "g2"
        Me.g2.Size = New System.Drawing.Size(440, 56)
        Me.g2.TabIndex = 3
        Me.g2.TabStop = False
        '
        'b_ok
        '
        Me.b_ok.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_ok.Appearance.Options.UseForeColor = True
        Me.b_ok.Location = New System.Drawing.Point(132, 16)
        Me.b_ok.LookAndFeel.SkinName = "Money Twins"
        Me.b_ok.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_ok.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_ok.LookAndFeel.UseWindowsXPTheme = False
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(80, 32)
        Me.b_ok.TabIndex = 13
        Me.b_ok.Text = "确认"
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(260, 16)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(80, 32)
        Me.b_cancel.TabIndex = 14
        Me.b_cancel.Text = "取消"
        '
        'g1
        '
        Me.g1.Controls.Add(Me.CheckBox2)
        Me.g1.Controls.Add(Me.CheckBox1)
        Me.g1.ForeColor = System.Drawing.Color.Red
        Me.g1.Location = New System.Drawing.Point(0, 8)
        Me.g1.Name = "g1"
        Me.g1.Size = New System.Drawing.Size(440, 72)
        Me.g1.TabIndex = 2
        Me.g1.TabStop = False
        Me.g1.Text = "选择准确的信息标签有助于其他客户找到您的信息"
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(100, 32)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox2.TabIndex = 473
        Me.CheckBox2.Text = "普货"
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(16, 32)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox1.TabIndex = 472
        Me.CheckBox1.Text = "箱车"
        '
        'frmSelectKeyWords
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(440, 143)
        Me.Controls.Add(Me.g2)
        Me.Controls.Add(Me.g1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmSelectKeyWords"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "云信息标签"
        Me.g2.ResumeLayout(False)
        Me.g1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
