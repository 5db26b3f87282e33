Partial Class frmUpdateLoading

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents l_Num As System.Windows.Forms.Label
    Friend WithEvents p_Loading As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUpdateLoading))
        Me.l_Num = New System.Windows.Forms.Label
        Me.p_Loading = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.b_exit = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'l_Num
        '
        Me.l_Num.BackColor = System.Drawing.Color.Transparent
        Me.l_Num.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.l_Num.ForeColor = System.Drawing.Color.Gray
        Me.l_Num.Location = New System.Drawing.Point(344, 150)
        Me.l_Num.Name = "l_Num"
        Me.l_Num.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.l_Num.Size = New System.Drawing.Size(96, 16)
        Me.l_Num.TabIndex = 4
        Me.l_Num.Text = "已完成 0%"
        '
        'p_Loading
        '
        Me.p_Loading.BackColor = System.Drawing.Color.Transparent
        Me.p_Loading.BackgroundImage = CType(resources.GetObject("p_Loading.BackgroundImage"), System.Drawing.Image)
        Me.p_Loading.Location = New System.Drawing.Point(41, 174)
        Me.p_Loading.Name = "p_Loading"
        Me.p_Loading.Size = New System.Drawing.Size(0, 20)
        Me.p_Loading.TabIndex = 3
        Me.p_Loading.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(432, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 461
        '
        'frmUpdateLoading
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(482, 240)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.l_Num)
        Me.Controls.Add(Me.p_Loading)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmUpdateLoading"
        Me.Text = "56云平台升级"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents b_exit As System.Windows.Forms.Label

End Class
