<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class YunManage
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents p_top As System.Windows.Forms.Panel
    Friend WithEvents l_title As System.Windows.Forms.Label
    Friend WithEvents l_refresh As System.Windows.Forms.LinkLabel
    Friend WithEvents p_pro As System.Windows.Forms.Panel

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.p_top = New System.Windows.Forms.Panel
        Me.l_title = New System.Windows.Forms.Label
        Me.l_refresh = New System.Windows.Forms.LinkLabel
        Me.p_pro = New System.Windows.Forms.Panel
        Me.p_top.SuspendLayout()
        Me.SuspendLayout()
        '
        'p_top
        '
        Me.p_top.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.p_top.Controls.Add(Me.l_refresh)
        Me.p_top.Controls.Add(Me.l_title)
        Me.p_top.Dock = System.Windows.Forms.DockStyle.Top
        Me.p_top.Location = New System.Drawing.Point(0, 0)
        Me.p_top.Name = "p_top"
        Me.p_top.Size = New System.Drawing.Size(880, 34)
        Me.p_top.TabIndex = 0
        '
        'l_title
        '
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.l_title.Location = New System.Drawing.Point(16, 8)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(600, 20)
        Me.l_title.TabIndex = 0
        Me.l_title.Text = "云系统：查看软件详情、下载安装、申请试用或购买"
        Me.l_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_refresh
        '
        Me.l_refresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_refresh.BackColor = System.Drawing.Color.Transparent
        Me.l_refresh.Location = New System.Drawing.Point(808, 10)
        Me.l_refresh.Name = "l_refresh"
        Me.l_refresh.Size = New System.Drawing.Size(56, 16)
        Me.l_refresh.TabIndex = 1
        Me.l_refresh.TabStop = True
        Me.l_refresh.Text = "刷新"
        '
        'p_pro
        '
        Me.p_pro.AutoScroll = True
        Me.p_pro.BackColor = System.Drawing.Color.White
        Me.p_pro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p_pro.Location = New System.Drawing.Point(0, 34)
        Me.p_pro.Name = "p_pro"
        Me.p_pro.Size = New System.Drawing.Size(880, 506)
        Me.p_pro.TabIndex = 1
        '
        'YunManage
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.p_pro)
        Me.Controls.Add(Me.p_top)
        Me.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "YunManage"
        Me.Size = New System.Drawing.Size(880, 540)
        Me.p_top.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
