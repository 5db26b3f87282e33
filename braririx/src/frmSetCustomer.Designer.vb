Partial Class frmSetCustomer
    Inherits _lanteFen.FormCss

#Region " Windows Form 设计器生成的代码 "

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents t_customer As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton

    'Windows Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  开发时，Windows Form 设计器可能需要以下过程
    '可以使用 Windows Form 设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.t_customer = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1.SuspendLayout()
        CType(Me.t_customer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.t_customer)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(322, 48)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        't_customer
        '
        Me.t_customer.EditValue = ""
        Me.t_customer.Location = New System.Drawing.Point(80, 16)
        Me.t_customer.Name = "t_customer"
        Me.t_customer.Properties.Appearance.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_customer.Properties.Appearance.Options.UseFont = True
        Me.t_customer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_customer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_customer.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_customer.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_customer.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_customer.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_customer.Size = New System.Drawing.Size(227, 22)
        Me.t_customer.TabIndex = 519
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 24)
        Me.Label7.TabIndex = 516
        Me.Label7.Text = "客户信息："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Controls.Add(Me.b_quit)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(322, 48)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(80, 11)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(72, 29)
        Me.b_save.TabIndex = 0
        Me.b_save.Text = "确认(&S)"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(170, 11)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 29)
        Me.b_quit.TabIndex = 1
        Me.b_quit.Text = "取消(&Q)"
        '
        'frmSetCustomer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(330, 100)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmSetCustomer"
        Me.Text = "重设客户信息"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.t_customer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
