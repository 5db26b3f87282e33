Option Explicit On 

Partial Public Class mySearchWait

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub mySearchWait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lets the banner take a transparent BackColor.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        CreateControl()

    End Sub

End Class
