Imports _tortaRel
Imports _lanteFen

Public Class BF_TrackInfo
    Private da As New DA_TrackInfo
    Private pi As PublicInfo
#Region " 判断数据是否有效方法 IsValidInfo "
    ''' <summary>
    ''' Counts orders by type. Type 0 matches the order number alone, type 1 the user phone and type
    ''' 2 the customer number; the last two append selstr2 unchanged as an extra filter. Any other
    ''' type, a zero count or any exception gives False.
    ''' </summary>
    Public Function IsValidInfo(ByVal type As Integer, ByVal keystr As String, ByVal selstr2 As String) As Boolean
        IsValidInfo = False
        Dim sqlstr As String = ""
        Select Case type
            Case 0
                sqlstr = sqlstr & " and transno='" & Replace(keystr, "'", "''") & "'"
            Case 1
                sqlstr = sqlstr & " and usertel='" & Replace(keystr, "'", "''") & "'" & selstr2
            Case 2
                sqlstr = sqlstr & " and customerno='" & Replace(keystr, "'", "''") & "'" & selstr2
            Case Else
                Exit Function
        End Select
        Try
            Dim DT As DataTable = da.Info_Order("count(1)", sqlstr, "")
            ' A count query returns one row, so Rows(0) exists whenever the query succeeds.
            If DT.Rows(0).Item(0) > 0 Then
                IsValidInfo = True : Exit Function
            Else
                IsValidInfo = False
            End If
        Catch ex As Exception
            IsValidInfo = False
        End Try
    End Function
#End Region

#Region " 默认跟踪类型 DefaultTrackType "
    ''' <summary>
    ''' Rebuilds the items from the cached track type table after a blank first entry, so index 0 is
    ''' selected even when the table is missing or empty.
    ''' </summary>
    Public Function DefaultTrackType(ByVal obj As DevExpress.XtraEditors.ComboBoxEdit)
        obj.Properties.Items.Clear()
        obj.Properties.Items.Add("")
        If Not (PublicInfo.TrackTypeDT Is Nothing OrElse PublicInfo.TrackTypeDT.Rows.Count = 0) Then
            Dim i As Integer
            Dim row As DataRow
            For i = 0 To PublicInfo.TrackTypeDT.Rows.Count - 1
                row = PublicInfo.TrackTypeDT.Rows(i)
                obj.Properties.Items.Add(row("类型名称"))
            Next
        End If
        obj.SelectedIndex = 0
    End Function
#End Region

#Region " 系统任务类型 SystemTrackType "
    Public Function SystemTrackType(ByVal obj As DevExpress.XtraEditors.ComboBoxEdit)
        obj.Properties.Items.Clear()
        ' A fixed list of order status names after a blank entry at index 0.
        obj.Properties.Items.AddRange(New Object() {"", _
                                                    "订单审核", "审核通过", "已发货", "在途中", "已到达", "已签收", _
                                                    "未签收", "已退货", "订单完成"})
        obj.SelectedIndex = 0
    End Function
#End Region

#Region " 客户类型 InitCustomer "
    Public Function InitCustomer(ByVal obj As DevExpress.XtraEditors.ComboBoxEdit)
        obj.Properties.Items.Clear()
        obj.Properties.Items.Add("")
        ' When the customer cache is Nothing, the function exits before SelectedIndex is set,
        ' leaving only the blank item.
        If PublicInfo.CustomerDT Is Nothing Then Exit Function
        Dim i As Integer
        Dim row As DataRow
        For i = 0 To PublicInfo.CustomerDT.Rows.Count - 1
            row = PublicInfo.CustomerDT.Rows(i)
            ' Items read number/name; for example, number 12 and name A give "12/A".
            obj.Properties.Items.Add(row("客户编号") & "/" & row("客户名称"))
        Next
        obj.SelectedIndex = 0
    End Function
#End Region

#Region " 系统公告 UpdateTitle "
    Public Function UpdateTitle(ByVal type As Short) As String
        ' Visitors get text naming the lookup mode (0 order number, 1 phone, 2 dedicated ID, any
        ' other type adds nothing) and saying that export needs login.
        If PublicInfo.UserName = "" Then
            UpdateTitle = "系统提示：尊敬的用户，您目前是游客身份，"
            Select Case type
                Case 0
                    UpdateTitle = UpdateTitle & "使用的是订单编号查询，"
                Case 1
                    UpdateTitle = UpdateTitle & "使用的是手机号码查询，"
                Case 2
                    UpdateTitle = UpdateTitle & "使用的是56135专用ID查询，"
            End Select
            UpdateTitle = UpdateTitle & "暂未登录所以无法导出订单跟踪记录。"
        Else
            ' Masking keeps the first two and last three characters, so "abcdefgh" shows as
            ' "ab***fgh".
            UpdateTitle = "系统提示：尊敬的 " & Left(PublicInfo.UserName, 2) & "*" & "*" & "*" & Right(PublicInfo.UserName, 3) & " 用户，" & _
            "欢迎使用56云跟踪客户查询，您现在可以根据需要导出订单跟踪记录。"
        End If
    End Function
#End Region
End Class
