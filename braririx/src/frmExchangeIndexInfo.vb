' Lets a logged-in member spend 350 points to pin an advertisement of a chosen type, and for some
' types a chosen station, at the top of the listings. On load the form fills the station list and
' reads the table of existing pinned entries into indexDT. Each type or station change runs
' DisplayStoreNum, which counts the matching rows and shows the free slots in l_storenum. Saving
' asks for confirmation, then runs IsValid, which also reads that slot label. It then calls
' ExchangeTopAdv, reports its result code, rereads the table and recounts.
Imports _56BusinessFacade
Public Class frmExchangeIndexInfo
    Inherits _lanteFen.FormCss
    ''' <summary>
    ''' Rows of the existing pinned entries. It is reloaded after every exchange attempt so that
    ''' DisplayStoreNum counts against current data.
    ''' </summary>
    Private indexDT As DataTable
    Private PI As New _lanteFen.PublicInfo
    Private strop As New _lanteFen.StrOp
    Private proc As New _tortaRel.DA_Proc

    Private Sub frmExchangeIndexInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty user number means nobody is logged in, so the form is disposed before any data
        ' is loaded.
        If _lanteFen.PublicInfo.UserNo = "" Then
            Me.Dispose()
            Exit Sub
        End If

        Dim inf As GetArea = New GetArea
        inf.InitProvince(c_station)

        ' Only loads the table; the slot label is first filled when the type or station selection
        ' changes.
        indexDT = proc.Get_YunAdvInfoDt_All
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' The confirmation comes before validation, so a user who confirms can still be stopped by
        ' IsValid.
        If MsgBox("是否确定要花费350积分来兑换该商品？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
            Exit Sub
        End If

        If Not IsValid() Then Return

        Dim BFIO As BF_YunInfo = New BF_YunInfo

        ' The type code is the list position plus one, so the first item gives "1" and the third
        ' gives "3".
        Dim top_type As String = (t_type.SelectedIndex + 1).ToString()
        Dim top_typename As String = BFIO.GetYunType(top_type)

        Dim top_station As String = c_station.Text
        ' Only types 1 and 2 show the station picker, so every other type is saved with a fixed
        ' station value.
        If top_type <> 1 And top_type <> 2 Then
            top_station = "上海"
        End If

        Dim c_in_area As String = _lanteFen.PublicInfo.YunArea
        Dim top_content_Head As String = t_contenthead.Text.Trim()
        Dim top_content As String = t_content.Text

        top_content_Head = strop.UrlFilter(top_content_Head)
        top_content = strop.UrlFilter(top_content)

        Dim top_person As String = t_name.Text
        Dim top_mobphone As String = t_mob.Text
        Dim top_telphone As String = t_tel.Text
        Dim top_qq As String = t_qq.Text

        Dim storenum As Integer = 0
        ' Starts at 0, so if ExchangeTopAdv throws, the empty Catch leaves it at 0 and the failure
        ' message is shown.
        Dim returnvalue As Int16 = 0
        Dim scoreProc As _tortaRel.DA_ExchangeMemberScore = New _tortaRel.DA_ExchangeMemberScore
        Me.Cursor = Cursors.WaitCursor
        Try
            returnvalue = scoreProc.ExchangeTopAdv(top_type, top_typename, top_station, c_in_area, top_content_Head, top_content, top_person, top_mobphone, top_telphone, top_qq, _
                                              _lanteFen.PublicInfo.UserNo, _lanteFen.PublicInfo.UserName, storenum)
        Catch ex As Exception

        Finally
            ' Restores the cursor whether the call returns or throws.
            Me.Cursor = Cursors.Default
        End Try

        Select Case returnvalue
            Case 0
                MsgBox("积分兑换失败！", 0, "提示")
            Case 1
                ' The local score drops by the 350 points from the confirmation only on result 1;
                ' it is not read back from the server.
                _lanteFen.PublicInfo.MemberScore = _lanteFen.PublicInfo.MemberScore - 350
                MsgBox("积分兑换成功！", 0, "提示")
            Case 2
                MsgBox("兑换失败，您兑换的频道置顶信息已满！", 0, "提示")
            Case 3
                MsgBox("您的可用会员积分不够！", 0, "提示")
        End Select

        Try

            ' The table is reread after every result code, so the slot count changes when a slot
            ' was taken.
            indexDT = proc.Get_YunAdvInfoDt_All()
            DisplayStoreNum()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub

    Private Function IsValid() As Boolean
        '保存前的数据验证

        If t_type.SelectedIndex = 0 Or t_type.SelectedIndex = 1 Then
            If c_station.Text.Trim.Length = 0 Then
                MsgBox("置顶站点不能为空！", 0, "56云提示")
                Return False
            End If
        End If

        ' Depends on DisplayStoreNum having run. The label is also "0" when type 1 or 2 has no
        ' station chosen, or when the table has no columns.
        If l_storenum.Text = "0" Then
            MsgBox("暂无库存，无法置顶！", 0, "56云提示")
            Return False
        End If


        If t_mob.Text.Trim = "" Then
            t_mob.Focus()
            MsgBox("手机号码不能为空", 0, "56云提示")
            Return False
        End If
        ' This always holds after the empty check above, so the mobile number is always checked
        ' with Vaild rule 1.
        If t_mob.Text.Length > 0 Then
            If Not _lanteFen.StrOp.Vaild(t_mob.Text, 1, "手机号码") Then
                Return False
            End If
        End If


        If t_tel.Text.Length > 0 Then
            t_tel.Focus()
            If Not _lanteFen.StrOp.Vaild(t_tel.Text, 4, "联系方式") Then
                Return False
            End If
        End If

        If t_qq.Text.Trim.Length > 0 Then
            t_qq.Focus()
            If Not _lanteFen.StrOp.Vaild(t_qq.Text, 5, "QQ号码") Then
                Return False
            End If
        End If

        If t_contenthead.Text.Trim = "" Then
            t_contenthead.Focus()
            MsgBox("信息标题不能为空", 0, "56云提示")
            Return False
        End If

        ' Len counts characters, so the title may have at most 30 and the content at most 300.
        If Len(t_contenthead.Text) > 30 Then
            t_contenthead.Focus()
            MsgBox("信息标题内容过长！", 0, "56云提示")
            Return False
        End If

        If t_content.Text.Trim = "" Then
            t_content.Focus()
            MsgBox("信息内容不能为空", 0, "56云提示")
            Return False
        End If

        If Len(t_content.Text) > 300 Then
            t_content.Focus()
            MsgBox("置顶信息内容过长！", 0, "56云提示")
            Return False
        End If

        ' These are case-insensitive substring tests anywhere in the content, so a word such as
        ' "company" also matches the "com" test.
        If t_content.Text.ToLower.IndexOf("www") > -1 _
        Or t_content.Text.ToLower.IndexOf("<a") > -1 _
        Or t_content.Text.ToLower.IndexOf("http") > -1 _
        Or t_content.Text.ToLower.IndexOf("com") > -1 Then
            t_content.Focus()
            MsgBox("信息内容不能包含链接！", 0, "56云提示")
            Return False
        End If

        Return True
    End Function

    Private Sub t_type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_type.SelectedIndexChanged
        ' SelectedIndex 0 and 1 are types 1 and 2, the only types that use a station.
        If t_type.SelectedIndex = 0 Or t_type.SelectedIndex = 1 Then
            l_station.Visible = True
            c_station.Visible = True
        Else
            l_station.Visible = False
            c_station.Visible = False
        End If
        DisplayStoreNum()
    End Sub

    Public Function DisplayStoreNum()
        ' The label is set to 0 first, so every early exit below leaves it showing no stock.
        l_storenum.Text = 0

        ' With no table (a failed read gives one without columns), the count stays 0, which IsValid
        ' then reads as no stock. A table with no rows leaves all 4 slots free.
        If indexDT Is Nothing Then Exit Function
        If indexDT.Columns.Count = 0 Then Exit Function

        Dim indexes() As DataRow
        Dim intstype As Integer = t_type.SelectedIndex + 1
        If intstype = 1 Or intstype = 2 Then
            '	心云只要选择了站点了才可以显示云库存
            If c_station.Text = "" Then Exit Function
            ' The filter string is built by concatenation, and the station is matched as a
            ' substring through LIKE '%...%'.
            indexes = indexDT.Select("infotypeno='" + intstype.ToString + "' and station like '%" + c_station.Text + "%'")
        Else
            indexes = indexDT.Select("infotypeno='" + intstype.ToString + "' and station like '%" + c_station.Text + "%'")
        End If

        ' Each type and station has four slots. One matching row gives 3, and five rows would go
        ' below zero, so the count is held at 0.
        If (4 - indexes.Length) < 0 Then
            l_storenum.Text = 0
        Else
            l_storenum.Text = 4 - indexes.Length
        End If
    End Function

    ''' <summary>
    ''' Free slots depend on the station too, so changing it recounts them.
    ''' </summary>
    Private Sub c_station_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_station.SelectedIndexChanged
        '	积分兑换置顶，改变精灵时，同时需要判断库存数
        DisplayStoreNum()
    End Sub

    Private Sub lnk_help_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnk_help.MouseLeave
        ' Hides the help panel that MouseEnter showed.
        ctlShowInfo.Hide()
    End Sub
    Private Sub lnk_help_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnk_help.MouseEnter
        With ctlShowInfo
            .Size = New Size(400, 75)
            .t_showtext.TextAlign = ContentAlignment.MiddleLeft
            .t_showtext.Text = "    将您发布的业务范围、联系方式等信息置顶在56云客户端各个频道的最顶端，第一时间与客户接触，吸引所有56云用户的注意力，增加曝光机会，抢占商机。"
            .t_showtext.ForeColor = Color.FromArgb(133, 113, 13)
            .BringToFront()
            ' Places the panel 135 pixels left of the link and 5 pixels below its bottom edge.
            .Location = New Point(lnk_help.Location.X - 135, lnk_help.Location.Y + lnk_help.Height + 5)
            .Show()
        End With
    End Sub

End Class 
