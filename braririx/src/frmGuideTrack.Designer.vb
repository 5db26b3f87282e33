Partial Class frmGuideTrack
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    Friend WithEvents p_showimg As System.Windows.Forms.PictureBox
    Friend WithEvents b_next As System.Windows.Forms.Label
    Friend WithEvents b_enter As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。    
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGuideTrack))
        Me.b_enter = New System.Windows.Forms.Label
        Me.b_next = New System.Windows.Forms.Label
        Me.p_showimg = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'b_enter
        '
        Me.b_enter.Anchor = (CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.b_enter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_enter.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_enter.ForeColor = System.Drawing.Color.Black
        Me.b_enter.Image = CType(resources.GetObject("b_enter.Image"), System.Drawing.Image)
        Me.b_enter.Location = New System.Drawing.Point(568, 360)
        Me.b_enter.Name = "b_enter"
        Me.b_enter.Size = New System.Drawing.Size(90, 29)
        Me.b_enter.TabIndex = 299
        Me.b_enter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_next
        '
        Me.b_next.Anchor = (CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.b_next.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_next.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_next.ForeColor = System.Drawing.Color.Black
        Me.b_next.Image = CType(resources.GetObject("b_next.Image"), System.Drawing.Image)
        Me.b_next.Location = New System.Drawing.Point(384, 272)
        Me.b_next.Name = "b_next"
        Me.b_next.Size = New System.Drawing.Size(90, 29)
        Me.b_next.TabIndex = 299
        Me.b_next.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_showimg
        '
        Me.p_showimg.BackColor = System.Drawing.Color.Transparent
        Me.p_showimg.Location = New System.Drawing.Point(144, 32)
        Me.p_showimg.Name = "p_showimg"
        Me.p_showimg.Size = New System.Drawing.Size(340, 280)
        Me.p_showimg.TabIndex = 300
        Me.p_showimg.TabStop = False
        '
        'frmGuideTrack
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(680, 408)
        Me.Controls.Add(Me.b_enter)
        Me.Controls.Add(Me.b_next)
        Me.Controls.Add(Me.p_showimg)
        Me.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGuideTrack"
        Me.Text = "申请购买"
        Me.ResumeLayout(False)

    End Sub

End Class
