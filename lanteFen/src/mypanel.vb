Partial Public Class MyPanel
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Double-buffered, fully user-painted panel with no background erase, which avoids
        ' flicker.
        MyBase.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        MyBase.SetStyle(ControlStyles.Opaque, True)
        MyBase.SetStyle(ControlStyles.UserPaint, True)
        MyBase.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

    End Sub

End Class
