' Grows a borderless image window by animation from one picture's size to another's. On load it
' downloads both images from imgSrc and imgSrc2, sizes the window to the first and shows the
' second stretched inside it. It then starts a timer that enlarges the window step by step about a
' fixed centre. When the animation ends, the timer shows the close button. The fields hold both
' sizes, the start position and the animation clock that the load handler and the tick handler
' share.
Imports System.Net
Imports System.IO
Public Class frmViewImg
    Inherits _lanteFen.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub


#End Region
    Public imgSrc2 As String = ""
    Public imgSrc As String = ""
    ''' <summary>
    ''' Sizes of the first image, which set the size the animation starts from.
    ''' </summary>
    Dim width1 As Integer
    Dim height1 As Integer
    ''' <summary>
    ''' Sizes of the second image, which set the size the animation ends at.
    ''' </summary>
    Dim height2 As Integer
    Dim width2 As Integer
    ''' <summary>
    ''' With 200 ms in steps of 10 ms, the animation takes 20 ticks.
    ''' </summary>
    Dim totalTime As Integer = 200
    Dim interval As Integer = 10
    Dim curTime As Integer = 0
    Dim startX As Integer
    Dim startY As Integer
    Dim img2 As Image

    Private Sub frmViewImg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myRequest As HttpWebRequest
        Dim myStream As Stream
        Try
            Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True) ' 禁止擦除背景.
            Me.SetStyle(ControlStyles.UserPaint, True)
            Me.SetStyle(ControlStyles.DoubleBuffer, True) ' 双缓冲
            Try
                myRequest = DirectCast(WebRequest.Create(imgSrc), HttpWebRequest)
                '从Internet接收资源
                myStream = myRequest.GetResponse().GetResponseStream()
                '取出图像
                Dim img1 As Image = Image.FromStream(myStream)
                ' Only the size of the first image is used; its pixels are never shown.
                width1 = img1.Width
                height1 = img1.Height
                myStream.Close()
                '从Internet接收资源
                myRequest = DirectCast(WebRequest.Create(imgSrc2), HttpWebRequest)
                myStream = myRequest.GetResponse().GetResponseStream()

                '取出图像
                Using streamImage As Image = Image.FromStream(myStream)
                    ' Copying into a new Bitmap keeps the image usable after its stream is closed.
                    img2 = New Bitmap(streamImage)
                End Using
                width2 = img2.Width
                height2 = img2.Height

                PictureBox1.Width = width1
                PictureBox1.Height = height2
                PictureBox1.Image = img2
                PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
                ' Moves the window by half the size change so its centre stays put, for example
                ' Width 300 and width1 500 shift X left by 100.
                Me.Location = New Point(Me.Location.X - (width1 - Me.Width) / 2, Me.Location.Y - (height1 - Me.Height) / 2)
                ' The re-centred position is kept so each tick can place the window relative to it.
                startX = Me.Location.X
                startY = Me.Location.Y
                Me.Width = width1
                Me.Height = height1

                b_close.Visible = False
                Me.Timer1.Interval = interval
                Me.Timer1.Start()
            Catch ex As Exception

            End Try
            ' The request is aborted and the stream closed after success or failure; an inner
            ' error leaves the timer stopped.
            If Not myRequest Is Nothing Then
                myRequest.Abort()
            End If

            If Not myStream Is Nothing Then
                '关闭输入流
                myStream.Close()
            End If
        Catch ex As Exception
            ' A failure outside the download closes the form.
            Me.Dispose()
        End Try
    End Sub

  

    Private Sub b_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_close.Click
        Me.Dispose()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' At the end the sizes snap to the exact second-image size, and the close button goes to
        ' the top right with a 2-pixel margin.
        If curTime >= totalTime Then
            Me.Timer1.Stop()
            Me.Width = width2
            Me.Height = height2
            PictureBox1.Width = width2
            PictureBox1.Height = height2
            b_close.Visible = True
            b_close.Location = New Point(Me.Width - b_close.Width - 2, 2)
            Me.Location = New Point(startX - (width2 - width1) / 2, startY - (height2 - height1) / 2)
        Else
            Me.Location = New Point(startX - (((width2 - width1) * curTime) / totalTime) / 2, startY - (((height2 - height1) * curTime) / totalTime) / 2)
            curTime += interval
            ' The size follows curTime linearly, so for width1 100 and width2 300 at curTime 100
            ' the width is 100 + 200*100/200 = 200.
            Me.Width = width1 + (((width2 - width1) * curTime) / totalTime)
            Me.Height = height1 + (((height2 - height1) * curTime) / totalTime)
            PictureBox1.Width = Me.Width
            PictureBox1.Height = Me.Height
        End If
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' Draws a dark outer line and a white inner line on each edge to frame the picture.
        e.Graphics.DrawLine(New Pen(Color.FromArgb(37, 37, 37)), 0, 0, PictureBox1.Width - 1, 0)
        e.Graphics.DrawLine(New Pen(Color.FromArgb(255, 255, 255)), 1, 1, PictureBox1.Width - 2, 1)
        e.Graphics.DrawLine(New Pen(Color.FromArgb(255, 255, 255)), 1, PictureBox1.Height - 2, PictureBox1.Width - 2, PictureBox1.Height - 2)
        e.Graphics.DrawLine(New Pen(Color.FromArgb(37, 37, 37)), 0, PictureBox1.Height - 1, PictureBox1.Width - 1, PictureBox1.Height - 1)
        e.Graphics.DrawLine(New Pen(Color.FromArgb(37, 37, 37)), 0, 0, 0, PictureBox1.Height)
        e.Graphics.DrawLine(New Pen(Color.FromArgb(255, 255, 255)), 1, 1, 1, PictureBox1.Height - 2)
        e.Graphics.DrawLine(New Pen(Color.FromArgb(255, 255, 255)), PictureBox1.Width - 2, 1, PictureBox1.Width - 2, PictureBox1.Height - 2)
        e.Graphics.DrawLine(New Pen(Color.FromArgb(37, 37, 37)), PictureBox1.Width - 1, 0, PictureBox1.Width - 1, PictureBox1.Height - 1)
    End Sub
End Class
