<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewInfo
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

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents L_InfoTitle As System.Windows.Forms.Label
    Friend WithEvents l_inpttime As System.Windows.Forms.Label
    Friend WithEvents t_content As System.Windows.Forms.TextBox
    Friend WithEvents l_name As System.Windows.Forms.Label
    Friend WithEvents l_mob As System.Windows.Forms.Label
    Friend WithEvents l_tel As System.Windows.Forms.Label
    Friend WithEvents l_qq As System.Windows.Forms.Label
    Friend WithEvents l_area As System.Windows.Forms.Label
    Friend WithEvents l_isdot As System.Windows.Forms.Label
    Friend WithEvents l_colnum As System.Windows.Forms.Label
    Friend WithEvents b_collect As System.Windows.Forms.Button
    Friend WithEvents b_reply As System.Windows.Forms.Button
    Friend WithEvents b_exit As System.Windows.Forms.Button

    '注意: 以下过程是 Windows Form 设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.L_InfoTitle = New System.Windows.Forms.Label
        Me.l_inpttime = New System.Windows.Forms.Label
        Me.t_content = New System.Windows.Forms.TextBox
        Me.l_name = New System.Windows.Forms.Label
        Me.l_mob = New System.Windows.Forms.Label
        Me.l_tel = New System.Windows.Forms.Label
        Me.l_qq = New System.Windows.Forms.Label
        Me.l_area = New System.Windows.Forms.Label
        Me.l_isdot = New System.Windows.Forms.Label
        Me.l_colnum = New System.Windows.Forms.Label
        Me.b_collect = New System.Windows.Forms.Button
        Me.b_reply = New System.Windows.Forms.Button
        Me.b_exit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'L_InfoTitle
        '
        Me.L_InfoTitle.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.L_InfoTitle.ForeColor = System.Drawing.Color.FromArgb(CType(206, Byte), CType(42, Byte), CType(15, Byte))
        Me.L_InfoTitle.Location = New System.Drawing.Point(16, 12)
        Me.L_InfoTitle.Name = "L_InfoTitle"
        Me.L_InfoTitle.Size = New System.Drawing.Size(528, 28)
        Me.L_InfoTitle.TabIndex = 0
        Me.L_InfoTitle.Text = "云信息"
        '
        'l_inpttime
        '
        Me.l_inpttime.Location = New System.Drawing.Point(16, 44)
        Me.l_inpttime.Name = "l_inpttime"
        Me.l_inpttime.Size = New System.Drawing.Size(528, 20)
        Me.l_inpttime.TabIndex = 1
        '
        't_content
        '
        Me.t_content.Multiline = True
        Me.t_content.ReadOnly = True
        Me.t_content.BackColor = System.Drawing.Color.White
        Me.t_content.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.t_content.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_content.Location = New System.Drawing.Point(16, 72)
        Me.t_content.Name = "t_content"
        Me.t_content.Size = New System.Drawing.Size(528, 160)
        Me.t_content.TabIndex = 2
        '
        'l_name
        '
        Me.l_name.Location = New System.Drawing.Point(16, 244)
        Me.l_name.Name = "l_name"
        Me.l_name.Size = New System.Drawing.Size(260, 20)
        Me.l_name.TabIndex = 3
        '
        'l_mob
        '
        Me.l_mob.Location = New System.Drawing.Point(284, 244)
        Me.l_mob.Name = "l_mob"
        Me.l_mob.Size = New System.Drawing.Size(260, 20)
        Me.l_mob.TabIndex = 4
        '
        'l_tel
        '
        Me.l_tel.Location = New System.Drawing.Point(16, 268)
        Me.l_tel.Name = "l_tel"
        Me.l_tel.Size = New System.Drawing.Size(260, 20)
        Me.l_tel.TabIndex = 5
        '
        'l_qq
        '
        Me.l_qq.Location = New System.Drawing.Point(284, 268)
        Me.l_qq.Name = "l_qq"
        Me.l_qq.Size = New System.Drawing.Size(260, 20)
        Me.l_qq.TabIndex = 6
        '
        'l_area
        '
        Me.l_area.Location = New System.Drawing.Point(16, 292)
        Me.l_area.Name = "l_area"
        Me.l_area.Size = New System.Drawing.Size(528, 20)
        Me.l_area.TabIndex = 7
        '
        'l_isdot
        '
        Me.l_isdot.Location = New System.Drawing.Point(16, 316)
        Me.l_isdot.Name = "l_isdot"
        Me.l_isdot.Size = New System.Drawing.Size(260, 20)
        Me.l_isdot.TabIndex = 8
        '
        'l_colnum
        '
        Me.l_colnum.Location = New System.Drawing.Point(284, 316)
        Me.l_colnum.Name = "l_colnum"
        Me.l_colnum.Size = New System.Drawing.Size(260, 20)
        Me.l_colnum.TabIndex = 9
        '
        'b_collect
        '
        Me.b_collect.Location = New System.Drawing.Point(236, 348)
        Me.b_collect.Name = "b_collect"
        Me.b_collect.Size = New System.Drawing.Size(96, 28)
        Me.b_collect.TabIndex = 10
        Me.b_collect.Text = "收藏"
        '
        'b_reply
        '
        Me.b_reply.Location = New System.Drawing.Point(340, 348)
        Me.b_reply.Name = "b_reply"
        Me.b_reply.Size = New System.Drawing.Size(96, 28)
        Me.b_reply.TabIndex = 11
        Me.b_reply.Text = "查看回复"
        '
        'b_exit
        '
        Me.b_exit.Location = New System.Drawing.Point(444, 348)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(96, 28)
        Me.b_exit.TabIndex = 12
        Me.b_exit.Text = "关闭"
        '
        'frmViewInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(249, Byte), CType(249, Byte), CType(249, Byte))
        Me.CancelButton = Me.b_exit
        Me.ClientSize = New System.Drawing.Size(560, 390)
        Me.Controls.Add(Me.L_InfoTitle)
        Me.Controls.Add(Me.l_inpttime)
        Me.Controls.Add(Me.t_content)
        Me.Controls.Add(Me.l_name)
        Me.Controls.Add(Me.l_mob)
        Me.Controls.Add(Me.l_tel)
        Me.Controls.Add(Me.l_qq)
        Me.Controls.Add(Me.l_area)
        Me.Controls.Add(Me.l_isdot)
        Me.Controls.Add(Me.l_colnum)
        Me.Controls.Add(Me.b_collect)
        Me.Controls.Add(Me.b_reply)
        Me.Controls.Add(Me.b_exit)
        Me.Name = "frmViewInfo"
        Me.Text = "查看云信息"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
