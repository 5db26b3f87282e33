<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCarList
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
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents DG As _lanteFen.myDataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCarList))
        Me.Label1 = New System.Windows.Forms.Label
        Me.DG = New _lanteFen.myDataGrid
        Me.b_go560Mall = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.l_num = New System.Windows.Forms.Label
        Me.b_pay = New DevExpress.XtraEditors.SimpleButton
        Me.l_total = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.b_del = New DevExpress.XtraEditors.SimpleButton
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(759, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 461
        '
        'DG
        '
        Me.DG.AlternatingBackColor = System.Drawing.Color.White
        Me.DG.BackColor = System.Drawing.Color.White
        Me.DG.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.DG.CaptionBackColor = System.Drawing.Color.LightSteelBlue
        Me.DG.CaptionFont = New System.Drawing.Font("宋体", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DG.CaptionForeColor = System.Drawing.Color.Blue
        Me.DG.DataMember = ""
        Me.DG.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DG.GridLineColor = System.Drawing.Color.LightSteelBlue
        Me.DG.HeaderBackColor = System.Drawing.Color.LightSteelBlue
        Me.DG.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DG.Location = New System.Drawing.Point(5, 99)
        Me.DG.Name = "DG"
        Me.DG.ParentRowsBackColor = System.Drawing.Color.LightSteelBlue
        Me.DG.ReadOnly = True
        Me.DG.SelectionForeColor = System.Drawing.Color.White
        Me.DG.Size = New System.Drawing.Size(798, 357)
        Me.DG.TabIndex = 463
        '
        'b_go560Mall
        '
        Me.b_go560Mall.BackColor = System.Drawing.Color.Transparent
        Me.b_go560Mall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_go560Mall.Location = New System.Drawing.Point(448, 16)
        Me.b_go560Mall.Name = "b_go560Mall"
        Me.b_go560Mall.Size = New System.Drawing.Size(296, 32)
        Me.b_go560Mall.TabIndex = 498
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(104, 650)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 16)
        Me.Label2.TabIndex = 501
        Me.Label2.Text = "010-00000000  广告合作：010-00000001转分机0"
        '
        'l_num
        '
        Me.l_num.BackColor = System.Drawing.Color.LightSteelBlue
        Me.l_num.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_num.ForeColor = System.Drawing.Color.Black
        Me.l_num.Location = New System.Drawing.Point(16, 104)
        Me.l_num.Name = "l_num"
        Me.l_num.Size = New System.Drawing.Size(184, 21)
        Me.l_num.TabIndex = 466
        Me.l_num.Text = "我的购物车产品 共：0件"
        Me.l_num.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_pay
        '
        Me.b_pay.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_pay.Appearance.Options.UseForeColor = True
        Me.b_pay.Location = New System.Drawing.Point(592, 552)
        Me.b_pay.LookAndFeel.SkinName = "Money Twins"
        Me.b_pay.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_pay.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_pay.LookAndFeel.UseWindowsXPTheme = False
        Me.b_pay.Name = "b_pay"
        Me.b_pay.Size = New System.Drawing.Size(104, 40)
        Me.b_pay.TabIndex = 464
        Me.b_pay.Text = "立即支付"
        '
        'l_total
        '
        Me.l_total.BackColor = System.Drawing.Color.Transparent
        Me.l_total.Font = New System.Drawing.Font("宋体", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_total.ForeColor = System.Drawing.Color.Red
        Me.l_total.Location = New System.Drawing.Point(576, 496)
        Me.l_total.Name = "l_total"
        Me.l_total.Size = New System.Drawing.Size(216, 48)
        Me.l_total.TabIndex = 503
        Me.l_total.Text = "￥0元"
        Me.l_total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("宋体", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(472, 496)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 48)
        Me.Label4.TabIndex = 502
        Me.Label4.Text = "总金额："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(48, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 24)
        Me.Label3.TabIndex = 502
        Me.Label3.Text = "购 物 车"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_del
        '
        Me.b_del.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_del.Appearance.Options.UseForeColor = True
        Me.b_del.Location = New System.Drawing.Point(208, 104)
        Me.b_del.LookAndFeel.SkinName = "Money Twins"
        Me.b_del.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_del.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_del.LookAndFeel.UseWindowsXPTheme = False
        Me.b_del.Name = "b_del"
        Me.b_del.Size = New System.Drawing.Size(96, 24)
        Me.b_del.TabIndex = 464
        Me.b_del.Text = "删除选定产品"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Brown
        Me.Label5.Location = New System.Drawing.Point(368, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(408, 21)
        Me.Label5.TabIndex = 466
        Me.Label5.Text = "温馨提示：双击可修改 【付费模式】 和 【订单时长】"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCarList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(810, 670)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.b_del)
        Me.Controls.Add(Me.l_total)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.b_pay)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_go560Mall)
        Me.Controls.Add(Me.l_num)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCarList"
        Me.Text = "我发布的56云信息"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents b_go560Mall As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents l_num As System.Windows.Forms.Label
    Friend WithEvents b_pay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_total As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b_del As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
