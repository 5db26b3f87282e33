' Data access to the users of the program: [braririx].dbo.UserInfo (one row a user, login = mob),
' yunmember (the member directory; memberfrom 1 = a 56135 member), EnterLog and registration.
Imports System.Data.SqlClient
Public Class DA_UserInfo
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim db As New DBOPYun
        Dim dt As New DataTable
        Try
            dt = db.search(" select " & viewstr & " from [braririx].dbo.UserInfo where isdel=0 " & selectstr & orderstr).Tables(0)
        Catch ex As Exception
        Finally
            Info = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    Public Sub Update(ByVal updatestr As String, ByVal selectstr As String)
        Run("update [braririx].dbo.UserInfo set " & updatestr & " where " & selectstr)
    End Sub
    Public Sub UpdateYunMember(ByVal updatestr As String, ByVal selectstr As String)
        Run("update [braririx].dbo.yunmember set " & updatestr & " where " & selectstr)
    End Sub
    Private Sub Run(ByVal sql As String)
        Dim db As New DBOPYun
        Try
            db.Update(sql)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub

    ' The user row of mob (Tables(0)); with pwd also the password must match (letter case aside).
    ' Without pwd the row tells whether the account exists.
    Public Function Login(ByVal mob As String, Optional ByVal pwd As String = Nothing) As DataSet
        Dim sql As String = "select * from [braririx].dbo.UserInfo where isdel=0 and mob=@mob"
        If pwd IsNot Nothing Then sql &= " and lower(pwd)=lower(@pwd)"
        Return If(TextRun(sql, "@mob", mob, "@pwd", pwd), New DataSet)
    End Function
    ' The member of the 56135 platform with this mobile (yunmember, memberfrom 1): memberno, username,
    ' mob, name, tel, qq; with pwd, only when it is his password (in any case), as in Login.
    Public Function Login56135(ByVal mob As String, Optional ByVal pwd As String = Nothing) As DataTable
        Dim sql As String = "select memberno,username,mob,LinkMan name,tel,qq from [braririx].dbo.yunmember where isdel=0 and memberfrom=1 and mob=@mob"
        If pwd IsNot Nothing Then sql &= " and lower(pwd)=lower(@pwd)"
        Dim ds As DataSet = TextRun(sql, "@mob", mob, "@pwd", pwd)
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return New DataTable
        Return ds.Tables(0)
    End Function
    ' Registers a 56135 member as a user of the program (procedure SaveUserInfo) with his password, name,
    ' phone, QQ and member number; True when the user was made.
    Public Function YunLogin56135(ByVal memberno As String, ByVal username As String, ByVal mob As String, ByVal pwd As String, ByVal name As String, ByVal tel As String, ByVal qq As String, ByVal ipaddress As String, ByVal mac As String) As Boolean
        Dim userno As String = ""
        If Not SaveUserInfo(userno, mob, pwd, "", ipaddress, "", mac) Then Return False
        TextRun("update [braririx].dbo.UserInfo set name=@name,tel=@tel,qq=@qq,memberno=@memberno where isdel=0 and userno=@userno", "@name", name, "@tel", tel, "@qq", qq, "@memberno", memberno, "@userno", userno)
        Return True
    End Function
    ' How many infos the user has collected and how many he has published.
    Public Sub ReadMyInfo(ByVal userno As String, ByRef myCollect As Integer, ByRef myAdd As Integer)
        Dim ds As DataSet = TextRun("select (select count(1) from [braririx].dbo.Collect where isdel=0 and userno=@userno) collectnum," & _
            "(select count(1) from [braririx].dbo.yuninfo where isdel=0 and UserNo=@userno) addnum", "@userno", userno)
        If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub
        myCollect = ds.Tables(0).Rows(0)("collectnum")
        myAdd = ds.Tables(0).Rows(0)("addnum")
    End Sub
    ' Records a login.
    Public Sub EnterLog(ByVal userno As String, ByVal mob As String, ByVal spreadman As String, ByVal ip As String, ByVal curversion As String, ByVal version As String, ByVal mac As String, ByVal machinename As String)
        TextRun("insert into [braririx].dbo.EnterLog (userno,mob,spreadman,ip,curversion,version,mac,machinename) values (@userno,@mob,@spreadman,@ip,@curversion,@version,@mac,@machinename)", _
            "@userno", userno, "@mob", mob, "@spreadman", spreadman, "@ip", ip, "@curversion", curversion, "@version", version, "@mac", mac, "@machinename", machinename)
    End Sub
    ' Registers the mobile mob (procedure SaveUserInfo); userno receives the new user's number. True when
    ' the user was made (the procedure returns 1).
    Public Function SaveUserInfo(ByRef userno As String, ByVal mob As String, ByVal pwd As String, ByVal membertype As String, ByVal ipaddress As String, ByVal spreadman As String, ByVal mac As String) As Boolean
        Dim cmd As SqlCommand = NewProc("SaveUserInfo", "@mob", mob, "@pwd", pwd, "@membertype", membertype, "@ipaddress", ipaddress, "@spreadman", spreadman, "@mac", mac)
        cmd.Parameters.Add("@userno", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
        If ProcReturn(cmd) <> 1 Then Return False
        userno = cmd.Parameters("@userno").Value.ToString
        Return True
    End Function
    ' Gives the 56135 member with the user's mobile (yunmember, memberfrom 1) the new password.
    Public Sub Update56135Pwd(ByVal userno As String, ByVal pwd As String)
        TextRun("update [braririx].dbo.yunmember set pwd=@pwd where isdel=0 and memberfrom=1 and mob in (select mob from [braririx].dbo.UserInfo where isdel=0 and userno=@userno)", "@pwd", pwd, "@userno", userno)
    End Sub
End Class

' The procedure calls (through DBOPYun.exeProc) and parameterised SQL of the DA classes of users and
' tracking, and of the pages that query with values of their own (PageBarCmt, YunManage).
Public Module DAProcCall
    ' A call of the procedure [braririx].dbo.<name> with the named parameters given as name, value, name,
    ' value, ...; a value Nothing goes as "".
    Friend Function NewProc(ByVal name As String, ByVal ParamArray nameValues() As Object) As SqlCommand
        Return AddParams(New SqlCommand("[braririx].dbo." & name), nameValues)
    End Function
    Private Function AddParams(ByVal cmd As SqlCommand, ByVal nameValues() As Object) As SqlCommand
        For i As Integer = 0 To nameValues.Length - 2 Step 2
            cmd.Parameters.AddWithValue(nameValues(i), If(nameValues(i + 1), ""))
        Next
        Return cmd
    End Function
    ' Runs the SQL text sql with the named parameters given as name, value, ... on DBOPYun; Nothing when
    ' it fails.
    Public Function TextRun(ByVal sql As String, ByVal ParamArray nameValues() As Object) As DataSet
        Dim cmd As SqlCommand = AddParams(New SqlCommand(sql), nameValues)
        Dim db As New DBOPYun
        Dim ds As New DataSet
        Try
            cmd.Connection = db.getConn()
            Using da As New SqlDataAdapter(cmd)
                da.Fill(ds)
            End Using
        Catch ex As Exception
            ds = Nothing
        Finally
            db.close()
            db.Dispose()
        End Try
        Return ds
    End Function
    ' Runs the procedure of cmd; Nothing when it fails.
    Friend Function ProcRun(ByVal cmd As SqlCommand) As DataSet
        Dim db As New DBOPYun
        Dim ds As DataSet = Nothing
        Try
            ds = db.exeProc(cmd)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
        Return ds
    End Function
    ' Runs the procedure of cmd and gives its return status; -1 when it fails.
    Friend Function ProcReturn(ByVal cmd As SqlCommand) As Integer
        cmd.Parameters.Add("@return", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        If ProcRun(cmd) Is Nothing OrElse Not IsNumeric(cmd.Parameters("@return").Value) Then Return -1
        Return CInt(cmd.Parameters("@return").Value)
    End Function
End Module
