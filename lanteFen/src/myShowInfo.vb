Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class myShowInfo

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The region is rebuilt on every resize because the right and bottom corner offsets depend on
    ''' Width and Height.
    ''' </summary>
    Private Sub myShowInfo_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        CreateControl()

        Dim oldRegion As Region = Me.Region
        Dim regGP As GraphicsPath
        regGP = GetNoneTransparentRegion()
        Me.Region = New Region(regGP)
        regGP.Dispose()
        If oldRegion IsNot Nothing Then oldRegion.Dispose()

    End Sub
    Private Sub myShowInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        CreateControl()

        Dim regGP As GraphicsPath
        regGP = GetNoneTransparentRegion()
        Me.Region = New Region(regGP)

    End Sub

    Private alpha As Integer = 10
    ''' <summary>
    ''' Keeps each corner pixel whose alpha exceeds alpha. Corner images must be at least 4 by 4, or
    ''' GetPixel throws.
    ''' </summary>
    Public Function GetNoneTransparentRegion() As Drawing2D.GraphicsPath
        Dim bmpLT As Bitmap = l_topleft.Image
        Dim bmpRT As Bitmap = l_topright.Image
        Dim bmpLB As Bitmap = l_bottomleft.Image
        Dim bmpRB As Bitmap = l_bottomright.Image
        Dim regGP As New Drawing2D.GraphicsPath
        Dim i, j As Integer
        For j = 0 To 3
            For i = 0 To 3
                If bmpLT.GetPixel(i, j).A > alpha Then
                    regGP.AddRectangle(New System.Drawing.Rectangle(i, j, 1, 1))
                End If
                If bmpRT.GetPixel(i, j).A > alpha Then
                    ' At width 258 the right corners start at x 254.
                    regGP.AddRectangle(New System.Drawing.Rectangle(i + Me.Width - 4, j, 1, 1))
                End If
                If bmpLB.GetPixel(i, j).A > alpha Then
                    regGP.AddRectangle(New System.Drawing.Rectangle(i, j + Me.Height - 4, 1, 1))
                End If
                If bmpRB.GetPixel(i, j).A > alpha Then
                    regGP.AddRectangle(New System.Drawing.Rectangle(i + Me.Width - 4, j + Me.Height - 4, 1, 1))
                End If
            Next

        Next
        ' Three rectangles cover the top strip between the corners, the full middle band, and the
        ' bottom strip.
        regGP.AddRectangle(New System.Drawing.Rectangle(4, 0, Me.Width - 8, 4))
        regGP.AddRectangle(New System.Drawing.Rectangle(0, 4, Me.Width, Me.Height - 8))
        regGP.AddRectangle(New System.Drawing.Rectangle(4, Me.Height - 4, Me.Width - 8, 4))
        Return regGP
    End Function
End Class
