' Defines four Windows Forms controls. myWebLabel paints a single activity line from its type,
' nickname, time and content values. MyTransparent is a PictureBox that clips itself to the
' non-transparent pixels of a bitmap. myTextBoxNumeric filters keystrokes to number-like input and
' tidies zero or empty text when focus changes. myTextBox wraps an inner text box and an image
' label, and swaps the label's image as focus moves.
Imports System
Imports System.ComponentModel
Imports System.Drawing

''' <summary>
''' The four properties below only store values, and OnPaint is their only reader in this class;
''' setting them does not itself repaint the control.
''' </summary>
Public Class myWebLabel

#Region "新写属性"


    ''' <summary>
    ''' The type value picks three things in OnPaint: the background colour, which text pieces
    ''' follow the nickname, and the length of the separator line.
    ''' </summary>
    Dim web_type As Integer = 0
    Dim web_nick As String = "", web_seartime As String = "", web_content As String = ""
    Public Property WebType() As Integer
        Get
            Return web_type
        End Get
        Set(ByVal Value As Integer)
            web_type = Value
        End Set
    End Property
    Public Property WebNick() As String
        Get
            Return web_nick
        End Get
        Set(ByVal Value As String)
            web_nick = Value
        End Set
    End Property
    Public Property WebTime() As String
        Get
            Return web_seartime
        End Get
        Set(ByVal Value As String)
            web_seartime = Value
        End Set
    End Property
    Public Property WebContent() As String
        Get
            Return web_content
        End Get
        Set(ByVal Value As String)
            web_content = Value
        End Set
    End Property
#End Region


    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Painting has three stages: clear the background, draw a left-to-right run of text pieces at
    ''' y=8 with each x offset by the measured widths of earlier pieces, then draw a dotted
    ''' separator at y=27.
    ''' </summary>
    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)

        ' Types 1 and 2 get a light grey background; every other value, including the default 0,
        ' clears to white.
        If WebType = "1" Or WebType = "2" Then
            e.Graphics.Clear(Color.FromArgb(244, 244, 244))
        Else
            e.Graphics.Clear(Color.White)
        End If

        e.Graphics.DrawString(WebNick, myfont, brNick, 5, 8)
        ' MeasureString returns a floating-point width, and storing it in an Integer rounds it to
        ' whole pixels. For example, a nickname measuring 40 pixels puts the next piece at x=45.
        Dim NickWidth As Integer = e.Graphics.MeasureString(WebNick, myfont).Width

        ' A type with no matching case, such as 0 or 3, leaves only the nickname drawn.
        Select Case WebType
            Case "1" '关注
                e.Graphics.DrawString("关注了TA", myfont, brTime, 5 + NickWidth, 8)
            Case "2" '收藏
                e.Graphics.DrawString("收藏云信息", myfont, brTime, 5 + NickWidth, 8)
            ' Type 41 draws three pieces. With the nickname 40 px wide and time+"发布" 60 px wide,
            ' the content starts at 5+40+60=105.
            Case "41" '发布
                e.Graphics.DrawString(WebTime + "发布", myfont, brTime, 5 + NickWidth, 8)
                Dim TimeWidth As Integer = e.Graphics.MeasureString(WebTime + "发布", myfont).Width
                e.Graphics.DrawString(WebContent, myfont, brType, 5 + NickWidth + TimeWidth, 8)
            Case "42" '登录
                e.Graphics.DrawString(WebTime, myfont, brTime, 5 + NickWidth, 8)
                Dim TimeWidth As Integer = e.Graphics.MeasureString(WebTime, myfont).Width
                e.Graphics.DrawString("登录平台", myfont, brLogin, 5 + NickWidth + TimeWidth, 8)
            Case "43" '注册
                e.Graphics.DrawString(WebTime, myfont, brTime, 5 + NickWidth, 8)
                Dim TimeWidth As Integer = e.Graphics.MeasureString(WebTime, myfont).Width
                e.Graphics.DrawString("注册云会员", myfont, brReg, 5 + NickWidth + TimeWidth, 8)
            Case "44" '试用
                e.Graphics.DrawString("试用了", myfont, brTime, 5 + NickWidth, 8)
                Dim TimeWidth As Integer = e.Graphics.MeasureString("试用了", myfont).Width
                e.Graphics.DrawString("云跟踪管理", myfont, brReg, 5 + NickWidth + TimeWidth, 8)
            Case "45" '购买
                e.Graphics.DrawString("购买了", myfont, brTime, 5 + NickWidth, 8)
                Dim TimeWidth As Integer = e.Graphics.MeasureString("购买了", myfont).Width
                e.Graphics.DrawString("云跟踪管理", myfont, brReg, 5 + NickWidth + TimeWidth, 8)
            Case "46" '使用跟踪搜索
                e.Graphics.DrawString("使用了", myfont, brTime, 5 + NickWidth, 8)
                Dim TimeWidth As Integer = e.Graphics.MeasureString("使用了", myfont).Width
                e.Graphics.DrawString("云跟踪搜索", myfont, brReg, 5 + NickWidth + TimeWidth, 8)
            Case "47" '使用跟踪管理
                e.Graphics.DrawString("使用了", myfont, brTime, 5 + NickWidth, 8)
                Dim TimeWidth As Integer = e.Graphics.MeasureString("使用了", myfont).Width
                e.Graphics.DrawString("云跟踪管理", myfont, brReg, 5 + NickWidth + TimeWidth, 8)
        End Select


        ' The dash style is reapplied to the shared pen on every paint, before either line is
        ' drawn.
        penDot.DashStyle = Drawing2D.DashStyle.Dot
        ' Types 44 to 47 get a shorter line from x=2 to 252; all other types get a line from x=5
        ' to 295.
        Select Case WebType
            Case 44, 45, 46
                e.Graphics.DrawLine(penDot, 2, 27, 252, 27)
            Case 47
                e.Graphics.DrawLine(penDot, 2, 27, 252, 27)
            Case Else
                e.Graphics.DrawLine(penDot, 5, 27, 295, 27)
        End Select


    End Sub

    ''' <summary>
    ''' Brushes, pen and font are created once per control and reused on every paint. The font is
    ''' sized in pixels, so the fixed offsets 5, 8 and 27 stay aligned with the text.
    ''' </summary>
    Private brNick As System.Drawing.SolidBrush = New SolidBrush(Color.FromArgb(31, 58, 135))
    Private brTime As System.Drawing.SolidBrush = New SolidBrush(Color.Gray)
    Private brType As System.Drawing.SolidBrush = New SolidBrush(Color.FromArgb(130, 0, 0))
    Private brLogin As System.Drawing.SolidBrush = New SolidBrush(Color.FromArgb(25, 94, 75))
    Private brReg As System.Drawing.SolidBrush = New SolidBrush(Color.FromArgb(255, 102, 0))
    Private penDot As Pen = New Pen(Color.FromArgb(180, 180, 180))
    Private myfont As Font = New Font("宋体", 12, FontStyle.Regular, GraphicsUnit.Pixel)

End Class

''' <summary>
''' A PictureBox whose Region is cut down to the opaque pixels of a bitmap, so the transparent parts
''' are neither painted nor part of the control's area.
''' </summary>
Public Class MyTransparent
    Inherits System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The designer attributes only affect the property grid; the field itself starts at 125 or at
    ''' the value passed to the alpha constructor.
    ''' </summary>
    <Browsable(True), Category("自定义样式"), Description("设置透明度"), DefaultValue("0")> _
    Public Property Transparency() As Integer
        Get
            Return _alpha
        End Get
        Set(ByVal Value As Integer)
            _alpha = Value
        End Set
    End Property


    <Category("自定义样式"), Description("是否使用透明度"), Browsable(True), DefaultValue("True")> _
        Public Property TransparentBG() As Boolean
        Get
            Return _transparentBG
        End Get
        Set(ByVal Value As Boolean)
            _transparentBG = Value
        End Set
    End Property
    Private _transparentBG As Boolean = True
    Private _alpha As Integer = 125
    ''' <summary>
    ''' The Opaque style stops the base control from painting its background. The region is fitted
    ''' only if a BackgroundImage is already present at this point.
    ''' </summary>
    Sub New(ByVal alpha As Integer)
        MyBase.New()
        _alpha = alpha
        SetStyle(ControlStyles.Opaque, True)
        Me.CreateControl()
        Dim bmp As Bitmap = BackgroundImage
        If bmp IsNot Nothing Then
            Dim gp As Drawing2D.GraphicsPath = Me.GetNoneTransparentRegion(bmp)
            Me.Region = New Region(gp)
            Me.Width = bmp.Width
            Me.Height = bmp.Height
        End If
    End Sub


    ''' <summary>
    ''' The region is computed from the image before the control is resized to the image's size, and
    ''' the image is then shown as the background.
    ''' </summary>
    Sub New(ByVal img As Bitmap)
        MyBase.New()
        SetStyle(ControlStyles.Opaque, True)
        Me.CreateControl()
        Dim gp As Drawing2D.GraphicsPath = Me.GetNoneTransparentRegion(img)
        Me.Region = New Region(gp)
        Me.Width = img.Width
        Me.Height = img.Height
        Me.BackgroundImage = img
    End Sub
    ''' <summary>
    ''' Scans each row and adds a 1-pixel-high rectangle for every run of pixels whose alpha is
    ''' above the threshold (default 10). For a row with alphas 0,0,200,200,0, the first loop stops
    ''' at x=2 and the second at x=4, giving the rectangle (2,y,2,1).
    ''' </summary>
    Public Function GetNoneTransparentRegion(ByVal img As Bitmap, Optional ByVal alpha As Byte = 10) As Drawing2D.GraphicsPath
        Dim imgHeight As Integer = img.Height
        Dim imgWidth As Integer = img.Width
        Dim gp As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath
        Dim x0 As Integer, x1 As Integer, y As Integer, x As Integer
        Dim c As Color
        For y = 0 To imgHeight - 1
            For x = 0 To imgWidth - 1
                ' Both inner loops advance the same x as the For loop, so the next iteration
                ' resumes just after the pixel that ended the run.
                Do While x < imgWidth
                    c = img.GetPixel(x, y)
                    If c.A > alpha Then Exit Do '从图片的左边第一个非透明像素开始
                    x = x + 1
                Loop
                x0 = x '记录下该像素的位置，作为裁剪区域的起始点
                Do While x < imgWidth
                    c = img.GetPixel(x, y)
                    If c.A <= alpha Then Exit Do   '直到发现一个透明像素，即将该起始点到此像素的所有像素设为裁剪区域
                    x = x + 1
                Loop
                x1 = x
                ' When the first loop ran to the row's end over transparent pixels only, the pixel
                ' before x is transparent, so the empty run is not added.
                c = img.GetPixel(x - 1, y)
                If c.A > alpha Then gp.AddRectangle(New Rectangle(x0, y, x1 - x0, 1))

            Next
        Next
        Return gp
    End Function
End Class

Public Class myTextBoxNumeric
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    ''' The three checks run in order, and later ones override earlier ones. Digits and control keys
    ''' such as Backspace pass. "." and "-" pass only if the text does not already contain one; only
    ''' presence is checked, not the caret position.
    ''' </summary>
    Private Sub me_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then '允许输入的字符
            e.Handled = False
        Else
            e.Handled = True
        End If

        If e.KeyChar = "." Then
            If CType(sender, myTextBoxNumeric).Text.IndexOf(".") <> -1 Then
                e.Handled = True

            Else
                e.Handled = False
            End If
        End If

        If e.KeyChar = "-" Then
            If CType(sender, myTextBoxNumeric).Text.IndexOf("-") <> -1 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' On entry, any text equal to zero, such as "0" or "0.00", is cleared so typing starts fresh.
    ''' </summary>
    Private Sub me_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        If Me.Text.Length = 0 Then Exit Sub
        If CDbl(Me.Text) = 0 Then Me.Text = "" '获得焦点时，值为0删除0字符
    End Sub

    Private Sub me_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        ' On leaving, empty or non-numeric text becomes "0", which pairs with the clearing done in
        ' me_Enter.
        If Me.Text = "" Then Me.Text = 0 '失去焦点时为空默认为0
        If IsNumeric(Me.Text) = False Then Me.Text = 0
    End Sub
End Class

''' <summary>
''' A composite control; its value lives in the inner t_textbox, and the members below are the way
''' to read and write it.
''' </summary>
Public Class myTextBox

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Public Function SetText(ByVal value As String)
        t_textbox.Text = value
    End Function
    Public Function SetTextLength(ByVal value As Integer)
        t_textbox.MaxLength = value
    End Function
    Public Function GetText() As String
        ' The returned text has leading and trailing spaces trimmed, while SetText stores its
        ' value unchanged.
        Return t_textbox.Text.Trim
    End Function

    ''' <summary>
    ''' The UserControl's own Text is kept in step with the inner box. The label's image is reloaded
    ''' from the startup folder on each focus change, and the old image is disposed only after the
    ''' new one is assigned, so the label never holds a disposed image.
    ''' </summary>
    Private Sub t_textbox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_textbox.GotFocus
        Me.Text = Me.t_textbox.Text
        Dim oldImg As Image = l_lable.Image
        l_lable.Image = Image.FromFile(Application.StartupPath + "\log_input_h2.png")
        If oldImg IsNot Nothing Then oldImg.Dispose()

    End Sub
    Private Sub t_textbox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_textbox.LostFocus
        Me.Text = Me.t_textbox.Text
        Dim oldImg As Image = l_lable.Image
        l_lable.Image = Image.FromFile(Application.StartupPath + "\log_input_n.png")
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub

    ''' <summary>
    ''' Password masking is chosen by the control's Name when it loads: t_pwd, t_accpwd and t_oldpwd
    ''' show "*", and all other names show plain text.
    ''' </summary>
    Private Sub myTextBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Name = "t_pwd" Or Me.Name = "t_accpwd" Then
            t_textbox.PasswordChar = "*"
        ElseIf Me.Name = "t_oldpwd" Then
            t_textbox.PasswordChar = "*"

        End If
    End Sub

    Private Sub l_lable_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_lable.TextChanged

    End Sub
End Class
