''' <summary>
''' Logs outgoing SMS messages and charges their cost to the logged-in user's balance. Add and
''' AddNoticeSupplier both build the text and count its billing segments with GetMsgNum. Each then
''' rereads the balance for PublicInfo.UserNo and refuses when it is below 0.1 per segment.
''' Otherwise it inserts the log row and deducts the cost both in the database and in the shared
''' PublicInfo.Account. Both return a status: 1 done, 2 on any exception, 3 user not found, 4
''' balance too low.
''' </summary>
Public Class BF_SMSLog
    Dim DASL As _tortaRel.DA_SMSLog = New _tortaRel.DA_SMSLog
    ''' <summary>
    ''' Kind picks both the template and the source record whose SMSState is set afterwards. A kind
    ''' other than 1 to 3 ends in status 2, because GetContent returns Nothing and GetMsgNum then
    ''' reads its Length.
    ''' </summary>
    Public Function Add(ByVal InptMan As String, ByRef Kind As String, ByVal CompanyNo As String, ByVal CompanyName As String, ByVal CustomerNo As String, ByVal CustomerPwd As String, Optional ByVal TransNo As String = "", Optional ByVal FromId As String = "", Optional ByVal Mob As String = "", Optional ByVal Context As String = "") As Short
        Try
            Dim ObjCont As String = GetContent(Kind, CompanyName, CustomerNo, CustomerPwd, TransNo, Context)
            Dim ObjNum As Short = GetMsgNum(ObjCont)
            Dim DAUI As _tortaRel.DA_UserInfo = New _tortaRel.DA_UserInfo
            Dim PI As _lanteFen.PublicInfo = New _lanteFen.PublicInfo
            ' The balance is read from the database instead of taken from PublicInfo, so the check
            ' below sees changes made since login.
            Dim DT As DataTable = DAUI.Info("account", "and userno='" & _lanteFen.PublicInfo.UserNo & "'", "")
            If DT.Rows.Count = 0 Then Return 3
            _lanteFen.PublicInfo.Account = DT.Rows(0)(0)
            DT.Dispose()
            ' Each segment costs 0.1. For example, a 75-character text gives 84, which is 2
            ' segments, so the balance must be at least 0.2.
            If _lanteFen.PublicInfo.Account < ObjNum * 0.1 Then Return 4
            DASL.Insert("InptMan,Kind,CompanyNo,CompanyName,CustomerNo,CustomerPwd,TransNo,FromId,Mob,Context,MsgNum" _
            , "'" & SqlText(InptMan) & "','" & SqlText(Kind) & "','" & SqlText(CompanyNo) & "','" & SqlText(CompanyName) & "','" & SqlText(CustomerNo) & "','" & SqlText(CustomerPwd) & "','" & SqlText(TransNo) & "','" & SqlText(FromId) & "','" & SqlText(Mob) & "','" & SqlText(Context) & "','" & ObjNum & "'")
            ' The log row is inserted before this deduction. If the update throws, the row stays
            ' and status 2 is returned.
            DAUI.Update("Account=Account-" & 0.1 * ObjNum, "IsDel=0 and userno='" & _lanteFen.PublicInfo.UserNo & "'")
            _lanteFen.PublicInfo.Account -= 0.1 * ObjNum

            Select Case Kind
                Case 1
                    Dim DTC As _tortaRel.DA_TrackCustomer = New _tortaRel.DA_TrackCustomer
                    DTC.Update("SMSState=1", "IsDel=0 and Id='" & SqlText(FromId) & "'")
                Case 2
                    Dim DTI1 As _tortaRel.DA_TrackInfo = New _tortaRel.DA_TrackInfo
                    DTI1.Update_Order("SMSState=1", "IsDel=0 and Id='" & SqlText(FromId) & "'")
                Case 3
                    Dim DTI2 As _tortaRel.DA_TrackInfo = New _tortaRel.DA_TrackInfo
                    DTI2.Update("SMSState=1", "IsDel=0 and Id='" & SqlText(FromId) & "'")
            End Select
            Return 1
        Catch ex As Exception
            Return 2
        End Try
    End Function
    Public Function AddNoticeSupplier(ByVal InptMan As String, ByVal objMob As String) As Short
        Try
            Dim PI As _lanteFen.PublicInfo = New _lanteFen.PublicInfo
            Dim ObjCont As String = "    手机编号" & PI.UserName & "的用户邀请您加入云跟踪服务。加入后，您的客户可以通过56云平台云跟踪查询订单跟踪信息。您的物流服务从此更安全可控，有效提升服务品质，留住每一个客户！"
            Dim ObjNum As Short = GetMsgNum(ObjCont)
            Dim DAUI As _tortaRel.DA_UserInfo = New _tortaRel.DA_UserInfo
            Dim DT As DataTable = DAUI.Info("account", "and userno='" & _lanteFen.PublicInfo.UserNo & "'", "")
            If DT.Rows.Count = 0 Then Return 3
            _lanteFen.PublicInfo.Account = DT.Rows(0)(0)
            DT.Dispose()
            If _lanteFen.PublicInfo.Account < ObjNum * 0.1 Then Return 4
            ' Writes a kind 4 row with blank company and customer fields, the target mobile,
            ' InptMan in the Context column and the segment count.
            DASL.Insert("InptMan,Kind,CompanyNo,CompanyName,CustomerNo,CustomerPwd,TransNo,FromId,Mob,Context,MsgNum" _
            , "'" & SqlText(InptMan) & "','4','','','','','','','" & SqlText(objMob) & "','" & SqlText(InptMan) & "','" & ObjNum & "'")
            DAUI.Update("Account=Account-" & 0.1 * ObjNum, "IsDel=0 and userno='" & _lanteFen.PublicInfo.UserNo & "'")
            _lanteFen.PublicInfo.Account -= 0.1 * ObjNum
            Return 1
        Catch ex As Exception
            Return 2
        End Try
    End Function
    ''' <summary>
    ''' Kinds 1 and 2 add the dedicated account and password only when CustomerNo is non-empty. Kind
    ''' 2 also quotes TransNo, and kind 3 reports Context as the latest status.
    ''' </summary>
    Public Function GetContent(ByRef Kind As String, ByVal CompanyName As String, ByVal CustomerNo As String, ByVal CustomerPwd As String, Optional ByVal TransNo As String = "", Optional ByVal Context As String = "") As String
        Select Case Kind
            Case 1 '首次发送（用户）
                Return "您的物流供应商【" & CompanyName & "】正在使用56云跟踪，您可通过订单编号" & IIf(CustomerNo = "", "", "、云跟踪专用账号【" & CustomerNo & "】密码【" & CustomerPwd & "】") & "或您的手机号在56云跟踪平台查询订单跟踪信息。"
            Case 2 '首次发送（订单）
                Return "您的物流供应商【" & CompanyName & "】正在使用56云跟踪，您可通过订单编号【" & TransNo & "】" & IIf(CustomerNo = "", "", "、云跟踪专用账号【" & CustomerNo & "】密码【" & CustomerPwd & "】") & "或您的手机号在56云跟踪平台查询订单跟踪信息。"
            Case 3 '后续发送
                Return "编号为【" & TransNo & "】的订单最新跟踪状态为：【" & Context & "】，更多详细信息请使用56云跟踪查询。"
        End Select
    End Function
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside the quoted SQL literals built above, and
    ''' turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Adds 9 to the length and rounds up to whole 70-character segments. For example, 61
    ''' characters give 70, which is 1 segment, while 62 give 71, which is 2.
    ''' </summary>
    Public Function GetMsgNum(ByVal Content As String) As Integer
        If (Content.Length + 9) Mod 70 = 0 Then
            Return (Content.Length + 9) \ 70
        Else
            Return (Content.Length + 9) \ 70 + 1
        End If
    End Function
End Class
