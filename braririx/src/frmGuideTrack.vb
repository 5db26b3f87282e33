' Shows a step-by-step guide over frmMain. Each step places an image beside one of frmM's controls
' and clips this form's window to the image's opaque pixels plus the Next and Enter buttons. Load
' fills imginfo and shows step 0, b_next_Click advances to the next step and rebuilds the region,
' and b_enter_Click closes. frmM must be set before Load, because every position is read from its
' controls.
Option Strict Off
Option Explicit On 
Imports _lanteFen.FileRelated
Imports _tortaRel.DataAccess
Imports System.Drawing.Drawing2D
Public Class frmGuideTrack

    Public Sub New()
        MyBase.New()
        'Windows 窗体设计器要求的调用。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    Dim curIndex As Integer = 0
    Dim iscomplete As Boolean = False
    ''' <summary>
    ''' Rows are steps. Column 0 is the image path, and columns 1 and 2 are the image's x and y,
    ''' stored as text and read back with CInt.
    ''' </summary>
    Dim imginfo(2, 5) As String
    ''' <summary>
    ''' Must match the filled rows of imginfo, since b_next hides when curIndex reaches totalNum -
    ''' 1.
    ''' </summary>
    Dim totalNum As Integer = 2
    Public frmM As frmMain
    Private Sub frmGuideTrack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.SetStyle(System.Windows.Forms.ControlStyles.Opaque, True)
        MyBase.CreateControl()

        imginfo(0, 0) = "images\guide\infotype.gif"
        imginfo(0, 1) = frmM.b_recommand.Location.X
        imginfo(0, 2) = 40 + frmM.b_recommand.Location.Y

        imginfo(1, 0) = "images\guide\trackadd.gif"
        imginfo(1, 1) = frmM.b_addYun.Location.X - 172
        ' Example: b_addYun at (300, 20) inside p_leftMenu at Y 100 puts the image at (128, 156).
        imginfo(1, 2) = 40 + frmM.p_leftMenu.Location.Y + frmM.b_addYun.Location.Y - 4


        curIndex = 0
        If (totalNum = 1) Then
            b_next.Visible = False
        End If
        Dim mypath As GraphicsPath = GetNoneTransparentRegion(curIndex, 10)
        Me.Region = New Region(mypath)

    End Sub

    ''' <summary>
    ''' Loads the step's image into p_showimg and moves p_showimg and both buttons next to it. It
    ''' then adds a 1x1 rectangle for each pixel whose alpha is above alpha, so a 100x50 image takes
    ''' 5000 GetPixel calls. The caller builds the Region from the returned path.
    ''' </summary>
    Public Function GetNoneTransparentRegion(ByVal index As Integer, ByVal alpha As Integer) As GraphicsPath
        Dim xx As Integer = CInt(imginfo(index, 1))
        Dim yy As Integer = CInt(imginfo(index, 2))


        Dim img As Bitmap = Bitmap.FromFile(imginfo(index, 0))
        Dim oldImg As Image = p_showimg.BackgroundImage
        p_showimg.BackgroundImage = img
        ' The old image is disposed only after the new one is assigned, so p_showimg never holds a
        ' disposed image.
        If Not oldImg Is Nothing Then oldImg.Dispose()

        p_showimg.Size = img.Size
        p_showimg.Location = New Point(xx, yy)
        ' Example: an image at x 100 that is 200 wide, with 75-wide buttons, puts b_enter at x 225
        ' and b_next at x 145, both 5 px below the image.
        b_enter.Location = New Point(xx + img.Width - b_enter.Width, yy + img.Height + 5)
        b_next.Location = New Point(xx + img.Width - b_enter.Width - b_next.Width - 5, yy + img.Height + 5)

        Dim x, y As Integer
        Dim path As GraphicsPath = New GraphicsPath
        For y = 0 To img.Height - 1
            For x = 0 To img.Width - 1
                Dim pixel As System.Drawing.Color = img.GetPixel(x, y)
                If pixel.A > alpha Then
                    path.AddRectangle(New Rectangle(x + xx, y + yy, 1, 1))
                End If
            Next
        Next
        ' b_next must already be hidden on the last step so that its area is left out of the
        ' region.
        If (b_next.Visible) Then
            path.AddRectangle(New Rectangle(xx + img.Width - b_enter.Width - b_next.Width - 5, yy + img.Height + 5, b_next.Width, b_next.Height))
        End If
        path.AddRectangle(New Rectangle(xx + img.Width - b_enter.Width, yy + img.Height + 5, b_enter.Width, b_enter.Height))
        Return path
    End Function
    Private Sub b_enter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_enter.Click
        iscomplete = True
        Me.Close()
    End Sub
    Private Sub frmGuideTrack_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' Releases the last loaded image; Bitmap.FromFile keeps its file open until the bitmap is
    ''' disposed.
    ''' </summary>
    Private Sub frmGuideTrack_ReleaseImage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim oldImg As Image = p_showimg.BackgroundImage
        p_showimg.BackgroundImage = Nothing
        If Not oldImg Is Nothing Then oldImg.Dispose()
    End Sub

    Private Sub b_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_next.Click
        curIndex = curIndex + 1
        ' Example: with totalNum 2, the first click makes curIndex 1 and hides b_next before the
        ' region is rebuilt.
        If (curIndex = totalNum - 1) Then
            b_next.Visible = False
        End If
        Dim mypath As GraphicsPath = GetNoneTransparentRegion(curIndex, 10)
        ' The old region is disposed only after the new one is in place, and the path once the
        ' Region has been built from it.
        Dim oldRegion As Region = Me.Region
        Me.Region = New Region(mypath)
        mypath.Dispose()
        If Not oldRegion Is Nothing Then oldRegion.Dispose()
    End Sub

End Class
