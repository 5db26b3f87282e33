Partial Public Class myShowInfo
    Inherits System.Windows.Forms.UserControl
    '=========================================
#Region " Windows 窗体设计器生成的代码 "

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents t_showtext As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents l_topleft As System.Windows.Forms.Label
    Friend WithEvents l_bottomleft As System.Windows.Forms.Label
    Friend WithEvents l_bottomright As System.Windows.Forms.Label
    Friend WithEvents l_topright As System.Windows.Forms.Label
    Friend WithEvents p_top As System.Windows.Forms.PictureBox
    'UserControl 重写 Dispose，以清理组件列表。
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

    Friend WithEvents p_left As System.Windows.Forms.PictureBox
    Friend WithEvents p_right As System.Windows.Forms.PictureBox
    Friend WithEvents p_bottom As System.Windows.Forms.PictureBox


    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改此过程。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(myShowInfo))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.t_showtext = New System.Windows.Forms.Label
        Me.l_topleft = New System.Windows.Forms.Label
        Me.l_bottomleft = New System.Windows.Forms.Label
        Me.l_bottomright = New System.Windows.Forms.Label
        Me.l_topright = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.p_top = New System.Windows.Forms.PictureBox
        Me.p_left = New System.Windows.Forms.PictureBox
        Me.p_right = New System.Windows.Forms.PictureBox
        Me.p_bottom = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        't_showtext
        '
        Me.t_showtext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_showtext.Location = New System.Drawing.Point(4, 4)
        Me.t_showtext.Name = "t_showtext"
        Me.t_showtext.Size = New System.Drawing.Size(250, 100)
        Me.t_showtext.TabIndex = 10
        Me.t_showtext.Text = "我是文字"
        Me.t_showtext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_topleft
        '
        Me.l_topleft.BackColor = System.Drawing.Color.Transparent
        Me.l_topleft.Image = CType(resources.GetObject("l_topleft.Image"), System.Drawing.Image)
        Me.l_topleft.Location = New System.Drawing.Point(0, 0)
        Me.l_topleft.Name = "l_topleft"
        Me.l_topleft.Size = New System.Drawing.Size(4, 4)
        Me.l_topleft.TabIndex = 8
        '
        'l_bottomleft
        '
        Me.l_bottomleft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.l_bottomleft.BackColor = System.Drawing.Color.Transparent
        Me.l_bottomleft.Image = CType(resources.GetObject("l_bottomleft.Image"), System.Drawing.Image)
        Me.l_bottomleft.Location = New System.Drawing.Point(0, 104)
        Me.l_bottomleft.Name = "l_bottomleft"
        Me.l_bottomleft.Size = New System.Drawing.Size(4, 4)
        Me.l_bottomleft.TabIndex = 7
        '
        'l_bottomright
        '
        Me.l_bottomright.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_bottomright.BackColor = System.Drawing.Color.Transparent
        Me.l_bottomright.Image = CType(resources.GetObject("l_bottomright.Image"), System.Drawing.Image)
        Me.l_bottomright.Location = New System.Drawing.Point(254, 104)
        Me.l_bottomright.Name = "l_bottomright"
        Me.l_bottomright.Size = New System.Drawing.Size(4, 4)
        Me.l_bottomright.TabIndex = 9
        '
        'l_topright
        '
        Me.l_topright.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_topright.BackColor = System.Drawing.Color.Transparent
        Me.l_topright.Image = CType(resources.GetObject("l_topright.Image"), System.Drawing.Image)
        Me.l_topright.Location = New System.Drawing.Point(254, 0)
        Me.l_topright.Name = "l_topright"
        Me.l_topright.Size = New System.Drawing.Size(4, 4)
        Me.l_topright.TabIndex = 6
        '
        'p_top
        '
        Me.p_top.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_top.BackgroundImage = CType(resources.GetObject("p_top.BackgroundImage"), System.Drawing.Image)
        Me.p_top.Location = New System.Drawing.Point(4, 0)
        Me.p_top.Name = "p_top"
        Me.p_top.Size = New System.Drawing.Size(250, 4)
        Me.p_top.TabIndex = 11
        Me.p_top.TabStop = False
        '
        'p_left
        '
        Me.p_left.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p_left.BackgroundImage = CType(resources.GetObject("p_left.BackgroundImage"), System.Drawing.Image)
        Me.p_left.Location = New System.Drawing.Point(0, 4)
        Me.p_left.Name = "p_left"
        Me.p_left.Size = New System.Drawing.Size(4, 100)
        Me.p_left.TabIndex = 11
        Me.p_left.TabStop = False
        '
        'p_right
        '
        Me.p_right.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_right.BackgroundImage = CType(resources.GetObject("p_right.BackgroundImage"), System.Drawing.Image)
        Me.p_right.Location = New System.Drawing.Point(254, 4)
        Me.p_right.Name = "p_right"
        Me.p_right.Size = New System.Drawing.Size(4, 100)
        Me.p_right.TabIndex = 11
        Me.p_right.TabStop = False
        '
        'p_bottom
        '
        Me.p_bottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_bottom.BackgroundImage = CType(resources.GetObject("p_bottom.BackgroundImage"), System.Drawing.Image)
        Me.p_bottom.Location = New System.Drawing.Point(4, 104)
        Me.p_bottom.Name = "p_bottom"
        Me.p_bottom.Size = New System.Drawing.Size(250, 4)
        Me.p_bottom.TabIndex = 11
        Me.p_bottom.TabStop = False
        '
        'myShowInfo
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.p_top)
        Me.Controls.Add(Me.l_topleft)
        Me.Controls.Add(Me.l_bottomleft)
        Me.Controls.Add(Me.l_bottomright)
        Me.Controls.Add(Me.l_topright)
        Me.Controls.Add(Me.t_showtext)
        Me.Controls.Add(Me.p_left)
        Me.Controls.Add(Me.p_right)
        Me.Controls.Add(Me.p_bottom)
        Me.Name = "myShowInfo"
        Me.Size = New System.Drawing.Size(258, 108)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
