' Uses the same step-by-step guide mechanism as frmGuideTrack, but with five steps. The position
' of b_enter depends on frmM's height. Load fills imginfo and shows step 0, b_next_Click advances,
' and b_enter_Click closes. frmM must be set before Load.
Option Strict Off
Option Explicit On 
Imports _lanteFen.FileRelated
Imports _tortaRel.DataAccess
Imports System.Drawing.Drawing2D
Public Class frmGuideYun

    Public Sub New()
        MyBase.New()
        'Windows 窗体设计器要求的调用。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    Dim curIndex As Integer = 0
    Dim iscomplete As Boolean = False
    ''' <summary>
    ''' Load fills rows 0 to 4: the image path, then x and y as text.
    ''' </summary>
    Dim imginfo(5, 5) As String
    ''' <summary>
    ''' b_next hides when curIndex reaches 4, the last filled row.
    ''' </summary>
    Dim totalNum As Integer = 5
    Public frmM As frmMain
    Private Sub frmGuideYun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.SetStyle(System.Windows.Forms.ControlStyles.Opaque, True)
        MyBase.CreateControl()

        imginfo(0, 0) = "images\guide\tips_1.gif"
        imginfo(0, 1) = frmM.b_findCargo.Location.X
        imginfo(0, 2) = 40 + frmM.b_findCargo.Location.Y - 12

        imginfo(1, 0) = "images\guide\tips_2.gif"
        imginfo(1, 1) = frmM.p_YunSear1.Location.X
        imginfo(1, 2) = 40 + frmM.p_YunSear1.Location.Y

        imginfo(2, 0) = "images\guide\tips_4.gif"
        imginfo(2, 1) = frmM.b_add.Location.X - 212
        ' Example: b_add at (400, 30) in p_leftMenu at Y 100 gives an image position of (188,
        ' 158).
        imginfo(2, 2) = 40 + frmM.p_leftMenu.Location.Y + frmM.b_add.Location.Y - 12

        imginfo(3, 0) = "images\guide\tips_5.gif"
        imginfo(3, 1) = frmM.b_track.Location.X
        imginfo(3, 2) = 15 + frmM.b_track.Location.Y - 12

        imginfo(4, 0) = "images\guide\tips_6.gif"
        imginfo(4, 1) = frmM.b_collection.Location.X
        imginfo(4, 2) = 15 + frmM.b_collection.Location.Y - 12

        curIndex = 0
        If (totalNum = 1) Then
            b_next.Visible = False
        End If
        Dim mypath As GraphicsPath = GetNoneTransparentRegion(curIndex, 10)
        Me.Region = New Region(mypath)

    End Sub

    ''' <summary>
    ''' Works like frmGuideTrack's version, but with different button offsets, and b_enter's
    ''' placement is chosen by frmM.Height and index. The rectangles added to the path must match
    ''' the positions set above, or a button is clipped out of the window.
    ''' </summary>
    Public Function GetNoneTransparentRegion(ByVal index As Integer, ByVal alpha As Integer) As GraphicsPath
        Dim xx As Integer = CInt(imginfo(index, 1))
        Dim yy As Integer = CInt(imginfo(index, 2))


        Dim img As Bitmap = Bitmap.FromFile(imginfo(index, 0))
        Dim oldImg As Image = p_showimg.BackgroundImage
        p_showimg.BackgroundImage = img
        If oldImg IsNot Nothing Then oldImg.Dispose()

        p_showimg.Size = img.Size
        p_showimg.Location = New Point(xx, yy)
        ' Example: an image at y 100 with height 150 puts b_enter at y 200, over the image, when
        ' frmM is under 700 px tall, and at y 296 otherwise. Index 5 also takes the upper
        ' placement, but curIndex stops at 4.
        If (frmM.Height < 700) Then
            b_enter.Location = New Point(xx + img.Width - b_enter.Width, yy + img.Height - 50)
        Else
            If (index = 5) Then
                b_enter.Location = New Point(xx + img.Width - b_enter.Width, yy + img.Height - 50)
            Else
                b_enter.Location = New Point(xx + img.Width - b_enter.Width, yy + img.Height + 46)
            End If
        End If

        ' b_next stays 46 px below the image in both cases.
        b_next.Location = New Point(xx + img.Width - b_enter.Width - b_next.Width - 5, yy + img.Height + 46)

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
        ' b_next is hidden on the last step, so only b_enter's area is added then.
        If (b_next.Visible) Then
            path.AddRectangle(New Rectangle(xx + img.Width - b_enter.Width - b_next.Width - 5, yy + img.Height + 46, b_next.Width, b_next.Height))
        End If
        If (frmM.Height < 700) Then
            path.AddRectangle(New Rectangle(xx + img.Width - b_enter.Width, yy + img.Height - 50, b_enter.Width, b_enter.Height))
        Else
            If (index = 5) Then
                path.AddRectangle(New Rectangle(xx + img.Width - b_enter.Width, yy + img.Height - 50, b_enter.Width, b_enter.Height))
            Else
                path.AddRectangle(New Rectangle(xx + img.Width - b_enter.Width, yy + img.Height + 46, b_enter.Width, b_enter.Height))
            End If
        End If
        Return path
    End Function
    Private Sub b_enter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_enter.Click
        iscomplete = True
        Me.Close()
    End Sub
    Private Sub frmGuideYun_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' Releases the last image; Bitmap.FromFile keeps its file open until the bitmap is disposed.
    ''' </summary>
    Private Sub frmGuideYun_ReleaseImage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim oldImg As Image = p_showimg.BackgroundImage
        p_showimg.BackgroundImage = Nothing
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub

    Private Sub b_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_next.Click
        curIndex = curIndex + 1
        If (curIndex = totalNum - 1) Then
            b_next.Visible = False
        End If
        ' Repaints immediately, with b_next possibly hidden, before the pixel scan.
        Me.Refresh()
        Dim mypath As GraphicsPath = GetNoneTransparentRegion(curIndex, 10)
        ' The old region is disposed after the new one is set, and the path once the Region has
        ' been built from it.
        Dim oldRegion As Region = Me.Region
        Me.Region = New Region(mypath)
        mypath.Dispose()
        If oldRegion IsNot Nothing Then oldRegion.Dispose()
    End Sub

End Class
