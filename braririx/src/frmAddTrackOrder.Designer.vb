Partial Class frmAddTrackOrder
    Inherits _lanteFen.FormCss

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents t_customer As DevExpress.XtraEditors.ComboBoxEdit
	Friend WithEvents t_customertel As System.Windows.Forms.TextBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents t_transno As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents t_remark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents t_ordername As System.Windows.Forms.TextBox
    Friend WithEvents b_addcustomer As System.Windows.Forms.LinkLabel
    Friend WithEvents c_needPwd As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_addcustomer = New System.Windows.Forms.LinkLabel
        Me.t_ordername = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.t_customer = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_customertel = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.t_transno = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_remark = New DevExpress.XtraEditors.MemoEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.c_needPwd = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.t_customer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_remark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Controls.Add(Me.b_quit)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 240)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(592, 48)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(191, 12)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(72, 32)
        Me.b_save.TabIndex = 0
        Me.b_save.Text = "保存(&S)"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(329, 12)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 32)
        Me.b_quit.TabIndex = 1
        Me.b_quit.Text = "退出(&Q)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.c_needPwd)
        Me.GroupBox1.Controls.Add(Me.b_addcustomer)
        Me.GroupBox1.Controls.Add(Me.t_ordername)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.t_customer)
        Me.GroupBox1.Controls.Add(Me.t_customertel)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.t_transno)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.t_remark)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 240)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'b_addcustomer
        '
        Me.b_addcustomer.Location = New System.Drawing.Point(264, 92)
        Me.b_addcustomer.Name = "b_addcustomer"
        Me.b_addcustomer.Size = New System.Drawing.Size(56, 20)
        Me.b_addcustomer.TabIndex = 540
        Me.b_addcustomer.TabStop = True
        Me.b_addcustomer.Text = "新增客户"
        '
        't_ordername
        '
        Me.t_ordername.BackColor = System.Drawing.Color.White
        Me.t_ordername.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_ordername.ForeColor = System.Drawing.Color.Black
        Me.t_ordername.Location = New System.Drawing.Point(88, 56)
        Me.t_ordername.MaxLength = 200
        Me.t_ordername.Name = "t_ordername"
        Me.t_ordername.Size = New System.Drawing.Size(168, 21)
        Me.t_ordername.TabIndex = 1
        Me.t_ordername.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(24, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 24)
        Me.Label5.TabIndex = 539
        Me.Label5.Text = "订单名称："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(320, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(256, 24)
        Me.Label13.TabIndex = 534
        Me.Label13.Text = "如需修改客户信息请进入""客户关系管理""页面"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(16, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(8, 24)
        Me.Label14.TabIndex = 533
        Me.Label14.Text = "*"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_customer
        '
        Me.t_customer.EditValue = ""
        Me.t_customer.Location = New System.Drawing.Point(88, 88)
        Me.t_customer.Name = "t_customer"
        Me.t_customer.Properties.Appearance.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_customer.Properties.Appearance.Options.UseFont = True
        Me.t_customer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_customer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_customer.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_customer.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_customer.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_customer.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_customer.Size = New System.Drawing.Size(168, 22)
        Me.t_customer.TabIndex = 2
        '
        't_customertel
        '
        Me.t_customertel.BackColor = System.Drawing.Color.White
        Me.t_customertel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_customertel.ForeColor = System.Drawing.Color.Black
        Me.t_customertel.Location = New System.Drawing.Point(88, 120)
        Me.t_customertel.MaxLength = 30
        Me.t_customertel.Name = "t_customertel"
        Me.t_customertel.Size = New System.Drawing.Size(168, 21)
        Me.t_customertel.TabIndex = 3
        Me.t_customertel.Text = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(24, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 24)
        Me.Label12.TabIndex = 517
        Me.Label12.Text = "客户手机："
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_transno
        '
        Me.t_transno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_transno.ForeColor = System.Drawing.Color.Black
        Me.t_transno.Location = New System.Drawing.Point(88, 24)
        Me.t_transno.MaxLength = 30
        Me.t_transno.Name = "t_transno"
        Me.t_transno.ReadOnly = True
        Me.t_transno.Size = New System.Drawing.Size(168, 21)
        Me.t_transno.TabIndex = 0
        Me.t_transno.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 473
        Me.Label1.Text = "订单编号："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_remark
        '
        Me.t_remark.EditValue = ""
        Me.t_remark.Location = New System.Drawing.Point(88, 152)
        Me.t_remark.Name = "t_remark"
        Me.t_remark.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_remark.Properties.Appearance.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.t_remark.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.t_remark.Properties.Appearance.Options.UseBackColor = True
        Me.t_remark.Properties.Appearance.Options.UseFont = True
        Me.t_remark.Properties.Appearance.Options.UseForeColor = True
        Me.t_remark.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_remark.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_remark.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_remark.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_remark.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_remark.Properties.MaxLength = 500
        Me.t_remark.Size = New System.Drawing.Size(496, 80)
        Me.t_remark.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(24, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 477
        Me.Label2.Text = "备    注："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(24, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 24)
        Me.Label7.TabIndex = 516
        Me.Label7.Text = "订单客户："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'c_needPwd
        '
        Me.c_needPwd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.c_needPwd.Location = New System.Drawing.Point(264, 24)
        Me.c_needPwd.Name = "c_needPwd"
        Me.c_needPwd.TabIndex = 541
        Me.c_needPwd.Text = "需要密码查询"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(360, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 24)
        Me.Label3.TabIndex = 542
        Me.Label3.Text = "勾选此项客户只能通过货讯专用ID查询"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(16, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 24)
        Me.Label6.TabIndex = 509
        Me.Label6.Text = "*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAddTrackOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(594, 287)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmAddTrackOrder"
        Me.Text = "新增订单信息"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.t_customer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_remark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
