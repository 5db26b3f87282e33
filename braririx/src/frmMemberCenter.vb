Imports _lanteFen
''' <summary>
''' 会员中心 (b_collection, 管理>进入会员中心): the member's card (UC_UserInfo), level, points and
''' counts, and the links to the member's own forms: published info, account, orders, cart,
''' nickname, points exchange, password and followed stations.
''' </summary>
Public Class frmMemberCenter
    ''' <summary>
    ''' Used only to turn PublicInfo.MemberLevel into the level name shown in l_level.
    ''' </summary>
    Dim bf_user As New _56BusinessFacade.BF_User

    Private Sub frmMemberCenter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty PublicInfo.UserName closes the form at once, and Return stops Load from filling
        ' the label for a form that is closing.
        If PublicInfo.UserName = "" Then
            Me.Close()
            Return
        End If
        ShowMemberInfo()
    End Sub

    Private Sub ShowMemberInfo()
        ' Reads the shared PublicInfo values as they are now and fetches nothing; with a score of
        ' 120 and experience of 30, the second line reads "积分：120    经验值：30".
        l_level.Text = "会员等级：" & bf_user.GetMemberLevelName(PublicInfo.MemberLevel) & vbCrLf _
            & "积分：" & PublicInfo.MemberScore & "    经验值：" & PublicInfo.MemberExp & vbCrLf _
            & "已发布 " & PublicInfo.myAdd & " 条云信息，已收藏 " & PublicInfo.myCollect & " 条"
    End Sub

    Private Sub lnk_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_myinfo.LinkClicked, lnk_account.LinkClicked, lnk_order.LinkClicked, lnk_car.LinkClicked, lnk_nick.LinkClicked, lnk_exchange.LinkClicked, lnk_pwd.LinkClicked, lnk_station.LinkClicked
        Dim frm As Form
        ' Select Case True runs the first Case whose sender test holds.
        Select Case True
            Case sender Is lnk_myinfo : frm = New frmViewMyInfo
            Case sender Is lnk_account : frm = New frmAccount
            Case sender Is lnk_order : frm = New frmMyOrder
            Case sender Is lnk_car : frm = New frmCarList
            Case sender Is lnk_nick : frm = New frmSetNick
            Case sender Is lnk_exchange : frm = New frmExchangeIndexInfo
            Case sender Is lnk_pwd : frm = New frmSetPwd
            ' Any sender other than the seven named links, here lnk_station, opens
            ' frmSelectStation.
            Case Else : frm = New frmSelectStation
        End Select
        frm.ShowDialog()
        ' ShowDialog blocks until the child form closes, so the label is rebuilt afterwards and
        ' shows any change made to PublicInfo.
        ShowMemberInfo()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub
End Class
