Imports _lanteFen
''' <summary>
''' Shows one cloud info (云货源, 云车源, ...) by ID: opened from the main grid, from its promoted
''' rows (isTop = 1) and from the related-info links of frmAnswer, frmViewUser and frmViewMyInfo.
''' It reads the row through DA_Proc.Get_YunInfo as frmAnswer does, collects it with
''' Update_YunInfoCollect and lists its replies in frmInfoReply.
''' </summary>
Public Class frmViewInfo
    Public isTop As Integer = 0
    Dim proc As New _tortaRel.DA_Proc
    Dim bf_user As New _56BusinessFacade.BF_User
    Dim yuninfono As String = ""

    Private Sub frmViewInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = proc.Get_YunInfo(ID)
        If dt.Rows.Count = 0 Then
            MsgBox("该云信息已不存在！", , "56云提示")
            Me.Close()
            Return
        End If
        Dim dr As DataRow = dt.Rows(0)
        yuninfono = Convert.ToString(dr("infono"))
        ' The info's station, else the stations it is shown in, as frmViewMyInfo reads them.
        Dim station As String = Convert.ToString(dr("Station"))
        If station = "" Then station = String.Join(",", proc.Get_InfoStationRel(yuninfono).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("station"))))
        L_InfoTitle.Text = IIf(isTop = 1, "【推广】", "") & Convert.ToString(dr("typename")) _
            & "  " & station & "站"
        Me.Text = L_InfoTitle.Text
        l_inpttime.Text = "发布时间：" & Convert.ToString(dr("inpttime"))
        t_content.Text = Convert.ToString(dr("contents"))
        Dim linkman As String = Convert.ToString(dr("name")).Trim
        l_name.Text = "联系人：" & IIf(linkman = "", "56云用户", linkman)
        ' ishide 1 keeps the mobile number secret (手机保密 when publishing).
        If Convert.ToString(dr("ishide")) = "1" Then
            l_mob.Text = "手机：保密"
        Else
            l_mob.Text = "手机：" & Convert.ToString(dr("mob")) & " " & Convert.ToString(dr("MobArea"))
        End If
        l_tel.Text = "电话：" & Convert.ToString(dr("tel"))
        l_qq.Text = "QQ：" & Convert.ToString(dr("qq"))
        l_area.Text = "有效地区：" & station
        l_isdot.Text = "浏览次数：" & (Val(Convert.ToString(dr("isdot"))) + Val(Convert.ToString(dr("jsdot"))))
        l_colnum.Text = "收藏次数：" & Val(Convert.ToString(dr("collectnum")))
    End Sub

    ''' <summary>
    ''' A guest is asked to log in first; the result codes are those of frmAnswer's collect.
    ''' </summary>
    Private Sub b_collect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_collect.Click
        If PublicInfo.UserName = "" Then
            MsgBox("登录后才可收藏此云信息！", , "56云提示")
            Dim frm As New frmLogin2()
            If frm.ShowDialog() <> DialogResult.Yes Then Return
        End If
        Dim nickname As String = bf_user.GetMemberName(PublicInfo.Name, PublicInfo.UserName)
        Dim r As Integer = proc.Update_YunInfoCollect(ID, PublicInfo.UserNo, nickname, PublicInfo.UserName, yuninfono)
        If r = -1 Then
            MsgBox("收藏此云信息失败！请重新尝试", , "56云提示")
        ElseIf r = 1 Then
            MsgBox("你已收藏此云信息！您可在我收藏的云信息中查看", , "56云提示")
        Else
            PublicInfo.myCollect += 1
            MsgBox("收藏成功！您可在我收藏的云信息中查看", , "56云提示")
        End If
    End Sub

    Private Sub b_reply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reply.Click
        Dim frm As New frmInfoReply
        frm.ID = ID
        frm.ShowDialog()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub
End Class
