<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAreaBoxList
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.CheckedListBox1)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.LookAndFeel.SkinName = "Money Twins"
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(184, 312)
        Me.GroupControl2.TabIndex = 16
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(8, 16)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(168, 292)
        Me.CheckedListBox1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.b_exit)
        Me.GroupBox1.Controls.Add(Me.b_save)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 312)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 48)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        '
        'b_exit
        '
        Me.b_exit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_exit.Appearance.Options.UseForeColor = True
        Me.b_exit.Location = New System.Drawing.Point(96, 16)
        Me.b_exit.LookAndFeel.SkinName = "Money Twins"
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(60, 23)
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(24, 16)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(60, 23)
        Me.b_save.TabIndex = 7
        Me.b_save.Text = "确定"
        '
        'frmAreaBoxList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(186, 359)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmAreaBoxList"
        Me.Text = "地区信息"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
