Imports _tortaRel
Imports _lanteFen

Public Class BF_MemberInfo
    Dim db_mem As New DA_MemberInfo
    Dim db_ysLog As New DA_YunStoreLog
    Dim db_ysPro As New DA_YunStorePro

    ''' <summary>
    ''' Grants a trial of one permission group to the user whose code is mob. An existing user has
    ''' the group's flags set and the company's trial columns updated. Otherwise a trial company is
    ''' created if the session has none, followed by a user row and a member row. powerName and
    ''' tryTimeName are used unquoted as column names.
    ''' </summary>
    Public Function tryUse(ByVal mob As String, ByVal name As String, _
                                    ByVal powerName As String, ByVal tryTimeName As String, _
                                    ByVal prono As String, ByVal proname As String) As Boolean
        Try
            Dim bf_info As New BF_Information
            Dim tryDayDT As DataTable = bf_info.getTryDay()
            ' Without the row from getTryDay no trial end date can be computed, so nothing is
            ' changed.
            If tryDayDT.Rows.Count = 0 Then Return False

            ' Example: with 7 in column 0 and a database date of the 1st, tryDate is the 8th; a
            ' non-numeric column 0 throws into the Catch.
            Dim tryDate As Date = DateAdd(DateInterval.Day, tryDayDT.Rows(0)(0), tryDayDT.Rows(0)(1))

            Dim dt As DataTable = db_mem.InfoUser("id,companyNo", " and code = '" & Replace(mob, "'", "''") & "'", "")
            Dim temp() As String

            '更新用户权限
            Dim sql As String = ""
            ' Each case lists the bracketed permission columns of one group; an unmatched
            ' powerName leaves sql empty.
            Select Case powerName.ToLower
                Case "orderpower"
                    sql = "[Order_Search],[Order_Add],[Order_Edit],[Order_Statistics],[Order_Print],[Order_Export],[Order_Sign],[Order_Scrape],[Order_Del],[BackOrder_Search],[BackOrder_Acc],[BackOrder_CS],[BackOrder_Export]"
                Case "stockpower"
                    sql = "[Inventory_Search],[Inventory_Cargo_Add], [Inventory_InCheck], [Inventory_In], [Inventory_Out], [Inventory_viewAdm], [Inventory_Export], [Warning_Search], [Warning_Del]"
                Case "motopower"
                    sql = "[Take_Search], [Take_Trips_Add], [Take_Start], [Take_Finish], [Take_Cancel], [Take_Print], [Take_Attemper], [Send_Search], [Send_Trips_Add], [Send_Start], [Send_Finish], [Send_Cancel], [Send_Print], [Send_Attemper], [Cargo_Search], [Cargo_Add], [Cargo_Mod], [Cargo_Attemper]"
                Case "customerpower"
                    sql = "[CS_Search], [CS_Add], [CS_Edit], [CS_Deal], [CS_export], [CS_Del], [Track_Search], [Track_Add], [Track_Mod], [Track_Del]"
                Case "accountpower"
                    sql = "[Accounts_Search], [Accounts_Add], [Accounts_Edit], [Accounts_Create], [Accounts_Check], [Accounts_Auditing], [Accounts_Sign], [Accounts_Over], [Accounts_Delete], [Accounts_Split], [Accounts_Invoice], [Accounts_Credence], [Accounts_Export], [Income_Statistics], [Cost_Statistics], [Profit_Statistics], [TransferfeeStatistic_Search], [TransferfeeStatistic_Pay], [TransferfeeStatistic_Export], [TransferfeeStatistic_Del], [Base_Power_Edit], [TransferfeeStatistic_Add], [TransferfeeStatistic_Mod], [DriverBill_Search], [DriverBill_Add], [DriverBill_Mod], [DriverBill_Pay], [DriverBill_Export], [DriverBill_Del]"
            End Select

            temp = sql.Split(",")
            If dt.Rows.Count > 0 Then
                Dim updatestr As String = "isdel = 0 "
                Dim i As Integer
                For i = 0 To temp.Length - 1
                    ' For orderpower the SET text becomes "isdel = 0  ,[Order_Search]=1
                    ' ,[Order_Add]=1 ...", which reactivates the user and turns on every listed
                    ' flag.
                    updatestr = updatestr & " ," & temp(i) & "=1 "
                Next
                db_mem.updateUser(updatestr, " and code = '" & Replace(mob, "'", "''") & "'")
                ' On the member row of the first matched user's company, 2 marks the group as a
                ' trial, and tryDate goes into the tryTimeName column.
                db_mem.update(powerName & "=2," & tryTimeName & "='" & tryDate & "'", " and memberNo='" & dt.Rows(0)("companyNo") & "'")
            Else
                Dim cno As String = PublicInfo.CompanyNo
                Dim cname As String = PublicInfo.CompanyName
                ' With no company in the session, a trial company named after mob is created and
                ' cached in PublicInfo, so later calls in this session reuse it.
                If cno = "" Then
                    Dim da_proc As New DA_Proc
                    cname = "试用用户" & mob
                    cno = da_proc.SaveCompanyInfo(PublicInfo.UserName, cname)
                    PublicInfo.CompanyNo = cno
                    PublicInfo.CompanyName = cname
                End If
                Dim userfieldstr As String = "[isadmin],code,cname,companyno,company,inptman"
                Dim uservaluestr As String = "1,'" & Replace(mob, "'", "''") & "','" & Replace(name, "'", "''") & "','" & Replace(cno, "'", "''") & "','" & Replace(cname, "'", "''") & "','" & Replace(mob, "'", "''") & "'"
                Dim i As Integer
                For i = 0 To temp.Length - 1
                    ' Column names and values grow in step, so the nth column pairs with the nth
                    ' value; the new user is an admin with each listed permission set to 1.
                    userfieldstr = userfieldstr & "," & temp(i)
                    uservaluestr = uservaluestr & ",1"
                Next
                db_mem.insertUser(userfieldstr, uservaluestr)
                '更新归属公司试用账号数量
                db_mem.insert("memberno,membername,inptman," & powerName & "," & tryTimeName & " ", "'" & Replace(cno, "'", "''") & "','" & Replace(cname, "'", "''") & "','" & Replace(mob, "'", "''") & "',2,'" & tryDate & "'")
            End If
            ' This runs after both branches: the product's trial counter goes up by one, and a
            ' type 3 success log stores the session user name in Mob.
            db_ysPro.update(" tryNum = tryNum + 1 ", " isdel = 0 and proNo = '" & Replace(prono, "'", "''") & "' ")
            db_ysLog.Insert(" typeNo,ProNo,proName,Mob,Remark,inptMan ", " '3','" & Replace(prono, "'", "''") & "','" & Replace(proname, "'", "''") & "','" & Replace(PublicInfo.UserName, "'", "''") & "','成功','" & Replace(PublicInfo.Name, "'", "''") & "'")
            Return True
        Catch ex As Exception
            ' Single quotes in the error text become a full-width quote so the message stays
            ' inside its SQL literal.
            db_ysLog.Insert(" typeNo,ProNo,proName,Mob,Remark,inptMan ", " '3','" & Replace(prono, "'", "''") & "','" & Replace(proname, "'", "''") & "','" & Replace(PublicInfo.UserName, "'", "''") & "','失败," & Err.Description.Replace("'", "‘") & "','" & Replace(PublicInfo.Name, "'", "''") & "'")
            Return False
        End Try
    End Function
End Class
