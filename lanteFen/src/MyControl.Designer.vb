Partial Class myWebLabel
    Inherits System.Windows.Forms.Control

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Required by the Windows Form Designer
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

End Class

Partial Class myTextBox
    Inherits System.Windows.Forms.UserControl

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写。清理正在使用的所有资源。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '为 Windows 窗体设计器的必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents t_textbox As System.Windows.Forms.TextBox
    Friend WithEvents l_lable As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(myTextBox))
        Me.t_textbox = New System.Windows.Forms.TextBox()
        Me.l_lable = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        't_textbox
        '
        Me.t_textbox.BackColor = System.Drawing.Color.White
        Me.t_textbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_textbox.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_textbox.ForeColor = System.Drawing.Color.Black
        Me.t_textbox.Location = New System.Drawing.Point(11, 11)
        Me.t_textbox.Name = "t_textbox"
        Me.t_textbox.Size = New System.Drawing.Size(152, 16)
        Me.t_textbox.TabIndex = 6
        Me.t_textbox.Text = ""
        '
        'l_lable
        '
        Me.l_lable.BackColor = System.Drawing.Color.Transparent
        Me.l_lable.Image = CType(resources.GetObject("l_lable.Image"), System.Drawing.Image)
        Me.l_lable.Location = New System.Drawing.Point(0, 0)
        Me.l_lable.Name = "l_lable"
        Me.l_lable.Size = New System.Drawing.Size(176, 40)
        Me.l_lable.TabIndex = 5
        '
        'myTextBox
        '
        Me.Controls.Add(Me.t_textbox)
        Me.Controls.Add(Me.l_lable)
        Me.Name = "myTextBox"
        Me.Size = New System.Drawing.Size(176, 40)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
