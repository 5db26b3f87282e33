Partial Class mySysTitle
    Inherits System.Windows.Forms.UserControl

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents l_mytitle As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.l_mytitle = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'l_mytitle
        '
        Me.l_mytitle.BackColor = System.Drawing.Color.FromArgb(CType(203, Byte), CType(224, Byte), CType(246, Byte))
        Me.l_mytitle.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(64, Byte), CType(0, Byte))
        Me.l_mytitle.Location = New System.Drawing.Point(0, 0)
        Me.l_mytitle.Name = "l_mytitle"
        Me.l_mytitle.Size = New System.Drawing.Size(480, 23)
        Me.l_mytitle.TabIndex = 0
        Me.l_mytitle.Text = "系统提示：尊敬的用户，您目前是游客身份，暂时不能收藏、发布云信息"
        Me.l_mytitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mySysTitle
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(203, Byte), CType(224, Byte), CType(246, Byte))
        Me.Controls.Add(Me.l_mytitle)
        Me.Name = "mySysTitle"
        Me.Size = New System.Drawing.Size(480, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
