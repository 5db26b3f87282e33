''' <summary>
''' A dialog for picking the user's picture from a fixed set of images, where the preview control
''' l_Photo shows whichever image index is current. On load the preview starts from the shared
''' PublicInfo.Photo value, and each of the eighteen clickable thumbnails sets one zero-based index.
''' Save copies the chosen index back into the shared value, writes it to the user record through
''' DA_UserInfo.Update and returns Yes. Cancel closes without writing anything. Pressing the mouse
''' on the form body lets the user drag the window as if by its title bar.
''' </summary>
Public Class frmSetPhoto
    Inherits System.Windows.Forms.Form
    Dim PI As New _lanteFen.PublicInfo

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器需要该调用。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub
    Public Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Ansi Sub ReleaseCapture Lib "User32" ()
    ''' <summary>
    ''' Sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat the press as a click on the
    ''' caption, which starts its normal window-move loop.
    ''' </summary>
    Const WM_NCLBUTTONDOWN As Int32 = &HA1
    Const HTCAPTION As Int32 = 2
    '注意注释声明，重覆的鼠标事件只需要添加一句就可，只要name不相同，其它可原样COPY
    Private Sub frmSetPhoto_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' Where user32 is missing (Mono) the press does nothing.
        Try
            ' The form captures the mouse on button down, so the capture is released first to let
            ' the system's move loop take over the drag.
            Call ReleaseCapture()
            ' The window handle is narrowed to Integer to match the declared signature.
            Call SendMessage(CInt(Me.Handle.ToInt64), WM_NCLBUTTONDOWN, HTCAPTION, 0)
        Catch ex As TypeLoadException
        End Try
    End Sub

#End Region

    Private Sub frmSetPhoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts the preview on the saved choice, so opening and then cancelling leaves the shown
        ' and stored values in step.
        l_Photo.ImageIndex = [_lanteFen].PublicInfo.Photo
    End Sub

    Private Sub l_Photo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo1.Click
        ' Indices are zero-based: thumbnail N selects image N-1, and the same pattern runs through
        ' l_Photo18, which selects 17.
        l_Photo.ImageIndex = 0
    End Sub
    Private Sub l_Photo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo2.Click
        l_Photo.ImageIndex = 1
    End Sub
    Private Sub l_Photo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo3.Click
        l_Photo.ImageIndex = 2
    End Sub
    Private Sub l_Photo4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo4.Click
        l_Photo.ImageIndex = 3
    End Sub
    Private Sub l_Photo5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo5.Click
        l_Photo.ImageIndex = 4
    End Sub
    Private Sub l_Photo6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo6.Click
        l_Photo.ImageIndex = 5
    End Sub
    Private Sub l_Photo7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo7.Click
        l_Photo.ImageIndex = 6
    End Sub
    Private Sub l_Photo8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo8.Click
        l_Photo.ImageIndex = 7
    End Sub
    Private Sub l_Photo9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo9.Click
        l_Photo.ImageIndex = 8
    End Sub
    Private Sub l_Photo10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo10.Click
        l_Photo.ImageIndex = 9
    End Sub
    Private Sub l_Photo11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo11.Click
        l_Photo.ImageIndex = 10
    End Sub
    Private Sub l_Photo12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo12.Click
        l_Photo.ImageIndex = 11
    End Sub
    Private Sub l_Photo13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo13.Click
        l_Photo.ImageIndex = 12
    End Sub
    Private Sub l_Photo14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo14.Click
        l_Photo.ImageIndex = 13
    End Sub
    Private Sub l_Photo15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo15.Click
        l_Photo.ImageIndex = 14
    End Sub
    Private Sub l_Photo16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo16.Click
        l_Photo.ImageIndex = 15
    End Sub
    Private Sub l_Photo17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo17.Click
        l_Photo.ImageIndex = 16
    End Sub
    Private Sub l_Photo18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Photo18.Click
        l_Photo.ImageIndex = 17
    End Sub
    Private Sub b_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Save.Click
        ' The shared value is set before the database write, so it already holds the new index
        ' even if Update fails.
        [_lanteFen].PublicInfo.Photo = l_Photo.ImageIndex
        Dim DA As New _tortaRel.DA_UserInfo
        ' Both arguments are raw SQL fragments. UserNo has its single quotes doubled, so O'Neil
        ' becomes O''Neil inside the literal. Only rows with IsDel=0 are changed.
        DA.Update("Photo='" & [_lanteFen].PublicInfo.Photo & "'", "IsDel=0 and UserNo='" & Replace([_lanteFen].PublicInfo.UserNo, "'", "''") & "'")
        ' Yes tells the caller a new picture was saved, and setting it also closes a modally shown
        ' form.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub b_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Cancel.Click
        ' Closing without touching PublicInfo.Photo or the database discards whatever was
        ' previewed.
        Me.Close()
        Me.Dispose()
    End Sub


End Class
