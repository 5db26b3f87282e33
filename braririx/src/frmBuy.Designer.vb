Partial Class frmBuy
    Inherits _lanteFen.FormCss

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 Dispose，以清理组件列表。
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents t_LinkMan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_Tel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_remark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents b_carlist As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_producttime1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents c_paytype0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents c_paytype1 As System.Windows.Forms.RadioButton
    Friend WithEvents t_producttime2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents l_price As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t_proName As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents t_company As DevExpress.XtraEditors.TextEdit
    Friend WithEvents l_total As System.Windows.Forms.Label
    Friend WithEvents l_description As System.Windows.Forms.Label
    Friend WithEvents l_price2 As System.Windows.Forms.Label
    Friend WithEvents b_Submit As System.Windows.Forms.Label
    Friend WithEvents b_Cancel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents l_myorder As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents t_orderPay As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents l_paydesc As System.Windows.Forms.Label
#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBuy))
        Me.b_carlist = New DevExpress.XtraEditors.SimpleButton
        Me.t_remark = New DevExpress.XtraEditors.MemoEdit
        Me.t_LinkMan = New DevExpress.XtraEditors.TextEdit
        Me.t_Tel = New DevExpress.XtraEditors.TextEdit
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.l_myorder = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.t_producttime1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.c_paytype0 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.c_paytype1 = New System.Windows.Forms.RadioButton
        Me.t_producttime2 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.l_price = New System.Windows.Forms.Label
        Me.l_description = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_proName = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.l_price2 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.l_total = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.t_company = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Label
        Me.b_Submit = New System.Windows.Forms.Label
        Me.b_Cancel = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.t_orderPay = New DevExpress.XtraEditors.ComboBoxEdit
        Me.l_paydesc = New System.Windows.Forms.Label
        CType(Me.t_remark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_LinkMan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_Tel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.t_producttime1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_producttime2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_company.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_orderPay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'b_carlist
        '
        Me.b_carlist.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_carlist.Appearance.Options.UseForeColor = True
        Me.b_carlist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_carlist.Location = New System.Drawing.Point(184, 440)
        Me.b_carlist.LookAndFeel.SkinName = "Money Twins"
        Me.b_carlist.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_carlist.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_carlist.LookAndFeel.UseWindowsXPTheme = False
        Me.b_carlist.Name = "b_carlist"
        Me.b_carlist.Size = New System.Drawing.Size(80, 30)
        Me.b_carlist.TabIndex = 0
        Me.b_carlist.Text = "放入购物车"
        Me.b_carlist.Visible = False
        '
        't_remark
        '
        Me.t_remark.EditValue = ""
        Me.t_remark.Location = New System.Drawing.Point(96, 376)
        Me.t_remark.Name = "t_remark"
        Me.t_remark.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_remark.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_remark.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_remark.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_remark.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_remark.Size = New System.Drawing.Size(304, 56)
        Me.t_remark.TabIndex = 5
        '
        't_LinkMan
        '
        Me.t_LinkMan.EditValue = ""
        Me.t_LinkMan.Location = New System.Drawing.Point(96, 312)
        Me.t_LinkMan.Name = "t_LinkMan"
        Me.t_LinkMan.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_LinkMan.Size = New System.Drawing.Size(232, 21)
        Me.t_LinkMan.TabIndex = 3
        '
        't_Tel
        '
        Me.t_Tel.EditValue = ""
        Me.t_Tel.Location = New System.Drawing.Point(96, 344)
        Me.t_Tel.Name = "t_Tel"
        Me.t_Tel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_Tel.Size = New System.Drawing.Size(232, 21)
        Me.t_Tel.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.l_myorder)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Location = New System.Drawing.Point(440, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 376)
        Me.Panel1.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(40, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(360, 56)
        Me.Label4.TabIndex = 176
        Me.Label4.Text = "产品支付成功后，示例物流工作人员将在1个工作日内为您开通软件或延长软件使用期！"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(40, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(304, 24)
        Me.Label10.TabIndex = 176
        Me.Label10.Text = "您可以到 [我的订单] 里查看我的订单付款和开通状态"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_myorder
        '
        Me.l_myorder.BackColor = System.Drawing.Color.Transparent
        Me.l_myorder.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.l_myorder.ForeColor = System.Drawing.Color.Blue
        Me.l_myorder.Location = New System.Drawing.Point(344, 152)
        Me.l_myorder.Name = "l_myorder"
        Me.l_myorder.Size = New System.Drawing.Size(80, 24)
        Me.l_myorder.TabIndex = 176
        Me.l_myorder.Text = "查看我的订单"
        Me.l_myorder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(344, 176)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 24)
        Me.Label18.TabIndex = 176
        Me.Label18.Text = "021 55550100"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(40, 176)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(312, 24)
        Me.Label17.TabIndex = 176
        Me.Label17.Text = "如果您在付款过程中遇到任何问题，可以联系示例物流客服"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_producttime1
        '
        Me.t_producttime1.EditValue = "-请选择-"
        Me.t_producttime1.Location = New System.Drawing.Point(96, 168)
        Me.t_producttime1.Name = "t_producttime1"
        Me.t_producttime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_producttime1.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.t_producttime1.Properties.Appearance.Options.UseFont = True
        Me.t_producttime1.Properties.Appearance.Options.UseForeColor = True
        Me.t_producttime1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_producttime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_producttime1.Properties.Items.AddRange(New Object() {"-请选择-", "1个月", "2个月", "3个月", "4个月", "5个月", "6个月", "7个月", "8个月", "9个月", "10个月", "11个月"})
        Me.t_producttime1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_producttime1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_producttime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_producttime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_producttime1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_producttime1.Size = New System.Drawing.Size(104, 20)
        Me.t_producttime1.TabIndex = 0
        '
        'c_paytype0
        '
        Me.c_paytype0.BackColor = System.Drawing.Color.Transparent
        Me.c_paytype0.Checked = True
        Me.c_paytype0.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.c_paytype0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.c_paytype0.Location = New System.Drawing.Point(96, 136)
        Me.c_paytype0.Name = "c_paytype0"
        Me.c_paytype0.Size = New System.Drawing.Size(80, 24)
        Me.c_paytype0.TabIndex = 177
        Me.c_paytype0.TabStop = True
        Me.c_paytype0.Text = "按月支付"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(32, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 176
        Me.Label1.Text = "选购产品信息"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'c_paytype1
        '
        Me.c_paytype1.BackColor = System.Drawing.Color.Transparent
        Me.c_paytype1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.c_paytype1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.c_paytype1.Location = New System.Drawing.Point(192, 136)
        Me.c_paytype1.Name = "c_paytype1"
        Me.c_paytype1.Size = New System.Drawing.Size(88, 24)
        Me.c_paytype1.TabIndex = 177
        Me.c_paytype1.Text = "按年支付"
        '
        't_producttime2
        '
        Me.t_producttime2.EditValue = "-请选择-"
        Me.t_producttime2.Location = New System.Drawing.Point(152, 168)
        Me.t_producttime2.Name = "t_producttime2"
        Me.t_producttime2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_producttime2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.t_producttime2.Properties.Appearance.Options.UseFont = True
        Me.t_producttime2.Properties.Appearance.Options.UseForeColor = True
        Me.t_producttime2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_producttime2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_producttime2.Properties.Items.AddRange(New Object() {"-请选择-", "1年", "2年", "3年", "4年", "5年"})
        Me.t_producttime2.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_producttime2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_producttime2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_producttime2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_producttime2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_producttime2.Size = New System.Drawing.Size(104, 20)
        Me.t_producttime2.TabIndex = 442
        Me.t_producttime2.Visible = False
        '
        'l_price
        '
        Me.l_price.BackColor = System.Drawing.Color.Transparent
        Me.l_price.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.l_price.ForeColor = System.Drawing.Color.Red
        Me.l_price.Location = New System.Drawing.Point(288, 136)
        Me.l_price.Name = "l_price"
        Me.l_price.Size = New System.Drawing.Size(40, 24)
        Me.l_price.TabIndex = 176
        Me.l_price.Text = "50"
        Me.l_price.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'l_description
        '
        Me.l_description.BackColor = System.Drawing.Color.Transparent
        Me.l_description.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.l_description.ForeColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.l_description.Location = New System.Drawing.Point(176, 104)
        Me.l_description.Name = "l_description"
        Me.l_description.Size = New System.Drawing.Size(256, 24)
        Me.l_description.TabIndex = 176
        Me.l_description.Text = "尚未试用或购买，购买后有效期至2013-09-23"
        Me.l_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.Location = New System.Drawing.Point(14, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 8)
        Me.Label7.TabIndex = 176
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(32, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 24)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "产品名称："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_proName
        '
        Me.t_proName.BackColor = System.Drawing.Color.Transparent
        Me.t_proName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.t_proName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.t_proName.Location = New System.Drawing.Point(96, 104)
        Me.t_proName.Name = "t_proName"
        Me.t_proName.Size = New System.Drawing.Size(80, 24)
        Me.t_proName.TabIndex = 176
        Me.t_proName.Text = "产品名称"
        Me.t_proName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(32, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 24)
        Me.Label9.TabIndex = 176
        Me.Label9.Text = "付费模式："
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_price2
        '
        Me.l_price2.BackColor = System.Drawing.Color.Transparent
        Me.l_price2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.l_price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.l_price2.Location = New System.Drawing.Point(328, 136)
        Me.l_price2.Name = "l_price2"
        Me.l_price2.Size = New System.Drawing.Size(40, 24)
        Me.l_price2.TabIndex = 176
        Me.l_price2.Text = "元/月"
        Me.l_price2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(32, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 24)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "订购时长："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(264, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 176
        Me.Label3.Text = "总金额："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_total
        '
        Me.l_total.BackColor = System.Drawing.Color.Transparent
        Me.l_total.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.l_total.ForeColor = System.Drawing.Color.Red
        Me.l_total.Location = New System.Drawing.Point(312, 168)
        Me.l_total.Name = "l_total"
        Me.l_total.Size = New System.Drawing.Size(56, 24)
        Me.l_total.TabIndex = 176
        Me.l_total.Text = "50"
        Me.l_total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.Location = New System.Drawing.Point(14, 259)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 8)
        Me.Label11.TabIndex = 176
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(32, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 176
        Me.Label12.Text = "联系方式"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.Location = New System.Drawing.Point(0, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(434, 16)
        Me.Label13.TabIndex = 176
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(32, 280)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 24)
        Me.Label14.TabIndex = 176
        Me.Label14.Text = "公司名称："
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_company
        '
        Me.t_company.EditValue = ""
        Me.t_company.Location = New System.Drawing.Point(96, 280)
        Me.t_company.Name = "t_company"
        Me.t_company.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.t_company.Properties.Appearance.Options.UseForeColor = True
        Me.t_company.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_company.Size = New System.Drawing.Size(232, 21)
        Me.t_company.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(32, 312)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 24)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "联 系 人："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(32, 344)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 24)
        Me.Label6.TabIndex = 176
        Me.Label6.Text = "联系方式："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(32, 376)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 24)
        Me.Label15.TabIndex = 176
        Me.Label15.Text = "备    注："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(384, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(48, 16)
        Me.b_exit.TabIndex = 488
        '
        'b_Submit
        '
        Me.b_Submit.BackColor = System.Drawing.Color.Transparent
        Me.b_Submit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Submit.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.b_Submit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b_Submit.Image = CType(resources.GetObject("b_Submit.Image"), System.Drawing.Image)
        Me.b_Submit.Location = New System.Drawing.Point(88, 444)
        Me.b_Submit.Name = "b_Submit"
        Me.b_Submit.Size = New System.Drawing.Size(90, 29)
        Me.b_Submit.TabIndex = 6
        Me.b_Submit.Text = "立即购买"
        Me.b_Submit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_Cancel
        '
        Me.b_Cancel.BackColor = System.Drawing.Color.Transparent
        Me.b_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Cancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.b_Cancel.ForeColor = System.Drawing.Color.White
        Me.b_Cancel.Image = CType(resources.GetObject("b_Cancel.Image"), System.Drawing.Image)
        Me.b_Cancel.Location = New System.Drawing.Point(264, 444)
        Me.b_Cancel.Name = "b_Cancel"
        Me.b_Cancel.Size = New System.Drawing.Size(90, 29)
        Me.b_Cancel.TabIndex = 7
        Me.b_Cancel.Text = "返  回"
        Me.b_Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(32, 200)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 24)
        Me.Label16.TabIndex = 176
        Me.Label16.Text = "支付方式："
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_orderPay
        '
        Me.t_orderPay.EditValue = "-请选择-"
        Me.t_orderPay.Location = New System.Drawing.Point(96, 200)
        Me.t_orderPay.Name = "t_orderPay"
        Me.t_orderPay.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_orderPay.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.t_orderPay.Properties.Appearance.Options.UseFont = True
        Me.t_orderPay.Properties.Appearance.Options.UseForeColor = True
        Me.t_orderPay.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_orderPay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_orderPay.Properties.Items.AddRange(New Object() {"-请选择-", "现款", "在线支付", "银行转账", "银行电汇"})
        Me.t_orderPay.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_orderPay.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_orderPay.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_orderPay.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_orderPay.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_orderPay.Size = New System.Drawing.Size(104, 20)
        Me.t_orderPay.TabIndex = 1
        '
        'l_paydesc
        '
        Me.l_paydesc.BackColor = System.Drawing.Color.Transparent
        Me.l_paydesc.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.l_paydesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.l_paydesc.Location = New System.Drawing.Point(200, 205)
        Me.l_paydesc.Name = "l_paydesc"
        Me.l_paydesc.Size = New System.Drawing.Size(224, 32)
        Me.l_paydesc.TabIndex = 176
        Me.l_paydesc.Text = "尚未试用或购买，购买后有效期购买后有效期"
        '
        'frmBuy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(440, 480)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.c_paytype0)
        Me.Controls.Add(Me.l_price)
        Me.Controls.Add(Me.c_paytype1)
        Me.Controls.Add(Me.l_description)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.t_producttime1)
        Me.Controls.Add(Me.b_carlist)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.t_proName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.l_price2)
        Me.Controls.Add(Me.l_total)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.t_LinkMan)
        Me.Controls.Add(Me.t_remark)
        Me.Controls.Add(Me.t_Tel)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.t_company)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.b_Submit)
        Me.Controls.Add(Me.b_Cancel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.t_orderPay)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.l_paydesc)
        Me.Controls.Add(Me.t_producttime2)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBuy"
        Me.Text = "申请购买"
        CType(Me.t_remark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_LinkMan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_Tel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.t_producttime1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_producttime2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_company.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_orderPay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
