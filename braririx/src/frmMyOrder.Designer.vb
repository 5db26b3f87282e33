Partial Class frmMyOrder
    Inherits _lanteFen.FormCss

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_search As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DG As _lanteFen.myDataGrid
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_date1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents t_date2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents l_num As System.Windows.Forms.Label
    Friend WithEvents t_proname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents b_pay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents UC_UserInfo1 As _braririx.UC_UserInfo
    'Windows 窗体设计器需要此过程。
    Private components As System.ComponentModel.IContainer
    'Windows 窗体设计器需要此过程。可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMyOrder))
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_search = New DevExpress.XtraEditors.SimpleButton
        Me.DG = New _lanteFen.myDataGrid
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_date1 = New DevExpress.XtraEditors.DateEdit
        Me.t_date2 = New DevExpress.XtraEditors.DateEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_proname = New DevExpress.XtraEditors.TextEdit
        Me.l_num = New System.Windows.Forms.Label
        Me.b_pay = New DevExpress.XtraEditors.SimpleButton
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.UC_UserInfo1 = New _braririx.UC_UserInfo
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_date1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_date2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_proname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(848, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 461
        '
        'b_search
        '
        Me.b_search.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_search.Appearance.Options.UseForeColor = True
        Me.b_search.Location = New System.Drawing.Point(496, 106)
        Me.b_search.LookAndFeel.SkinName = "Money Twins"
        Me.b_search.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_search.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_search.LookAndFeel.UseWindowsXPTheme = False
        Me.b_search.Name = "b_search"
        Me.b_search.Size = New System.Drawing.Size(72, 24)
        Me.b_search.TabIndex = 464
        Me.b_search.Text = "查询"
        '
        'DG
        '
        Me.DG.AlternatingBackColor = System.Drawing.Color.White
        Me.DG.BackColor = System.Drawing.Color.White
        Me.DG.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DG.CaptionBackColor = System.Drawing.Color.LightSteelBlue
        Me.DG.CaptionFont = New System.Drawing.Font("宋体", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DG.CaptionForeColor = System.Drawing.Color.Blue
        Me.DG.DataMember = ""
        Me.DG.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DG.GridLineColor = System.Drawing.Color.LightSteelBlue
        Me.DG.HeaderBackColor = System.Drawing.Color.LightSteelBlue
        Me.DG.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DG.Location = New System.Drawing.Point(3, 134)
        Me.DG.Name = "DG"
        Me.DG.ParentRowsBackColor = System.Drawing.Color.LightSteelBlue
        Me.DG.ReadOnly = True
        Me.DG.SelectionForeColor = System.Drawing.Color.White
        Me.DG.Size = New System.Drawing.Size(894, 438)
        Me.DG.TabIndex = 463
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 467
        Me.Label4.Text = "软件名称："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(200, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 24)
        Me.Label5.TabIndex = 467
        Me.Label5.Text = "发布时间："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_date1
        '
        Me.t_date1.EditValue = ""
        Me.t_date1.Location = New System.Drawing.Point(264, 109)
        Me.t_date1.Name = "t_date1"
        Me.t_date1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_date1.Properties.Appearance.Options.UseFont = True
        Me.t_date1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_date1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_date1.Properties.HideSelection = False
        Me.t_date1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_date1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_date1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_date1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_date1.Size = New System.Drawing.Size(88, 20)
        Me.t_date1.TabIndex = 469
        '
        't_date2
        '
        Me.t_date2.EditValue = ""
        Me.t_date2.Location = New System.Drawing.Point(368, 109)
        Me.t_date2.Name = "t_date2"
        Me.t_date2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_date2.Properties.Appearance.Options.UseFont = True
        Me.t_date2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_date2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_date2.Properties.HideSelection = False
        Me.t_date2.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_date2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_date2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_date2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_date2.Size = New System.Drawing.Size(88, 20)
        Me.t_date2.TabIndex = 469
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(352, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 24)
        Me.Label6.TabIndex = 467
        Me.Label6.Text = "-"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(104, 650)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 16)
        Me.Label2.TabIndex = 501
        Me.Label2.Text = "021-55500100  广告合作：021-55500101转分机0"
        '
        't_proname
        '
        Me.t_proname.EditValue = ""
        Me.t_proname.Location = New System.Drawing.Point(80, 109)
        Me.t_proname.Name = "t_proname"
        Me.t_proname.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_proname.Size = New System.Drawing.Size(112, 21)
        Me.t_proname.TabIndex = 502
        '
        'l_num
        '
        Me.l_num.BackColor = System.Drawing.Color.LightSteelBlue
        Me.l_num.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_num.ForeColor = System.Drawing.Color.Black
        Me.l_num.Location = New System.Drawing.Point(8, 141)
        Me.l_num.Name = "l_num"
        Me.l_num.Size = New System.Drawing.Size(184, 21)
        Me.l_num.TabIndex = 466
        Me.l_num.Text = "我的订单信息 共：0条"
        Me.l_num.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_pay
        '
        Me.b_pay.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_pay.Appearance.Options.UseForeColor = True
        Me.b_pay.Location = New System.Drawing.Point(576, 106)
        Me.b_pay.LookAndFeel.SkinName = "Money Twins"
        Me.b_pay.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_pay.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_pay.LookAndFeel.UseWindowsXPTheme = False
        Me.b_pay.Name = "b_pay"
        Me.b_pay.Size = New System.Drawing.Size(72, 24)
        Me.b_pay.TabIndex = 464
        Me.b_pay.Text = "网银支付"
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(656, 106)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(72, 24)
        Me.b_cancel.TabIndex = 464
        Me.b_cancel.Text = "取消订单"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(103, 577)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(305, 16)
        Me.Label10.TabIndex = 512
        Me.Label10.Text = "021-55500100  广告合作：021-55500101转分机0"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UC_UserInfo1
        '
        Me.UC_UserInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.UC_UserInfo1.BackgroundImage = CType(resources.GetObject("UC_UserInfo1.BackgroundImage"), System.Drawing.Image)
        Me.UC_UserInfo1.Location = New System.Drawing.Point(8, 24)
        Me.UC_UserInfo1.Name = "UC_UserInfo1"
        Me.UC_UserInfo1.Size = New System.Drawing.Size(320, 76)
        Me.UC_UserInfo1.TabIndex = 513
        '
        'frmMyOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.UC_UserInfo1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_pay)
        Me.Controls.Add(Me.t_proname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.t_date2)
        Me.Controls.Add(Me.t_date1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.l_num)
        Me.Controls.Add(Me.b_search)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMyOrder"
        Me.Text = "我发布的星河信息"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_date1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_date2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_proname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
