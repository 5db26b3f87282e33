' Dialog for entering tracking records against an order number, where the caller sets transno
' before showing it. Load fills in the order number and the current date and time. Save checks the
' fields, filters the text and writes one record through da.SaveTrackInfo. After a save the form
' stays open for further entries. The isSave flag remembers that a save worked, so closing returns
' DialogResult.Yes. Choosing a track type fills the content, contact and phone boxes from the
' shared TrackTypeDT table.
Imports _56BusinessFacade
Imports System.ComponentModel
Partial Public Class frmAddTrack

    Private da As New _tortaRel.DA_TrackInfo
    Private da_Customer As New _tortarel.DA_Customer
    Private bf_trackinfo As New BF_TrackInfo
    Private pi As _lantefen.PublicInfo
    Private strop As _lantefen.StrOp

    ''' <summary>
    ''' Set by the caller before showing the form; b_save_Click replaces it with the trimmed
    ''' order-number text.
    ''' </summary>
    Public transno As String = ""

    ''' <summary>
    ''' Becomes True after the first successful save and is never reset while the form is open.
    ''' </summary>
    Private isSave As Boolean = False

    Private Sub frmAddTrack_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        t_transno.Text = transno
        t_inptdate1.DateTime = Now.Date
        t_inptTime1.Time = Now
        bf_trackinfo.DefaultTrackType(t_type)
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        If Not IsValid() Then Exit Sub
        Dim opMan, inptor, tranContent As String
        Dim tranType As String
        Dim AddressTelNo As String
        Dim inptime As String
        Dim ID As String = ""
        transno = t_transno.Text.Trim
        tranType = t_type.Text
        tranContent = t_content.Text.Trim
        opMan = t_opman.Text.Trim
        AddressTelNo = t_optel.Text
        ' The date and time texts are joined with a space, so IsDate fails if either part does not
        ' parse.
        inptime = t_inptdate1.Text & " " & t_inptTime1.Text
        If Not IsDate(inptime) Then
            MsgBox("操作时间格式不正确", MsgBoxStyle.OkOnly, "56云提示")
            Exit Sub
        End If
        ' A blank operator is replaced by a fixed default label.
        If opMan = "" Then opMan = "系统"
        inptor = _lanteFen.PublicInfo.UserName

        ' Only content and operator go through UrlFilter; the phone text is saved unfiltered.
        tranContent = _lanteFen.strOp.UrlFilter(tranContent)
        opMan = _lanteFen.StrOp.UrlFilter(opMan)
        ' The button is disabled during the save, and Finally re-enables it and restores the
        ' cursor even if SaveTrackInfo throws.
        Me.Cursor = Cursors.WaitCursor
        b_save.Enabled = False
        Try
            If da.SaveTrackInfo(_lanteFen.PublicInfo.CompanyNo, _lanteFen.PublicInfo.CompanyName, ID, transno, tranType, tranContent, opMan, inptime, AddressTelNo, inptor) Then

                ' The success message and member score record only happen from the second
                ' successful save onward.
                If isSave Then
                    MsgBox("发布成功，可以继续发布跟踪信息！", MsgBoxStyle.OkOnly, "56云提示")
                    Dim bf_user As New _56BusinessFacade.BF_User
                    bf_user.SaveMemberScoreRecord(_lanteFen.PublicInfo.UserNo, _lanteFen.PublicInfo.UserName, "5", "录入云跟踪信息", 3)
                Else
                    If MsgBox("是否继续新增跟踪信息？", MsgBoxStyle.YesNo, "56云提示") = MsgBoxResult.No Then
                        ' Answering No sets DialogResult, which ends a modal dialog.
                        Me.DialogResult = DialogResult.Yes
                    End If
                End If
                ' Type, content and time are reset for the next entry, while the order number,
                ' contact and phone are kept.
                t_type.Text = ""
                isSave = True
                t_content.Text = ""
                t_inptTime1.Time = Now
            Else
                MsgBox("发布失败，请重新发布！", MsgBoxStyle.OkOnly, "56云提示")
            End If
        Catch ex As Exception
            MsgBox("发布失败，请重新发布！" & ex.Message, MsgBoxStyle.OkOnly, "56云提示")

        Finally
            b_save.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function IsValid() As Boolean

        If t_transno.Text.Trim = "" Then
            t_transno.Focus()
            MsgBox("订单编号不能为空", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If
        If Not _lanteFen.StrOp.Vaild(t_transno.Text, 7, "订单编号") Then Return False
        If t_content.Text.Trim = "" Then
            t_content.Focus()
            MsgBox("信息内容不能为空", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If

        ' The phone is optional and is checked only when it is not empty.
        If t_optel.Text <> "" Then
            If Not _lanteFen.StrOp.Vaild(t_optel.Text, 4, "联系方式") Then Return False
        End If

        Return True

    End Function

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Any close, including through b_quit, returns Yes once a save has worked.
    ''' </summary>
    Private Sub frmAddTrack_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If isSave Then
            Me.DialogResult = DialogResult.Yes
        End If
    End Sub

    Private Sub t_type_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_type.SelectedIndexChanged
        If t_type.SelectedIndex = -1 Then Exit Sub
        If t_type.Text = "" Then Exit Sub
        If _lantefen.PublicInfo.TrackTypeDT Is Nothing Then Exit Sub
        If _lantefen.PublicInfo.TrackTypeDT.Rows.Count = 0 Then Exit Sub
        ' Single quotes are doubled so a type such as O'Neil becomes 'O''Neil' in the filter
        ' expression.
        Dim drs As DataRow() = _lantefen.PublicInfo.TrackTypeDT.Select("类型名称='" & t_type.Text.Replace("'", "''") & "'")
        If drs.Length > 0 Then
            t_content.Text = drs(0)("信息显示内容")
            t_opman.Text = drs(0)("联系人")
            t_optel.Text = drs(0)("联系电话")
        End If

    End Sub
End Class
