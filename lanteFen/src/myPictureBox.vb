Partial Public Class MyPictureBox

    Sub New()
        MyBase.New()
        InitializeComponent()
        ' Double-buffered, user-painted picture box with no background erase.
        MyBase.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        MyBase.SetStyle(ControlStyles.Opaque, True)
        MyBase.SetStyle(ControlStyles.UserPaint, True)
        MyBase.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub

End Class
