Imports System.ComponentModel

Partial Public Class MyManuLabel
    Sub New()
        MyBase.New()
        InitializeComponent()
        MyBase.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        ' With Opaque set the background is never erased, so OnPaint must clear to BackColor
        ' itself.
        MyBase.SetStyle(ControlStyles.Opaque, True)
        MyBase.SetStyle(ControlStyles.UserPaint, True)
        MyBase.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.BackColor = Color.FromArgb(208, 224, 250)

    End Sub

    <Category("自定义样式"), _
    Browsable(True), _
    DefaultValue("0"), _
    Description("文字左边距")> _
  Public Property TextLeft() As Integer
        Get
            Return m_textLeft
        End Get
        Set(ByVal Value As Integer)
            m_textLeft = Value
        End Set
    End Property
    Private m_textLeft As Integer = 0


    <Browsable(True), _
    Category("自定义样式"), _
    DefaultValue("0"), _
    Description("图片左边距")> _
    Public Property ImgLeft() As Integer
        Get
            Return m_imgLeft
        End Get
        Set(ByVal Value As Integer)
            m_imgLeft = Value
        End Set
    End Property
    Private m_imgLeft As Integer = 0

    <Browsable(True), _
    Category("自定义样式"), _
    DefaultValue("0"), _
    Description("未读信息数")> _
    Public Property NewNum() As Integer
        Get
            Return m_newNum
        End Get
        Set(ByVal Value As Integer)
            ' Invalidate forces a repaint so the badge shows the new count at once.
            oldNum = m_newNum
            m_newNum = Value
            Me.Invalidate()
        End Set
    End Property
    Private m_newNum As Integer = 0

    Dim oldNum As Integer = 0
    Sub MyManuLabel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Font2Font As New System.Drawing.Font("宋体", 9, FontStyle.Bold)
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.Clear(Me.BackColor)
        Dim x_ As Integer
        Dim y_ As Integer
        y_ = Me.Height

        Dim w_ As Integer, h_ As Integer, h2_ As Integer 'w_文字宽，h_文字高  h2_数字高
        Dim img1 As String
        Dim how As Integer '后缀图片宽
        Dim how2 As Integer '后缀图片高
        Dim littext As String
        Dim littext2 As String, w2_ As Integer
        ' With no unread messages littext2 stays empty, which skips both the badge icon and the
        ' count below.
        If Me.NewNum = 0 Then

            littext = Me.Text
            w_ = e.Graphics.MeasureString(littext, Me.Font).Width
            h_ = e.Graphics.MeasureString(littext, Me.Font).Height

            littext2 = ""
            w2_ = 0
            h2_ = 0

        Else

            littext = Me.Text
            w_ = e.Graphics.MeasureString(littext, Me.Font).Width
            h_ = e.Graphics.MeasureString(littext, Me.Font).Height

            ' Counts above 999 show as "999+", keeping the badge width bounded.
            littext2 = IIf(Me.NewNum > 999, "999+", Me.NewNum)
            w2_ = e.Graphics.MeasureString(littext2, Font2Font).Width
            h2_ = e.Graphics.MeasureString(littext2, Font2Font).Height

            how = 14

            ' Icon is loaded from the startup folder on every paint; Image.FromFile throws if the
            ' file is absent.
            img1 = System.Windows.Forms.Application.StartupPath & "\images\index\news.gif"
            how2 = 14
        End If

        Dim aA2 As Image '图标
        Dim imgX As Integer, imgY As Integer
        If Not Me.Image Is Nothing Then
            aA2 = Me.Image
            imgX = ImgLeft
            ' Vertically centred: Height 30 with a 16-pixel image gives imgY 7.
            imgY = (y_ - aA2.Height) / 2
            e.Graphics.DrawImage(aA2, imgX, imgY)
        End If
        ' Layout runs left to right: TextLeft, text, 14-pixel icon, 2-pixel gap, count. TextLeft
        ' 10 and text width 40 put the icon at 50 and the count at 66.
        x_ += Me.TextLeft
        If littext <> "" Then
            '文字
            x_ = x_
            ' The +3 nudges the text slightly below true centre.
            y_ = (Me.Height - h_) / 2 + 3
            Using br As New SolidBrush(Me.ForeColor)
                e.Graphics.DrawString(littext, Me.Font, br, x_, y_)
            End Using
            x_ += w_
        End If
        If littext2 <> "" Then
            '后缀
            x_ = x_
            y_ = (Me.Height - how2) / 2
            Using img As Image = Image.FromFile(img1)
                e.Graphics.DrawImage(img, x_, y_)
            End Using
            x_ += how
            '信息数
            x_ = x_ + 2
            y_ = (Me.Height - h2_) / 2 + 1
            Using br As New SolidBrush(Color.FromArgb(255, 40, 0))
                e.Graphics.DrawString(littext2, Font2Font, br, x_, y_)
            End Using
        End If
        ' Two one-pixel lines form the bottom separator, darker above lighter.
        e.Graphics.DrawLine(New Pen(Color.FromArgb(199, 214, 223)), 0, Me.Height - 2, Me.Width, Me.Height - 2)
        e.Graphics.DrawLine(New Pen(Color.FromArgb(247, 255, 255)), 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub

End Class
