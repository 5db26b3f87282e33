' Lets the signed-in user change their nickname: the form closes when no user name is set, and
' saving validates the text, updates the user's row and the cached name, then returns Yes.
Imports _lanteFen.sqlBuilder
Imports System.Data.SqlClient
Imports _tortaRel
Public Class frmSetNick
    Inherits _lanteFen.FormCss

    Dim pi As _lanteFen.PublicInfo
    Dim strop As _lanteFen.StrOp

    Private Sub frmSetNick_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _lanteFen.PublicInfo.UserName = "" Then
            Me.Close()
        End If
        t_nick.SetTextLength(8)
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim daUser As DA_UserInfo
        Dim nick As String = t_nick.GetText().Trim
        If Len(nick) = 0 Then
            MsgBox("昵称不能为空！", , "提示")
            Exit Sub
        End If
        If Len(nick) > 8 Then
            MsgBox("昵称名字过长，限制8位字符！", , "提示")
            Exit Sub
        End If
        nick = _lanteFen.StrOp.UrlFilter(nick)
        daUser = New DA_UserInfo
        ' Single quotes are doubled before the values go into the SET and WHERE fragments, and
        ' only the current user's row with isdel=0 changes.
        daUser.Update(" name='" & Replace(nick, "'", "''") & "'", " isdel=0 and userno='" & Replace(_lanteFen.PublicInfo.UserNo, "'", "''") & "'")
        _lanteFen.PublicInfo.Name = nick
        MsgBox("修改成功！", , "提示")
        ' Setting DialogResult closes the modal dialog and tells the caller the nickname was
        ' saved.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
End Class
