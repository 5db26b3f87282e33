<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerSear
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

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents t_inptDate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_inptDate1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_userid As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_customername As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_customertel As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.t_inptDate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_inptDate1 = New DevExpress.XtraEditors.DateEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_userid = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_customername = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_customertel = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.t_inptDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inptDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Controls.Add(Me.b_quit)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(544, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(188, 12)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(72, 28)
        Me.b_save.TabIndex = 6
        Me.b_save.Text = "确认(&S)"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(285, 12)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 28)
        Me.b_quit.TabIndex = 7
        Me.b_quit.Text = "取消(&Q)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.t_inptDate2)
        Me.GroupBox3.Controls.Add(Me.t_inptDate1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.t_userid)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.t_customername)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.t_customertel)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(544, 80)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "搜索条件"
        '
        't_inptDate2
        '
        Me.t_inptDate2.EditValue = ""
        Me.t_inptDate2.Location = New System.Drawing.Point(432, 24)
        Me.t_inptDate2.Name = "t_inptDate2"
        Me.t_inptDate2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_inptDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptDate2.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_inptDate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_inptDate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptDate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptDate2.Size = New System.Drawing.Size(96, 21)
        Me.t_inptDate2.TabIndex = 535
        '
        't_inptDate1
        '
        Me.t_inptDate1.EditValue = ""
        Me.t_inptDate1.Location = New System.Drawing.Point(320, 24)
        Me.t_inptDate1.Name = "t_inptDate1"
        Me.t_inptDate1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_inptDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptDate1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_inptDate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_inptDate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptDate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptDate1.Size = New System.Drawing.Size(96, 21)
        Me.t_inptDate1.TabIndex = 534
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(416, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 536
        Me.Label4.Text = "——"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(256, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 24)
        Me.Label5.TabIndex = 537
        Me.Label5.Text = "录入日期："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_userid
        '
        Me.t_userid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_userid.ForeColor = System.Drawing.Color.Black
        Me.t_userid.Location = New System.Drawing.Point(88, 24)
        Me.t_userid.MaxLength = 20
        Me.t_userid.Name = "t_userid"
        Me.t_userid.Size = New System.Drawing.Size(152, 21)
        Me.t_userid.TabIndex = 531
        Me.t_userid.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 24)
        Me.Label3.TabIndex = 530
        Me.Label3.Text = "客户编号："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_customername
        '
        Me.t_customername.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_customername.ForeColor = System.Drawing.Color.Black
        Me.t_customername.Location = New System.Drawing.Point(320, 48)
        Me.t_customername.MaxLength = 30
        Me.t_customername.Name = "t_customername"
        Me.t_customername.Size = New System.Drawing.Size(208, 21)
        Me.t_customername.TabIndex = 529
        Me.t_customername.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(256, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 528
        Me.Label1.Text = "客户名称："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_customertel
        '
        Me.t_customertel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_customertel.ForeColor = System.Drawing.Color.Black
        Me.t_customertel.Location = New System.Drawing.Point(88, 48)
        Me.t_customertel.MaxLength = 30
        Me.t_customertel.Name = "t_customertel"
        Me.t_customertel.Size = New System.Drawing.Size(152, 21)
        Me.t_customertel.TabIndex = 484
        Me.t_customertel.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(24, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 24)
        Me.Label6.TabIndex = 483
        Me.Label6.Text = "客户手机："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCustomerSear
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(546, 135)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "frmCustomerSear"
        Me.Text = "客户信息查询"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.t_inptDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inptDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
