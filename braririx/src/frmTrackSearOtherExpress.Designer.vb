<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrackSearOtherExpress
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
    Friend WithEvents web_knowinfo As AxSHDocVw.AxWebBrowser
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents l_title As System.Windows.Forms.Label
    Friend WithEvents b_SaveOrder As System.Windows.Forms.Label
    Friend WithEvents b_back As System.Windows.Forms.Label
    Friend WithEvents l_ordertitle As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTrackSearOtherExpress))
        Me.web_knowinfo = New AxSHDocVw.AxWebBrowser
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.b_exit = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.l_title = New System.Windows.Forms.Label
        Me.b_SaveOrder = New System.Windows.Forms.Label
        Me.b_back = New System.Windows.Forms.Label
        Me.l_ordertitle = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.web_knowinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'web_knowinfo
        '
        Me.web_knowinfo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.web_knowinfo.ContainingControl = Me
        Me.web_knowinfo.Enabled = True
        Me.web_knowinfo.Location = New System.Drawing.Point(-2, -2)
        Me.web_knowinfo.OcxState = CType(resources.GetObject("web_knowinfo.OcxState"), System.Windows.Forms.AxHost.State)
        Me.web_knowinfo.Size = New System.Drawing.Size(756, 422)
        Me.web_knowinfo.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.web_knowinfo)
        Me.Panel2.Location = New System.Drawing.Point(24, 136)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(752, 420)
        Me.Panel2.TabIndex = 521
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(752, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 522
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(104, 579)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(552, 16)
        Me.Label10.TabIndex = 551
        Me.Label10.Text = "021-00000000  广告合作：021-00000001转分机0"
        '
        'l_title
        '
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_title.Location = New System.Drawing.Point(40, 70)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(728, 24)
        Me.l_title.TabIndex = 552
        Me.l_title.Text = "系统提示：尊敬的用户，您目前是游客身份，使用的是订单编号查询，暂未登录所以无法导出订单跟踪记录。"
        Me.l_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_SaveOrder
        '
        Me.b_SaveOrder.BackColor = System.Drawing.Color.Transparent
        Me.b_SaveOrder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_SaveOrder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_SaveOrder.ForeColor = System.Drawing.Color.Black
        Me.b_SaveOrder.Image = CType(resources.GetObject("b_SaveOrder.Image"), System.Drawing.Image)
        Me.b_SaveOrder.Location = New System.Drawing.Point(616, 104)
        Me.b_SaveOrder.Name = "b_SaveOrder"
        Me.b_SaveOrder.Size = New System.Drawing.Size(77, 26)
        Me.b_SaveOrder.TabIndex = 555
        Me.b_SaveOrder.Text = "导出订单"
        Me.b_SaveOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_back
        '
        Me.b_back.BackColor = System.Drawing.Color.Transparent
        Me.b_back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_back.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_back.ForeColor = System.Drawing.Color.Black
        Me.b_back.Image = CType(resources.GetObject("b_back.Image"), System.Drawing.Image)
        Me.b_back.Location = New System.Drawing.Point(696, 104)
        Me.b_back.Name = "b_back"
        Me.b_back.Size = New System.Drawing.Size(77, 26)
        Me.b_back.TabIndex = 554
        Me.b_back.Text = "返    回"
        Me.b_back.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_ordertitle
        '
        Me.l_ordertitle.BackColor = System.Drawing.Color.Transparent
        Me.l_ordertitle.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_ordertitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.l_ordertitle.Location = New System.Drawing.Point(32, 104)
        Me.l_ordertitle.Name = "l_ordertitle"
        Me.l_ordertitle.Size = New System.Drawing.Size(408, 24)
        Me.l_ordertitle.TabIndex = 553
        Me.l_ordertitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(552, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 24)
        Me.Label6.TabIndex = 556
        Me.Label6.Text = "您可以"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTrackSearOtherExpress
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.b_SaveOrder)
        Me.Controls.Add(Me.b_back)
        Me.Controls.Add(Me.l_ordertitle)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.l_title)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTrackSearOtherExpress"
        Me.Text = "frmTrackSearOtherExpress"
        CType(Me.web_knowinfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
