' Posts a reply to an item. On load, the replier box is filled with a masked user name. The reply
' button checks both boxes, runs them through the StrOp filters, and submits them with the full
' user name through DA_KnowInfo. Success returns Yes as the dialog result.
Imports _lanteFen
Imports _tortaRel
Public Class frmReplyInfo
    Inherits FormCss
    Dim da As New DA_KnowInfo
    Dim strop As New StrOp
    Dim PI As New PublicInfo
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Const WM_NCLBUTTONDOWN As Integer = &HA1
    Const HTCAPTION As Integer = 2
    Private Declare Sub ReleaseCapture Lib "User32" ()
    Private Sub frmReplyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not PublicInfo.UserName = "" Then
            ' Keeps the first three and last two characters around asterisks, so "abcdefg" becomes
            ' "abc***fg" and a short name such as "abcd" becomes "abc***cd".
            t_name.Text = Strings.Left(PublicInfo.UserName, 3) & "***" & Strings.Right(PublicInfo.UserName, 2)
        End If
        
    End Sub

    Private Sub b_reply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reply.Click
        If ID = "" Then
            Exit Sub
        End If
        Dim replyer As String
        Dim reply As String
        replyer = t_name.Text.Trim
        reply = t_reply.Text.Trim
        If replyer = "" Then
            MsgBox("回复人不能为空", , "56云提示")
            Exit Sub
        End If
        If reply = "" Then
            MsgBox("回复内容不能为空", , "56云提示")
            Exit Sub
        End If
        replyer = strop.UrlFilter(strop.ReplaceYH(replyer))
        reply = strop.UrlFilter(strop.ReplaceYH(reply))
        ' The masked text goes in as the replier, while the unmasked user name is passed
        ' separately.
        If da.ReplyInfo(ID, reply, replyer, PublicInfo.UserName) Then
            MsgBox("回复成功！", , "56云提示")
            Me.DialogResult = DialogResult.Yes
        Else
            MsgBox("回复失败！", , "56云提示")
        End If
    End Sub

   
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub frmReplyInfo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        ' ReleaseCapture frees the mouse, and the message then tells Windows the button went down
        ' on the caption, so dragging the form body moves the window.
        SendMessage(CInt(Me.Handle.ToInt64()), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub
End Class
