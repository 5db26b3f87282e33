<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTrackType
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_typename As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents t_optel As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents t_opman As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_content = New DevExpress.XtraEditors.MemoEdit
        Me.t_typename = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.t_optel = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.t_opman = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.t_optel)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.t_opman)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.t_content)
        Me.GroupBox1.Controls.Add(Me.t_typename)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 208)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(8, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 16)
        Me.Label17.TabIndex = 508
        Me.Label17.Text = "*"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label5.Location = New System.Drawing.Point(80, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(390, 16)
        Me.Label5.TabIndex = 480
        Me.Label5.Text = "56云提示：在添加订单信息时，根据类型可以自动填写预定义内容信息"
        '
        't_content
        '
        Me.t_content.EditValue = ""
        Me.t_content.Location = New System.Drawing.Point(80, 46)
        Me.t_content.Name = "t_content"
        Me.t_content.Properties.Appearance.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_content.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.t_content.Properties.Appearance.Options.UseFont = True
        Me.t_content.Properties.Appearance.Options.UseForeColor = True
        Me.t_content.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_content.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_content.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_content.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_content.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_content.Properties.MaxLength = 500
        Me.t_content.Size = New System.Drawing.Size(376, 64)
        Me.t_content.TabIndex = 1
        '
        't_typename
        '
        Me.t_typename.BackColor = System.Drawing.Color.White
        Me.t_typename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_typename.ForeColor = System.Drawing.Color.Black
        Me.t_typename.Location = New System.Drawing.Point(80, 16)
        Me.t_typename.MaxLength = 20
        Me.t_typename.Name = "t_typename"
        Me.t_typename.Size = New System.Drawing.Size(168, 21)
        Me.t_typename.TabIndex = 0
        Me.t_typename.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 24)
        Me.Label1.TabIndex = 475
        Me.Label1.Text = "类型名称："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(16, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 479
        Me.Label2.Text = "信息内容："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Controls.Add(Me.b_quit)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 208)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(472, 56)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(131, 12)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(72, 32)
        Me.b_save.TabIndex = 0
        Me.b_save.Text = "保存"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(269, 12)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 32)
        Me.b_quit.TabIndex = 1
        Me.b_quit.Text = "退出"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(256, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(208, 24)
        Me.Label9.TabIndex = 546
        Me.Label9.Text = "该状态供客户联系的电话号码，选填"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_optel
        '
        Me.t_optel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_optel.ForeColor = System.Drawing.Color.Black
        Me.t_optel.Location = New System.Drawing.Point(80, 150)
        Me.t_optel.MaxLength = 30
        Me.t_optel.Name = "t_optel"
        Me.t_optel.Size = New System.Drawing.Size(168, 21)
        Me.t_optel.TabIndex = 544
        Me.t_optel.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 24)
        Me.Label7.TabIndex = 545
        Me.Label7.Text = "联系方式："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_opman
        '
        Me.t_opman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_opman.ForeColor = System.Drawing.Color.Black
        Me.t_opman.Location = New System.Drawing.Point(80, 118)
        Me.t_opman.MaxLength = 30
        Me.t_opman.Name = "t_opman"
        Me.t_opman.Size = New System.Drawing.Size(168, 21)
        Me.t_opman.TabIndex = 542
        Me.t_opman.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(16, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 24)
        Me.Label3.TabIndex = 543
        Me.Label3.Text = "操 作 人："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(256, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 24)
        Me.Label4.TabIndex = 547
        Me.Label4.Text = "该状态类型的操作人员，选填"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(256, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 24)
        Me.Label6.TabIndex = 548
        Me.Label6.Text = "填写跟踪类型名称，如""待审核"""
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAddTrackType
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(474, 263)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmAddTrackType"
        Me.Text = "云跟踪类型"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
