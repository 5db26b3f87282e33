''' <summary>
''' A reply dialog that posts the trimmed, filtered text of t_contents as a reply to a news item
''' when Tname is "NewsInfo", and otherwise to a board post. The reply is sent under the current
''' user's name and IP address, along with a masked display name. A result of 1 counts as success
''' and sets DialogResult to Yes. Pressing the mouse on the form's surface lets the user drag the
''' window.
''' </summary>
Public Class frmInfoBBSReply
    Inherits _lanteFen.FormCss

    Public Tname As String
    Private proc As New _tortaRel.DA_Proc
    Private strop As _lanteFen.StrOp
    Private PI As _lanteFen.PublicInfo
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Public Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, _
  ByVal wMsg As Integer, _
  ByVal wParam As Integer, _
  ByVal lParam As Integer) _
  As Integer

    Private Declare Ansi Sub ReleaseCapture Lib "User32" ()
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = 2


    Private Sub frmInfoBBSReply_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim contents, userName As String
        contents = _lanteFen.StrOp.ReplaceYH(t_contents.Text.Trim)
        ' The masked name is the first three characters, then "***", then the last two, so
        ' "zhangsan" becomes "zha***an".
        userName = Microsoft.VisualBasic.Left(_lanteFen.PublicInfo.UserName, 3) + "***" + Microsoft.VisualBasic.Right(_lanteFen.PublicInfo.UserName, 2)
        contents = _lanteFen.StrOp.UrlFilter(contents)
        ' Emptiness is checked after both filters, so text that filtering reduces to nothing is
        ' also rejected.
        If contents = "" Then
            MsgBox("回复内容不能为空", , "56云提示")
            Exit Sub
        End If


        Dim retV As Integer = 0
        Try
            If Tname = "NewsInfo" Then
                retV = proc.Save56YunNewsReply(ID, contents, _lanteFen.PublicInfo.UserName, _lanteFen.PublicInfo.IpAddress, userName)
            Else
                retV = proc.Save56YunBBSReply(ID, contents, _lanteFen.PublicInfo.UserName, _lanteFen.PublicInfo.IpAddress, userName)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

        ' If the save threw, retV is still 0, so the failure message follows the error text.
        If retV = 1 Then
            MsgBox("发布成功！", , "56云提示")
            Me.DialogResult = DialogResult.Yes
        Else
            MsgBox("发布失败！", , "56云提示")
        End If

    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
    End Sub

    Private Sub frmInfoBBSReply_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        ' Releasing capture and then sending a non-client button-down with HTCAPTION makes Windows
        ' treat the press as a title-bar grab, so the window moves with the mouse.
        SendMessage(CInt(Me.Handle.ToInt64), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

End Class
