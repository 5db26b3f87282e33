<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuyEdit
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents t_LinkMan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_Tel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents t_remark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_proname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents c_paytype0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents c_paytype1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_producttime1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_producttime2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents l_price As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents l_total As System.Windows.Forms.Label
    Friend WithEvents l_description As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents l_description2 As System.Windows.Forms.Label
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.l_total = New System.Windows.Forms.Label
        Me.t_producttime1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.c_paytype0 = New System.Windows.Forms.RadioButton
        Me.t_proname = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.c_paytype1 = New System.Windows.Forms.RadioButton
        Me.t_producttime2 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.l_price = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.l_description = New System.Windows.Forms.Label
        Me.l_description2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_Cancel = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.t_remark = New DevExpress.XtraEditors.MemoEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.t_LinkMan = New DevExpress.XtraEditors.TextEdit
        Me.t_Tel = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.t_producttime1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_proname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_producttime2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.t_remark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_LinkMan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_Tel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.l_total)
        Me.GroupBox1.Controls.Add(Me.t_producttime1)
        Me.GroupBox1.Controls.Add(Me.c_paytype0)
        Me.GroupBox1.Controls.Add(Me.t_proname)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.c_paytype1)
        Me.GroupBox1.Controls.Add(Me.t_producttime2)
        Me.GroupBox1.Controls.Add(Me.l_price)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.l_description)
        Me.GroupBox1.Controls.Add(Me.l_description2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 184)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "选购产品名称"
        '
        'l_total
        '
        Me.l_total.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_total.ForeColor = System.Drawing.Color.Red
        Me.l_total.Location = New System.Drawing.Point(80, 120)
        Me.l_total.Name = "l_total"
        Me.l_total.Size = New System.Drawing.Size(80, 24)
        Me.l_total.TabIndex = 176
        Me.l_total.Text = "￥50元"
        Me.l_total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_producttime1
        '
        Me.t_producttime1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_producttime1.EditValue = "-请选择-"
        Me.t_producttime1.Location = New System.Drawing.Point(80, 88)
        Me.t_producttime1.Name = "t_producttime1"
        Me.t_producttime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_producttime1.Properties.Appearance.Options.UseFont = True
        Me.t_producttime1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_producttime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.t_producttime1.Properties.Items.AddRange(New Object() {"-请选择-", "1个月", "2个月", "3个月", "4个月", "5个月", "6个月", "7个月", "8个月", "9个月", "10个月", "11个月"})
        Me.t_producttime1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_producttime1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_producttime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_producttime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_producttime1.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.t_producttime1.Size = New System.Drawing.Size(104, 20)
        Me.t_producttime1.TabIndex = 442
        '
        'c_paytype0
        '
        Me.c_paytype0.Checked = True
        Me.c_paytype0.Location = New System.Drawing.Point(80, 56)
        Me.c_paytype0.Name = "c_paytype0"
        Me.c_paytype0.Size = New System.Drawing.Size(80, 24)
        Me.c_paytype0.TabIndex = 177
        Me.c_paytype0.TabStop = True
        Me.c_paytype0.Text = "按月支付"
        '
        't_proname
        '
        Me.t_proname.EditValue = ""
        Me.t_proname.Location = New System.Drawing.Point(80, 24)
        Me.t_proname.Name = "t_proname"
        Me.t_proname.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_proname.Size = New System.Drawing.Size(232, 21)
        Me.t_proname.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "付费模式："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 176
        Me.Label1.Text = "产品名称："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'c_paytype1
        '
        Me.c_paytype1.Location = New System.Drawing.Point(176, 56)
        Me.c_paytype1.Name = "c_paytype1"
        Me.c_paytype1.Size = New System.Drawing.Size(88, 24)
        Me.c_paytype1.TabIndex = 177
        Me.c_paytype1.Text = "按年支付"
        '
        't_producttime2
        '
        Me.t_producttime2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_producttime2.EditValue = "-请选择-"
        Me.t_producttime2.Location = New System.Drawing.Point(192, 88)
        Me.t_producttime2.Name = "t_producttime2"
        Me.t_producttime2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_producttime2.Properties.Appearance.Options.UseFont = True
        Me.t_producttime2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_producttime2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.t_producttime2.Properties.Items.AddRange(New Object() {"-请选择-", "1年", "2年", "3年", "4年", "5年"})
        Me.t_producttime2.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_producttime2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_producttime2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_producttime2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_producttime2.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.t_producttime2.Size = New System.Drawing.Size(104, 20)
        Me.t_producttime2.TabIndex = 442
        Me.t_producttime2.Visible = False
        '
        'l_price
        '
        Me.l_price.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_price.ForeColor = System.Drawing.Color.Red
        Me.l_price.Location = New System.Drawing.Point(272, 56)
        Me.l_price.Name = "l_price"
        Me.l_price.Size = New System.Drawing.Size(80, 24)
        Me.l_price.TabIndex = 176
        Me.l_price.Text = "￥50元/月"
        Me.l_price.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 24)
        Me.Label4.TabIndex = 176
        Me.Label4.Text = "总 金 额："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_description
        '
        Me.l_description.ForeColor = System.Drawing.Color.Maroon
        Me.l_description.Location = New System.Drawing.Point(16, 152)
        Me.l_description.Name = "l_description"
        Me.l_description.Size = New System.Drawing.Size(216, 24)
        Me.l_description.TabIndex = 176
        Me.l_description.Text = "您的当前软件已于2013-02-23到期"
        Me.l_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_description2
        '
        Me.l_description2.ForeColor = System.Drawing.Color.Maroon
        Me.l_description2.Location = New System.Drawing.Point(232, 152)
        Me.l_description2.Name = "l_description2"
        Me.l_description2.Size = New System.Drawing.Size(192, 24)
        Me.l_description2.TabIndex = 176
        Me.l_description2.Text = "购买后有效期至2013-09-23"
        Me.l_description2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 24)
        Me.Label3.TabIndex = 176
        Me.Label3.Text = "订购时长："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_Cancel)
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 360)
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
        Me.b_Cancel.Location = New System.Drawing.Point(232, 16)
        Me.b_Cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_Cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_Cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_Cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_Cancel.Name = "b_Cancel"
        Me.b_Cancel.Size = New System.Drawing.Size(56, 30)
        Me.b_Cancel.TabIndex = 1
        Me.b_Cancel.Text = "返回"
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_save.Location = New System.Drawing.Point(120, 16)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(80, 30)
        Me.b_save.TabIndex = 0
        Me.b_save.Text = "确认修改"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox3.Controls.Add(Me.t_remark)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.t_LinkMan)
        Me.GroupBox3.Controls.Add(Me.t_Tel)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 184)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(432, 176)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "联系方式"
        '
        't_remark
        '
        Me.t_remark.EditValue = ""
        Me.t_remark.Location = New System.Drawing.Point(80, 80)
        Me.t_remark.Name = "t_remark"
        Me.t_remark.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_remark.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_remark.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_remark.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_remark.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_remark.Size = New System.Drawing.Size(304, 88)
        Me.t_remark.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 80)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 24)
        Me.Label20.TabIndex = 178
        Me.Label20.Text = "备    注："
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_LinkMan
        '
        Me.t_LinkMan.EditValue = ""
        Me.t_LinkMan.Location = New System.Drawing.Point(80, 16)
        Me.t_LinkMan.Name = "t_LinkMan"
        Me.t_LinkMan.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_LinkMan.Size = New System.Drawing.Size(232, 21)
        Me.t_LinkMan.TabIndex = 0
        '
        't_Tel
        '
        Me.t_Tel.EditValue = ""
        Me.t_Tel.Location = New System.Drawing.Point(80, 48)
        Me.t_Tel.Name = "t_Tel"
        Me.t_Tel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_Tel.Size = New System.Drawing.Size(232, 21)
        Me.t_Tel.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 24)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "联 系 人："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 24)
        Me.Label6.TabIndex = 176
        Me.Label6.Text = "联系方式："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmBuyEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
        Me.ClientSize = New System.Drawing.Size(434, 415)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "frmBuyEdit"
        Me.Text = "申请购买"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.t_producttime1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_proname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_producttime2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.t_remark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_LinkMan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_Tel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
