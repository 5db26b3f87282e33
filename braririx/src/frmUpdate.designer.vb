<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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

    Friend WithEvents b_Cancel As System.Windows.Forms.Label
    Friend WithEvents l_Type As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents t_content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents b_Update As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUpdate))
        Me.b_Cancel = New System.Windows.Forms.Label
        Me.b_Update = New System.Windows.Forms.Label
        Me.l_Type = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Label
        Me.t_content = New DevExpress.XtraEditors.MemoEdit
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'b_Cancel
        '
        Me.b_Cancel.BackColor = System.Drawing.Color.Transparent
        Me.b_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Cancel.Image = CType(resources.GetObject("b_Cancel.Image"), System.Drawing.Image)
        Me.b_Cancel.Location = New System.Drawing.Point(258, 296)
        Me.b_Cancel.Name = "b_Cancel"
        Me.b_Cancel.Size = New System.Drawing.Size(102, 30)
        Me.b_Cancel.TabIndex = 1
        '
        'b_Update
        '
        Me.b_Update.BackColor = System.Drawing.Color.Transparent
        Me.b_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Update.Image = CType(resources.GetObject("b_Update.Image"), System.Drawing.Image)
        Me.b_Update.Location = New System.Drawing.Point(122, 296)
        Me.b_Update.Name = "b_Update"
        Me.b_Update.Size = New System.Drawing.Size(102, 30)
        Me.b_Update.TabIndex = 0
        '
        'l_Type
        '
        Me.l_Type.BackColor = System.Drawing.Color.Transparent
        Me.l_Type.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(14, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.l_Type.Location = New System.Drawing.Point(128, 126)
        Me.l_Type.Name = "l_Type"
        Me.l_Type.Size = New System.Drawing.Size(216, 23)
        Me.l_Type.TabIndex = 9
        Me.l_Type.Text = "56云平台不是最新版本，建议升级！"
        Me.l_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(432, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 3
        '
        't_content
        '
        Me.t_content.EditValue = ""
        Me.t_content.Location = New System.Drawing.Point(32, 160)
        Me.t_content.Name = "t_content"
        Me.t_content.Properties.AllowFocused = False
        Me.t_content.Properties.Appearance.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.t_content.Properties.Appearance.Options.UseFont = True
        Me.t_content.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_content.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_content.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_content.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_content.Properties.MaxLength = 800
        Me.t_content.Properties.ReadOnly = True
        Me.t_content.Size = New System.Drawing.Size(424, 128)
        Me.t_content.TabIndex = 2
        Me.t_content.TabStop = False
        '
        'frmUpdate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(482, 350)
        Me.Controls.Add(Me.t_content)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.l_Type)
        Me.Controls.Add(Me.b_Cancel)
        Me.Controls.Add(Me.b_Update)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmUpdate"
        Me.Text = "检查更新"
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
