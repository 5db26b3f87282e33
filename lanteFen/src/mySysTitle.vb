''' <summary>
''' Shows a status line in l_mytitle, kept as wide as the control, built from PublicInfo's user name
''' and counters on load or when RefreshTitle is called.
''' </summary>
Public Class mySysTitle

    Dim PI As PublicInfo

    Public Sub New()

        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub mySysTitle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshTitle()
    End Sub

    Private Sub mySysTitle_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        l_mytitle.Width = Me.Width
    End Sub
    Public Function RefreshTitle()

        ' With no user name the label keeps its previous text; zero counts pick the "not yet"
        ' wording.
        If Not PublicInfo.UserName = "" Then
            l_mytitle.Text = "系统提示：尊敬的用户，您已经是注册用户，" & IIf(PublicInfo.myCollect = 0, "暂未收藏云信息、", " 已收藏" & PublicInfo.myCollect & "条云信息、") & IIf(PublicInfo.myAdd = 0, "暂未发布云信息", " 已发布了" & PublicInfo.myAdd & "条云信息")
        End If
    End Function
End Class
