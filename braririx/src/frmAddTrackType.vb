Imports _lanteFen
Imports _lanteFen.StrOp
Imports _lanteFen.Users
Imports _lanteFen.ConstValue
Imports _lanteFen.PublicInfo
Imports _tortaRel
Imports DBOP247.CLS.assist
''' <summary>
''' Adds a new track type or edits an existing one, depending on whether ID is empty. On load in
''' edit mode, the fields are filled from da.Info_TrackType and the name is locked. On save, the
''' inputs are cleaned and checked, then written with SaveTrackType for a new record or
''' Update_TrackType for an edit. A successful save sets DialogResult to Yes.
''' </summary>
Public Class frmAddTrackType
    Inherits FormCss
    Private pi As PublicInfo
    Private strOperation As StrOp
    Private da As New DA_TrackInfo
#Region "窗体事件"
    Private Sub frmAddTrackType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' An empty ID means add mode, so the fields stay blank.
            If ID <> "" Then
                Dim mydt As DataTable = da.Info_TrackType("*", " and id=" & ID, "")
                If mydt.Rows.Count > 0 Then
                    With mydt.Rows(0)

                        t_typename.Text = .Item("typename")
                        ' The name is locked because the update below writes only displaycon,
                        ' opman and optel.
                        t_typename.ReadOnly = True
                        t_content.Text = .Item("displaycon")

                        t_opman.Text = .Item("opman")
                        t_optel.Text = .Item("optel")

                    End With
                End If
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim typename As String = t_typename.Text.Trim
        Dim content As String = t_content.Text.Trim
        Dim opman As String = t_opman.Text.Trim
        Dim optel As String = t_optel.Text

        ' Trimmed values go through ReplaceYH and then UrlFilter. optel is not trimmed and only
        ' gets ReplaceYH, after it passes validation.
        typename = StrOp.UrlFilter(StrOp.ReplaceYH(typename))
        content = StrOp.UrlFilter(StrOp.ReplaceYH(content))
        opman = StrOp.UrlFilter(StrOp.ReplaceYH(opman))

        If typename = "" Then
            MsgBox("类型名称不能为空！", , "提示")
            Exit Sub
        End If
        ' An empty contact skips validation; if Vaild returns False, the save stops here.
        If optel <> "" Then
            If Not StrOp.Vaild(optel, 4, "联系方式") Then
                Exit Sub
            End If
        End If
        optel = StrOp.ReplaceYH(optel)

        Me.Cursor = Cursors.WaitCursor
        ' Disabling the button during the save prevents double submits, and Finally restores the
        ' button and cursor even if an exception is thrown.
        b_save.Enabled = False
        Try
            If ID = "" Then
                Dim i As Integer = da.SaveTrackType(typename, content, opman, optel, _lanteFen.PublicInfo.CompanyNo, _lanteFen.PublicInfo.UserName)
                ' A result of 1 closes the dialog with Yes and 2 means the name already exists.
                ' Any other value leaves the form open so the user can retry.
                If i = 1 Then
                    MsgBox("保存成功！", , "56云提示")
                    Me.DialogResult = DialogResult.Yes
                ElseIf i = 2 Then
                    MsgBox("同样的类型名称已存在！", , "56云提示")
                Else
                    MsgBox("保存失败！", , "56云提示")
                End If
            Else
                ' The update path reports success without checking a return value.
                da.Update_TrackType("displaycon='" & content & "',opman='" & opman & "',optel='" & optel & "'", " id='" & ID & "'")
                MsgBox("保存成功！", , "56云提示")
                Me.DialogResult = DialogResult.Yes
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "56云提示")
        Finally
            b_save.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub
#End Region

End Class
