Partial Class frmSetPhoto

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents l_Photo As System.Windows.Forms.Label
    Friend WithEvents il_Photo As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_Photo1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents b_Save As System.Windows.Forms.Label
    Friend WithEvents l_A_Line As System.Windows.Forms.Label
    Friend WithEvents l_Photo2 As System.Windows.Forms.Label
    Friend WithEvents l_Photo3 As System.Windows.Forms.Label
    Friend WithEvents l_Photo4 As System.Windows.Forms.Label
    Friend WithEvents l_Photo6 As System.Windows.Forms.Label
    Friend WithEvents l_Photo5 As System.Windows.Forms.Label
    Friend WithEvents l_Photo12 As System.Windows.Forms.Label
    Friend WithEvents l_Photo11 As System.Windows.Forms.Label
    Friend WithEvents l_Photo10 As System.Windows.Forms.Label
    Friend WithEvents l_Photo9 As System.Windows.Forms.Label
    Friend WithEvents l_Photo8 As System.Windows.Forms.Label
    Friend WithEvents l_Photo7 As System.Windows.Forms.Label
    Friend WithEvents l_Photo18 As System.Windows.Forms.Label
    Friend WithEvents l_Photo17 As System.Windows.Forms.Label
    Friend WithEvents l_Photo16 As System.Windows.Forms.Label
    Friend WithEvents l_Photo15 As System.Windows.Forms.Label
    Friend WithEvents l_Photo14 As System.Windows.Forms.Label
    Friend WithEvents l_Photo13 As System.Windows.Forms.Label
    Friend WithEvents b_Cancel As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改此过程。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSetPhoto))
        Me.l_Photo = New System.Windows.Forms.Label
        Me.il_Photo = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.l_Photo1 = New System.Windows.Forms.Label
        Me.l_Photo2 = New System.Windows.Forms.Label
        Me.l_Photo3 = New System.Windows.Forms.Label
        Me.l_Photo4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.l_Photo6 = New System.Windows.Forms.Label
        Me.l_Photo5 = New System.Windows.Forms.Label
        Me.b_Save = New System.Windows.Forms.Label
        Me.l_A_Line = New System.Windows.Forms.Label
        Me.b_Cancel = New System.Windows.Forms.Label
        Me.l_Photo12 = New System.Windows.Forms.Label
        Me.l_Photo11 = New System.Windows.Forms.Label
        Me.l_Photo10 = New System.Windows.Forms.Label
        Me.l_Photo9 = New System.Windows.Forms.Label
        Me.l_Photo8 = New System.Windows.Forms.Label
        Me.l_Photo7 = New System.Windows.Forms.Label
        Me.l_Photo18 = New System.Windows.Forms.Label
        Me.l_Photo17 = New System.Windows.Forms.Label
        Me.l_Photo16 = New System.Windows.Forms.Label
        Me.l_Photo15 = New System.Windows.Forms.Label
        Me.l_Photo14 = New System.Windows.Forms.Label
        Me.l_Photo13 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'l_Photo
        '
        Me.l_Photo.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo.ImageIndex = 0
        Me.l_Photo.ImageList = Me.il_Photo
        Me.l_Photo.Location = New System.Drawing.Point(136, 232)
        Me.l_Photo.Name = "l_Photo"
        Me.l_Photo.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo.TabIndex = 14
        '
        'il_Photo
        '
        Me.il_Photo.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il_Photo.ImageSize = New System.Drawing.Size(56, 56)
        Me.il_Photo.ImageStream = CType(resources.GetObject("il_Photo.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il_Photo.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "您当前选择的头像："
        '
        'l_Photo1
        '
        Me.l_Photo1.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo1.ImageIndex = 0
        Me.l_Photo1.ImageList = Me.il_Photo
        Me.l_Photo1.Location = New System.Drawing.Point(8, 32)
        Me.l_Photo1.Name = "l_Photo1"
        Me.l_Photo1.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo1.TabIndex = 16
        '
        'l_Photo2
        '
        Me.l_Photo2.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo2.ImageIndex = 1
        Me.l_Photo2.ImageList = Me.il_Photo
        Me.l_Photo2.Location = New System.Drawing.Point(72, 32)
        Me.l_Photo2.Name = "l_Photo2"
        Me.l_Photo2.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo2.TabIndex = 17
        '
        'l_Photo3
        '
        Me.l_Photo3.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo3.ImageIndex = 2
        Me.l_Photo3.ImageList = Me.il_Photo
        Me.l_Photo3.Location = New System.Drawing.Point(136, 32)
        Me.l_Photo3.Name = "l_Photo3"
        Me.l_Photo3.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo3.TabIndex = 18
        '
        'l_Photo4
        '
        Me.l_Photo4.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo4.ImageIndex = 3
        Me.l_Photo4.ImageList = Me.il_Photo
        Me.l_Photo4.Location = New System.Drawing.Point(200, 32)
        Me.l_Photo4.Name = "l_Photo4"
        Me.l_Photo4.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo4.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "更换头像"
        '
        'l_Photo6
        '
        Me.l_Photo6.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo6.ImageIndex = 5
        Me.l_Photo6.ImageList = Me.il_Photo
        Me.l_Photo6.Location = New System.Drawing.Point(328, 32)
        Me.l_Photo6.Name = "l_Photo6"
        Me.l_Photo6.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo6.TabIndex = 22
        '
        'l_Photo5
        '
        Me.l_Photo5.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo5.ImageIndex = 4
        Me.l_Photo5.ImageList = Me.il_Photo
        Me.l_Photo5.Location = New System.Drawing.Point(264, 32)
        Me.l_Photo5.Name = "l_Photo5"
        Me.l_Photo5.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo5.TabIndex = 21
        '
        'b_Save
        '
        Me.b_Save.BackColor = System.Drawing.Color.Transparent
        Me.b_Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Save.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_Save.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.b_Save.Image = CType(resources.GetObject("b_Save.Image"), System.Drawing.Image)
        Me.b_Save.Location = New System.Drawing.Point(216, 264)
        Me.b_Save.Name = "b_Save"
        Me.b_Save.Size = New System.Drawing.Size(74, 24)
        Me.b_Save.TabIndex = 453
        Me.b_Save.Text = "确  定"
        Me.b_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_A_Line
        '
        Me.l_A_Line.BackColor = System.Drawing.Color.White
        Me.l_A_Line.Location = New System.Drawing.Point(8, 224)
        Me.l_A_Line.Name = "l_A_Line"
        Me.l_A_Line.Size = New System.Drawing.Size(376, 1)
        Me.l_A_Line.TabIndex = 454
        '
        'b_Cancel
        '
        Me.b_Cancel.BackColor = System.Drawing.Color.Transparent
        Me.b_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Cancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.b_Cancel.Image = CType(resources.GetObject("b_Cancel.Image"), System.Drawing.Image)
        Me.b_Cancel.Location = New System.Drawing.Point(304, 264)
        Me.b_Cancel.Name = "b_Cancel"
        Me.b_Cancel.Size = New System.Drawing.Size(74, 24)
        Me.b_Cancel.TabIndex = 455
        Me.b_Cancel.Text = "取  消"
        Me.b_Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_Photo12
        '
        Me.l_Photo12.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo12.ImageIndex = 11
        Me.l_Photo12.ImageList = Me.il_Photo
        Me.l_Photo12.Location = New System.Drawing.Point(328, 96)
        Me.l_Photo12.Name = "l_Photo12"
        Me.l_Photo12.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo12.TabIndex = 461
        '
        'l_Photo11
        '
        Me.l_Photo11.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo11.ImageIndex = 10
        Me.l_Photo11.ImageList = Me.il_Photo
        Me.l_Photo11.Location = New System.Drawing.Point(264, 96)
        Me.l_Photo11.Name = "l_Photo11"
        Me.l_Photo11.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo11.TabIndex = 460
        '
        'l_Photo10
        '
        Me.l_Photo10.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo10.ImageIndex = 9
        Me.l_Photo10.ImageList = Me.il_Photo
        Me.l_Photo10.Location = New System.Drawing.Point(200, 96)
        Me.l_Photo10.Name = "l_Photo10"
        Me.l_Photo10.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo10.TabIndex = 459
        '
        'l_Photo9
        '
        Me.l_Photo9.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo9.ImageIndex = 8
        Me.l_Photo9.ImageList = Me.il_Photo
        Me.l_Photo9.Location = New System.Drawing.Point(136, 96)
        Me.l_Photo9.Name = "l_Photo9"
        Me.l_Photo9.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo9.TabIndex = 458
        '
        'l_Photo8
        '
        Me.l_Photo8.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo8.ImageIndex = 7
        Me.l_Photo8.ImageList = Me.il_Photo
        Me.l_Photo8.Location = New System.Drawing.Point(72, 96)
        Me.l_Photo8.Name = "l_Photo8"
        Me.l_Photo8.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo8.TabIndex = 457
        '
        'l_Photo7
        '
        Me.l_Photo7.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo7.ImageIndex = 6
        Me.l_Photo7.ImageList = Me.il_Photo
        Me.l_Photo7.Location = New System.Drawing.Point(8, 96)
        Me.l_Photo7.Name = "l_Photo7"
        Me.l_Photo7.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo7.TabIndex = 456
        '
        'l_Photo18
        '
        Me.l_Photo18.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo18.ImageIndex = 17
        Me.l_Photo18.ImageList = Me.il_Photo
        Me.l_Photo18.Location = New System.Drawing.Point(328, 160)
        Me.l_Photo18.Name = "l_Photo18"
        Me.l_Photo18.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo18.TabIndex = 467
        '
        'l_Photo17
        '
        Me.l_Photo17.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo17.ImageIndex = 16
        Me.l_Photo17.ImageList = Me.il_Photo
        Me.l_Photo17.Location = New System.Drawing.Point(264, 160)
        Me.l_Photo17.Name = "l_Photo17"
        Me.l_Photo17.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo17.TabIndex = 466
        '
        'l_Photo16
        '
        Me.l_Photo16.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo16.ImageIndex = 15
        Me.l_Photo16.ImageList = Me.il_Photo
        Me.l_Photo16.Location = New System.Drawing.Point(200, 160)
        Me.l_Photo16.Name = "l_Photo16"
        Me.l_Photo16.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo16.TabIndex = 465
        '
        'l_Photo15
        '
        Me.l_Photo15.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo15.ImageIndex = 14
        Me.l_Photo15.ImageList = Me.il_Photo
        Me.l_Photo15.Location = New System.Drawing.Point(136, 160)
        Me.l_Photo15.Name = "l_Photo15"
        Me.l_Photo15.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo15.TabIndex = 464
        '
        'l_Photo14
        '
        Me.l_Photo14.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo14.ImageIndex = 13
        Me.l_Photo14.ImageList = Me.il_Photo
        Me.l_Photo14.Location = New System.Drawing.Point(72, 160)
        Me.l_Photo14.Name = "l_Photo14"
        Me.l_Photo14.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo14.TabIndex = 463
        '
        'l_Photo13
        '
        Me.l_Photo13.BackColor = System.Drawing.Color.Transparent
        Me.l_Photo13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Photo13.ImageIndex = 12
        Me.l_Photo13.ImageList = Me.il_Photo
        Me.l_Photo13.Location = New System.Drawing.Point(8, 160)
        Me.l_Photo13.Name = "l_Photo13"
        Me.l_Photo13.Size = New System.Drawing.Size(56, 56)
        Me.l_Photo13.TabIndex = 462
        '
        'frmSetPhoto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(392, 296)
        Me.Controls.Add(Me.l_Photo)
        Me.Controls.Add(Me.l_Photo18)
        Me.Controls.Add(Me.l_Photo17)
        Me.Controls.Add(Me.l_Photo16)
        Me.Controls.Add(Me.l_Photo15)
        Me.Controls.Add(Me.l_Photo14)
        Me.Controls.Add(Me.l_Photo13)
        Me.Controls.Add(Me.l_Photo12)
        Me.Controls.Add(Me.l_Photo11)
        Me.Controls.Add(Me.l_Photo10)
        Me.Controls.Add(Me.l_Photo9)
        Me.Controls.Add(Me.l_Photo8)
        Me.Controls.Add(Me.l_Photo7)
        Me.Controls.Add(Me.b_Cancel)
        Me.Controls.Add(Me.l_A_Line)
        Me.Controls.Add(Me.b_Save)
        Me.Controls.Add(Me.l_Photo6)
        Me.Controls.Add(Me.l_Photo5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.l_Photo4)
        Me.Controls.Add(Me.l_Photo3)
        Me.Controls.Add(Me.l_Photo2)
        Me.Controls.Add(Me.l_Photo1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSetPhoto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSetPhoto"
        Me.ResumeLayout(False)

    End Sub

End Class
