' Collects a reply for the record held in ID, saves it through DA_KnowInfo with the PublicInfo
' name fields, then increments that record's replyNum through DA_Info and reports success through
' DialogResult.Yes. Both quit buttons just close the form, and pressing the mouse on the form
' drags it.
Imports _tortaRel
Imports _lanteFen

Partial Public Class frmAddReply
    Inherits _lanteFen.FormCss

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, _
        ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Sub ReleaseCapture Lib "User32" ()
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = 2
    Dim PI As New PublicInfo
    Dim db_know As New DA_KnowInfo

    Private Sub frmAddReply_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        t_content.Focus()
    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Dim db_info As New DA_Info
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' Only an empty string is rejected, so whitespace-only text is still saved.
        If t_content.Text = "" Then
            MsgBox("请输入回复内容！")
            t_content.Focus()
            Exit Sub
        End If
        db_know.Save(ID, t_content.Text, PublicInfo.Name, PublicInfo.UserName)
        ' Runs after the save, so a save that throws leaves the count unchanged; single quotes in
        ' ID are doubled for the SQL filter.
        db_info.Update(" replyNum = replyNum + 1 ", " id = '" & Replace(ID, "'", "''") & "' ")
        Me.DialogResult = DialogResult.Yes
    End Sub
    Private Sub frmAddReply_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ReleaseCapture()
        ' With mouse capture released, this caption hit message makes Windows move the form with
        ' the mouse.
        SendMessage(Me.Handle.ToInt64, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub
End Class
