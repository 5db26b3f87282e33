Imports System.Data
Imports System.Data.SqlClient
Imports DBOP
''' <summary>
''' Data access for yuninfo freight information: table and view queries, paged reads, saving new
''' infos and replies through stored procedures, a web log insert, and keyword searches on
''' SearchEngineDB through DBOP247. searchYun and searchAdvanced leave the total hit count in
''' ReturnRecord, so a caller reads that property on the same instance after the search. Most
''' methods swallow database errors and return an empty table or their initial result; Update
''' rethrows. Each method opens its own connection object and closes and disposes it in Finally.
''' </summary>
Public Class DA_Info
    ''' <summary>
    ''' Total hits of the last search made on this instance. It stays 0 until a search sets it.
    ''' </summary>
    Private _returnRecord As Integer = 0
    ''' <summary>
    ''' Returns only rows that are not deleted and have isstate 0 or 1. selectstr must start with "
    ''' and ".
    ''' </summary>
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As System.Data.DataTable
        Dim dt As New System.Data.DataTable
        Dim db As New DBOPYun
        Dim strSearch As String
        strSearch = " select " & viewstr & " from [braririx].dbo.yuninfo" & _
                    " where isdel=0 and isstate in(0,1) " & selectstr & orderstr
        Try
            dt = db.search(strSearch).Tables(0)
        Catch ex As Exception
        Finally
            Info = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Reads YunInfoView. "1=1" lets selectstr start with " and ", as it does for Info. No isdel or
    ''' isstate filter is added here.
    ''' </summary>
    Public Function ViewInfo(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As System.Data.DataTable
        Dim dt As New System.Data.DataTable
        Dim db As New DBOPYun
        Dim strSearch As String
        strSearch = " select " & viewstr & " from [braririx].dbo.YunInfoView" & _
                    " where 1=1 " & selectstr & orderstr
        Try
            dt = db.search(strSearch).Tables(0)
        Catch ex As Exception
        Finally
            ViewInfo = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Errors are rethrown to the caller, unlike the read methods.
    ''' </summary>
    Public Sub Update(ByVal updatestr As String, ByVal selectstr As String)
        Dim db As New DBOPYun
        Dim strupdt As String
        strupdt = "update [braririx].dbo.yuninfo set " & updatestr & " where " & selectstr
        Try
            db.Update(strupdt)
        Catch ex As Exception
            Throw
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Pages by excluding the ids of all earlier pages. For example, with pagesize 20 and pageindex
    ''' 3, the inner query takes the first 40 ids in orderstr order and the outer query returns the
    ''' next 20. Pageindex 1 makes the inner TOP 0, which gives the first page. Pageindex 0 makes
    ''' TOP negative, so the query fails and an empty table comes back. Unlike Info, there is no
    ''' isstate filter.
    ''' </summary>
    Public Function PageInfo(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String, ByVal pagesize As Integer, ByVal pageindex As Integer) As System.Data.DataTable
        Dim dt As System.Data.DataTable
        Dim db As DBOPYun
        Dim strSearch As String
        strSearch = "select TOP " & pagesize & " " & viewstr & " FROM [braririx].dbo.yuninfo" & _
        " where isdel=0  " & selectstr & " and (id NOT IN (SELECT TOP " & pagesize * (pageindex - 1) & " id FROM [braririx].dbo.yuninfo " & _
        " WHERE isdel=0 " & selectstr & " " & orderstr & ")) " & orderstr
        db = New DBOPYun
        dt = New System.Data.DataTable
        Try
            dt = db.search(strSearch).Tables(0)
        Catch ex As Exception
        Finally
            PageInfo = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' 添加信息
    ''' </summary>
    Public Function SaveInfo(ByVal type As String, ByVal area As String, ByVal contents As String, ByVal name As String, ByVal mob As String, _
                              ByVal MobArea As String, ByVal tel As String, ByVal qq As String, ByVal ViewArea As String, ByVal ipaddress As String, _
                              ByVal iparea As String, ByVal ishide As String, ByVal inptMan As String, ByVal spreadman As String, ByVal mac As String, _
                              ByVal UserNo As String, ByVal keywords As String) As Short
        Dim contenthead As String
        ' Takes the first line of contents (up to the first CR), cuts it to 60 characters, trims
        ' it and removes all spaces. For example, "上海到苏州 钢材20吨 139…" becomes "上海到苏州钢材20吨139…".
        contenthead = Left(contents.Split(Chr(13))(0), 60).Trim.Replace(" ", "")
        Dim db As New DBOPYun
        Dim cmd As SqlCommand
        Dim return_value As String
        ' -1 is returned when the procedure call or the conversion of its result fails.
        Dim iRet As Short = -1
        Dim infotypename As String
        Dim infono As String
        Try
            cmd = New SqlCommand
            cmd.CommandText = "[braririx].dbo.SaveYunInfo1"
            cmd.Parameters.Add("@type", type)
            cmd.Parameters.Add("@area", area)
            cmd.Parameters.Add("@contenthead", contenthead)
            cmd.Parameters.Add("@contents", contents)
            cmd.Parameters.Add("@name", name)
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@mobarea", MobArea)
            cmd.Parameters.Add("@tel", tel)
            cmd.Parameters.Add("@qq", qq)
            cmd.Parameters.Add("@viewarea", ViewArea)
            cmd.Parameters.Add("@IpAddress", ipaddress)
            cmd.Parameters.Add("@IpArea", iparea)
            cmd.Parameters.Add("@ishide", ishide)
            cmd.Parameters.Add("@inptfrom", "1")
            cmd.Parameters.Add("@inptMan", inptMan)
            cmd.Parameters.Add("@spreadMan", spreadman)
            cmd.Parameters.Add("@mac", mac)
            cmd.Parameters.Add("@userNo", UserNo)
            cmd.Parameters.Add("@keywords", keywords)
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            ' The procedure also hands back the new info's number and its type name, each up to 50
            ' characters. Both are used only for the log entry below.
            cmd.Parameters.Add("@infono", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Output
            cmd.Parameters.Add("@typename", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Output
            db.exeProc(cmd)
            return_value = cmd.Parameters.Item("@return").Value.ToString
            infono = cmd.Parameters("@infono").Value
            infotypename = cmd.Parameters("@typename").Value
            ' Only a return of 1 counts as a saved info. That case writes a log entry of type 41
            ' through DA_Proc.Save_WebInfoLog.
            If CDbl(return_value) = 1 Then
                Dim _proc As New DA_Proc
                Call _proc.Save_WebInfoLog("41", inptMan, UserNo, infono, name, infotypename, "", inptMan)
            End If
            iRet = CShort(return_value)
        Catch ex As Exception
            ' The error text is kept only in this local variable, so the caller sees just the -1.
            return_value = Err.Description
        Finally
            db.close()
            db.Dispose()
        End Try
        SaveInfo = iRet
    End Function
    ''' <summary>
    ''' 回复添加信息
    ''' </summary>
    Public Function SaveReYunInfo(ByVal type As String, ByVal area As String, ByVal contents As String, ByVal name As String, ByVal mob As String, _
                              ByVal MobArea As String, ByVal tel As String, ByVal qq As String, ByVal ViewArea As String, ByVal ipaddress As String, _
                              ByVal iparea As String, ByVal ishide As String, ByVal inptMan As String, ByVal spreadman As String, ByVal mac As String, _
                              ByVal UserNo As String, ByVal pid As String, ByVal number As Integer) As String
        Dim contenthead As String
        ' Builds the same heading as SaveInfo: the first line, cut to 60 characters, with all
        ' spaces removed.
        contenthead = Left(contents.Split(Chr(13))(0), 60).Trim.Replace(" ", "")
        Dim db As New DBOPYun
        Dim cmd As SqlCommand
        ' "0" is returned if the procedure call fails, because the exception is swallowed.
        Dim return_value As String = "0"
        Try
            cmd = New SqlCommand
            cmd.CommandText = "[braririx].dbo.SaveReYunInfo"
            cmd.Parameters.Add("@type", type)
            cmd.Parameters.Add("@area", area)
            cmd.Parameters.Add("@contenthead", contenthead)
            cmd.Parameters.Add("@contents", contents)
            cmd.Parameters.Add("@name", name)
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@mobarea", MobArea)
            cmd.Parameters.Add("@tel", tel)
            cmd.Parameters.Add("@qq", qq)
            cmd.Parameters.Add("@viewarea", ViewArea)
            cmd.Parameters.Add("@IpAddress", ipaddress)
            cmd.Parameters.Add("@IpArea", iparea)
            cmd.Parameters.Add("@ishide", ishide)
            cmd.Parameters.Add("@inptfrom", "1")
            cmd.Parameters.Add("@inptMan", inptMan)
            cmd.Parameters.Add("@spreadMan", spreadman)
            cmd.Parameters.Add("@mac", mac)
            cmd.Parameters.Add("@userNo", UserNo)
            cmd.Parameters.Add("@pid", pid)
            ' number is passed to the procedure as @renum, and pid as the parent it replies to.
            cmd.Parameters.Add("@renum", number)
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            db.exeProc(cmd)
            return_value = cmd.Parameters.Item("@return").Value.ToString
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
        SaveReYunInfo = return_value
    End Function
    ''' <summary>
    ''' Writes to WebInfoLog on DBOP56135, not on DBOPYun. The label "手机尾号…用户" wraps webname and
    ''' fills both Company and nick. TypeName goes to content and mob goes to inptname. The function
    ''' returns nothing, and a failure only shows a message box.
    ''' </summary>
    Public Function SaveWebInfoLog(ByVal webname As String, ByVal infono As String, ByVal TypeName As String, ByVal mob As String)
        Dim db As New DBOP56135
        webname = "手机尾号" & webname & "用户"
        Dim strSql As String
        strSql = "insert into WebInfoLog (Type,Company,memberno,orderno,content,nick,pid,inptname) values ('41','" & _
                Replace(webname, "'", "''") + "','','" & Replace(infono, "'", "''") & "','" & Replace(TypeName, "'", "''") & "','" & Replace(webname, "'", "''") & "','','" & Replace(mob, "'", "''") & "') "
        Try
            db.Update(strSql)
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            db.close()
            db.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Set by searchYun and searchAdvanced after a successful call. A failed search leaves the
    ''' previous value in place.
    ''' </summary>
    Public Property ReturnRecord() As Integer
        Get
            Return Me._returnRecord
        End Get
        Set(ByVal value As Integer)
            Me._returnRecord = value
        End Set
    End Property
    ''' <summary>
    ''' Searches YunSearchTab on SearchEngineDB. Empty keywords are not sent as parameters at all. A
    ''' failure returns an empty table and leaves searchtime and ReturnRecord unchanged.
    ''' </summary>
    Public Function searchYun(ByVal P1 As String, ByVal P2 As String, ByVal P3 As String, ByVal SearchIP As String, ByVal SearchId As String, ByVal PageSize As Short, ByVal PageCurrent As Integer, ByVal RecordInput As Integer, ByRef searchtime As String) As System.Data.DataTable
        ' Nothing is turned into "" so the Length checks below cannot throw.
        If SearchIP Is Nothing Then SearchIP = ""
        If SearchId Is Nothing Then SearchId = ""
        If P1 Is Nothing Then P1 = ""
        If P2 Is Nothing Then P2 = ""
        If P3 Is Nothing Then P3 = ""
        Dim db As New DBOP247
        Dim dt As New System.Data.DataTable
        Dim SearchTab As String = "YunSearchTab"
        Try
            Dim cmd As New SqlCommand
            cmd.CommandText = "SearchEngineDB.dbo.searchYun"
            If P1.Length > 0 Then cmd.Parameters.Add("@p1", P1)
            If P2.Length > 0 Then cmd.Parameters.Add("@p2", P2)
            If P3.Length > 0 Then cmd.Parameters.Add("@p3", P3)
            cmd.Parameters.Add("@SearchIp", SearchIP)
            cmd.Parameters.Add("@SearchId", SearchId)
            cmd.Parameters.Add("@SearchTab", SearchTab)
            cmd.Parameters.Add("@pageSize", PageSize)
            cmd.Parameters.Add("@PageCurrent", PageCurrent)
            cmd.Parameters.Add("@recordInput", RecordInput)
            cmd.Parameters.Add("@returnSearchTime", SqlDbType.VarChar, 200).Direction = ParameterDirection.Output
            cmd.Parameters.Add("@returnRecord", SqlDbType.VarChar, 200).Direction = ParameterDirection.Output
            dt = db.exeProc(cmd).Tables(0)
            ' When the procedure gives no total, the number of rows returned is used instead.
            If Not IsDBNull(cmd.Parameters("@returnRecord").Value) Then
                Me.ReturnRecord = CInt(cmd.Parameters("@returnRecord").Value)
            Else
                Me.ReturnRecord = dt.Rows.Count
            End If
            searchtime = cmd.Parameters("@returnSearchTime").Value
        Catch ex As Exception

        Finally
            searchYun = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    Public Function searchAdvanced(ByVal P1 As String, ByVal P2 As String, ByVal P3 As String, ByVal SearchType As String, ByVal SearchIP As String, ByVal SearchId As String, ByVal PageSize As Short, ByVal PageCurrent As Integer, ByVal RecordInput As Integer, ByRef searchtime As String) As System.Data.DataTable
        If SearchIP Is Nothing Then SearchIP = ""
        If SearchId Is Nothing Then SearchId = ""
        If P1 Is Nothing Then P1 = ""
        If P2 Is Nothing Then P2 = ""
        If P3 Is Nothing Then P3 = ""
        Dim SearchTab As String
        ' Picks the search table from SearchType "1" to "6". Any other value leaves SearchTab as
        ' Nothing.
        Select Case SearchType
            Case "2"
                SearchTab = "BusiOppSearchTab"
            Case "1"
                SearchTab = "ExchangeSearchTab"
            Case "3"
                SearchTab = "PriceSearchTab"
            Case "4"
                SearchTab = "CompanySearchTab"
            Case "5"
                SearchTab = "InfoSearchTab"
            Case "6"
                SearchTab = "CommentSearchTab"
        End Select
        Dim db As New DBOP247
        Dim cmd As New SqlCommand
        Dim dt As New System.Data.DataTable
        Try
            cmd.CommandText = "SearchEngineDB.dbo.searchAdvanced"
            If P1.Length > 0 Then cmd.Parameters.Add("@p1", P1)
            If P2.Length > 0 Then cmd.Parameters.Add("@p2", P2)
            If P3.Length > 0 Then cmd.Parameters.Add("@p3", P3)
            cmd.Parameters.Add("@SearchIp", SearchIP)
            cmd.Parameters.Add("@SearchId", SearchId)
            cmd.Parameters.Add("@SearchTab", SearchTab)
            cmd.Parameters.Add("@pageSize", PageSize)
            cmd.Parameters.Add("@PageCurrent", PageCurrent)
            cmd.Parameters.Add("@recordInput", RecordInput)
            cmd.Parameters.Add("@returnRecord", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
            cmd.Parameters.Add("@returnSearchTime", SqlDbType.VarChar, 200).Direction = ParameterDirection.Output
            dt = db.exeProc(cmd).Tables(0)
            ' There is no DBNull fallback here, unlike searchYun. A null total makes CInt throw,
            ' and the catch swallows it. The table already read is still returned, but searchtime
            ' is left unset.
            Me.ReturnRecord = CInt(cmd.Parameters("@returnRecord").Value)
            searchtime = cmd.Parameters("@returnSearchTime").Value
        Catch ex As Exception

        Finally
            searchAdvanced = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' 获取信息
    ''' </summary>
    Public Function YunInfo(ByVal infotype As String, ByVal area As String, ByVal istop As String) As System.Data.DataTable
        Dim dt As New System.Data.DataTable
        Dim db As New DBOPYun
        Try
            ' Calls SearchYunInfo through exePro, passing infotype, area and istop after the
            ' leading 3, followed by empty strings for the remaining arguments.
            Dim ds As System.Data.DataSet = db.exePro("SearchYunInfo", 3, infotype, area, istop, "", "", "", "", "", "", "", "")
            ' If the procedure returns no result set, the empty table stays as the result.
            If ds.Tables.Count > 0 Then
                dt = ds.Tables(0)
            End If
        Catch ex As Exception

        Finally
            YunInfo = dt
            db.close()
            db.Dispose()
        End Try
    End Function
End Class
