' Each method here wraps one SQL Server stored procedure and returns a DataTable, a DataSet, a
' status number or nothing. Every method creates its own DBOPYun or DBOP56135 helper, makes one
' call through exePro, exeProUpdate, exeProc or Update, and closes and disposes that helper in
' Finally. No connection state is shared between methods, so they can be called in any order.
' Reads pass a procedure name, a count and that many values. Writes that need a result build a
' SqlCommand with Output or ReturnValue parameters and read them back after the call. Exceptions
' are caught and dropped, so callers get a preset default instead of an error.
Imports DBOPYun.DBOPYun
Imports System.Data
Imports System.Data.SqlClient
Imports DBOPBase.DBOPBase
Imports DBOP56135.DBOP56135
''' <summary>
''' Has no fields. Each function is self-contained and owns its helper only for the length of one
''' call.
''' </summary>
Public Class DA_Proc
    Function Get_YunInfo(ByVal id As String) As DataTable
        ' A new helper is made per call, and the Finally block below releases it whether or not
        ' the query succeeds.
        Dim DBOPYun As New DBOPYun()
        ' Starts as an empty table, so a failed call, or a result with no tables at all, still
        ' returns a table and not Nothing.
        Dim dt As New DataTable()
        Try
            ' The 1 is the number of values that follow. Only the first result set is kept.
            dt = DBOPYun.exePro("[braririx].dbo.Get_YunInfoDt", 1, id).Tables(0)
        Catch ex As Exception

        Finally
            ' Assigning the function name inside Finally sets the return value on both the success
            ' path and the exception path.
            Get_YunInfo = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_YunInfoID(ByVal infono As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_YunInfoID", 1, infono).Tables(0)
        Catch ex As Exception

        Finally
            Get_YunInfoID = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Chooses one of two procedures by advType. With 0 it builds an SQL filter fragment and passes
    ''' it with infotype to the _Sta procedure. With 1 it passes infotype and keyword unchanged to
    ''' the _Key procedure. Any other number leaves the empty table. Non-numeric advType or infotype
    ''' makes CType throw, which also returns the empty table.
    ''' </summary>
    Function Get_YunAdvInfo(ByVal advType As String, ByVal infotype As String, ByVal keyword As String, ByVal station As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            Dim sql As String
            Dim staArr() As String
            Dim station1 As String
            Dim m As Integer

            ' Every piece appended begins with "and", so the fragment only forms valid SQL when it
            ' follows an existing condition.
            sql = ""
            If CType(advType, Double) = 0 Then
                ' The value -1 selects both types, and the filter becomes "type in (1,2)".
                If CType(infotype, Double) = -1 Then
                    sql = sql & " and type in (1,2) "
                Else
                    ' The number is rendered again with the invariant culture, so infotype "2" or
                    ' "2.0" both give " and type = 2 " and the raw text never enters the SQL.
                    sql = sql & " and type = " & CType(infotype, Double).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "
                End If

                ' Only the keyword 全部 takes the station-list path. Any other keyword is matched as
                ' one exact station name.
                If keyword = "全部" Then

                    ' With a specific infotype and the keyword 全部, no station filter is added at
                    ' all.
                    If CType(infotype, Double) = -1 Then
                        ' An empty station list falls back to 上海.
                        If station = "" Then
                            station = "上海"
                        End If
                        ' Splits on commas without trimming, so "A, B" gives the items "A" and "
                        ' B".
                        staArr = station.Split(",")
                        station1 = ""
                        ' Each item is quoted with its single quotes doubled, and commas go only
                        ' between items. Input A,B'C becomes 'A','B''C'. The default station gives
                        ' just '上海'.
                        For m = 0 To staArr.Length - 1
                            If station1 = "" Then
                                station1 = station1 & "'" & Replace(staArr(m), "'", "''") & "'"
                            Else
                                station1 = station1 & ",'" & Replace(staArr(m), "'", "''") & "'"
                            End If
                        Next
                        ' Worked case: advType 0, infotype -1, keyword 全部 and an empty station
                        ' give " and type in (1,2)  and station in ( '上海' ) ".
                        sql = sql & " and station in ( " & station1 & " ) "
                    End If
                Else
                    ' A keyword other than 全部 is used as one station with its quotes doubled,
                    ' whatever the infotype.
                    sql = sql & " and station = '" & Replace(keyword, "'", "''") & "'"
                End If
                ' infotype is sent as the original text, while the fragment already holds its
                ' numeric form.
                dt = DBOPYun.exePro("[braririx].dbo.Get_YunAdvInfo_Sta", 2, infotype, sql).Tables(0)
            End If
            ' This is a separate If, not ElseIf. Because 0 and 1 cannot both match, at most one
            ' procedure runs.
            If CType(advType, Double) = 1 Then
                ' The keyword path sends no SQL fragment, only the two raw values.
                dt = DBOPYun.exePro("[braririx].dbo.Get_YunAdvInfo_Key", 2, infotype, keyword).Tables(0)
            End If


        Catch ex As Exception

        Finally
            Get_YunAdvInfo = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_InfoStationRel(ByVal infono As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_InfoStationRelDt", 1, infono).Tables(0)
        Catch ex As Exception

        Finally
            Get_InfoStationRel = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_YunRecInfo(ByVal id As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_YunRecoverInfo", 1, id).Tables(0)
        Catch ex As Exception

        Finally
            Get_YunRecInfo = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Procedures on DBOP56135 are called by bare name. Procedures on DBOPYun are called by fully
    ''' qualified [braririx].dbo names.
    ''' </summary>
    Function Get_YunInformation(ByVal id As String) As DataSet
        ' Returns the whole DataSet, not only its first table, so callers see every result set. On
        ' failure the DataSet is empty.
        Dim DBOP56135 As New DBOP56135()
        Dim ds As New DataSet()
        Try
            ds = DBOP56135.exePro("Get_YunInforMation", 1, id)
        Catch ex As Exception

        Finally
            Get_YunInformation = ds
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Get_YunInfoBBS(ByVal id As String) As DataSet
        Dim DBOP56135 As New DBOP56135()
        Dim ds As New DataSet()
        Try
            ds = DBOP56135.exePro("Get_YunInfoBBS", 1, id)
        Catch ex As Exception

        Finally
            Get_YunInfoBBS = ds
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Get_VersionInfo(ByVal type As String) As DataTable
        Dim DBOP56135 As New DBOP56135()
        Dim dt As New DataTable()
        Try
            dt = DBOP56135.exePro("Get_VersionInfo", 1, type).Tables(0)
        Catch ex As Exception

        Finally
            Get_VersionInfo = dt
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Get_YunVersion(ByVal str As String) As DataSet
        Dim DBOP56135 As New DBOP56135()
        Dim ds As New DataSet()
        Try
            ds = DBOP56135.exePro("Get_YunVersion", 1, str)
        Catch ex As Exception

        Finally
            Get_YunVersion = ds
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Get_AreaInfo() As DataTable
        Dim DBOP56135 As New DBOP56135
        Dim dt As New DataTable
        Try
            ' A count of 0 passes no values to the procedure.
            dt = DBOP56135.exePro("Get_Area", 0).Tables(0)
        Catch ex As Exception

        Finally
            Get_AreaInfo = dt
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Update_YunInfoCollect(ByVal id As String, ByVal userno As String, ByVal username As String, ByVal inptman As String, ByVal infono As String) As Integer
        Dim DBOPYun As New DBOPYun()
        Try
            Update_YunInfoCollect = -1
            ' No connection is attached here. The command holds only the procedure text and its
            ' parameters.
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.Save_YunInfoCollect_new"
            ' Parameters.Add(name, value) infers each SQL type from the value, so all five are
            ' sent as strings.
            cmd.Parameters.Add("@id", id)
            cmd.Parameters.Add("@userNo", userno)
            cmd.Parameters.Add("@username", username)
            cmd.Parameters.Add("@inptman", inptman)
            cmd.Parameters.Add("@infono", infono)
            ' Declared as an Int Output parameter. Add returns the new parameter, which lets
            ' Direction be set on the same line.
            cmd.Parameters.Add("@isExist", SqlDbType.Int).Direction = ParameterDirection.Output
            DBOPYun.exeProc(cmd)
            ' Read only after exeProc has run. A DBNull value fails the Integer conversion, and
            ' the catch keeps -1.
            Update_YunInfoCollect = cmd.Parameters("@isExist").Value
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Save_AttentUser(ByVal userno As String, ByVal username As String, ByVal nick As String, ByVal attentuserno As String) As Integer
        Dim DBOPYun As New DBOPYun()
        Try
            Save_AttentUser = -1
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.Save_AttentUser"
            cmd.Parameters.Add("@userno", userno)
            cmd.Parameters.Add("@username", username)
            cmd.Parameters.Add("@nick", nick)
            cmd.Parameters.Add("@attenuserno", attentuserno)
            cmd.Parameters.Add("@iscs", "1")
            cmd.Parameters.Add("@isExist", SqlDbType.Int).Direction = ParameterDirection.Output
            DBOPYun.exeProc(cmd)
            Save_AttentUser = cmd.Parameters("@isExist").Value
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The result comes from the procedure's RETURN value, not an output parameter. It is preset to
    ''' 0 for failures.
    ''' </summary>
    Function Get_checkRegister(ByVal mob As String, ByVal code As String) As Integer
        Dim DBOPYun As New DBOPYun()
        Try
            Get_checkRegister = 0
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.Get_CheckRegister_new"
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@code", code)
            ' The empty string only creates the parameter. With ReturnValue direction, the
            ' procedure's integer return value replaces it.
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            DBOPYun.exeProc(cmd)
            ' The value goes through ToString and is then converted back to Integer implicitly, so
            ' a return of 3 becomes 3.
            Get_checkRegister = cmd.Parameters("@return").Value.ToString
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same RETURN-value pattern and 0 preset as Get_checkRegister, against Get_CheckCode.
    ''' </summary>
    Function Get_CheckCode(ByVal mob As String, ByVal code As String) As Integer
        Dim DBOPYun As New DBOPYun()
        Try
            Get_CheckCode = 0
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.Get_CheckCode"
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@code", code)
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            DBOPYun.exeProc(cmd)
            Get_CheckCode = cmd.Parameters("@return").Value.ToString
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same RETURN-value pattern and 0 preset as Get_checkRegister, against Get_FindPwd.
    ''' </summary>
    Function Get_FindPwd(ByVal mob As String, ByVal code As String) As Integer
        Dim DBOPYun As New DBOPYun()
        Try
            Get_FindPwd = 0
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.Get_FindPwd"
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@code", code)
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            DBOPYun.exeProc(cmd)
            Get_FindPwd = cmd.Parameters("@return").Value.ToString
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_Userinfo(ByVal mob As String) As Integer
        Dim DBOPYun As New DBOPYun()

        Try
            ' Preset to 1, not 0 or -1, so a failed call returns the same value as an @isExist of
            ' 1.
            Get_Userinfo = 1
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.Get_UserInfo"
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@isExist", SqlDbType.Int).Direction = ParameterDirection.Output
            DBOPYun.exeProc(cmd)
            Get_Userinfo = cmd.Parameters("@isExist").Value
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_YunUserInfo(ByVal userno As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_YunUserInfo", 1, userno).Tables(0)
        Catch ex As Exception

        Finally
            Get_YunUserInfo = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_CompanyCustomer(ByVal companyno As String, ByVal userid As String) As Integer
        Dim DBOPYun As New DBOPYun()

        Try
            ' Also preset to 1, so failure cannot be told apart from an @isExist of 1.
            Get_CompanyCustomer = 1
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.Get_CompanyCustomer"
            cmd.Parameters.Add("@companyno", companyno)
            cmd.Parameters.Add("@userid", userid)
            cmd.Parameters.Add("@isExist", SqlDbType.Int).Direction = ParameterDirection.Output
            DBOPYun.exeProc(cmd)
            Get_CompanyCustomer = cmd.Parameters("@isExist").Value
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_YunWebLog() As DataTable
        Dim DBOP56135 As New DBOP56135
        Dim dt As New DataTable
        Try
            dt = DBOP56135.exePro("Get_YunWebLogDt_new", 0).Tables(0)
        Catch ex As Exception

        Finally
            Get_YunWebLog = dt
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Get_YunTrackWebLog() As DataTable
        Dim DBOP56135 As New DBOP56135
        Dim dt As New DataTable
        Try
            dt = DBOP56135.exePro("Get_YunTrackWebLogDt", 0).Tables(0)
        Catch ex As Exception

        Finally
            Get_YunTrackWebLog = dt
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function


    Function GetUseDay(ByVal mob As String, ByVal type As String) As Integer
        Dim DBOPYun As New DBOPYun
        Try
            ' Returns the @tryday output, or -1 if the call throws or the output cannot convert to
            ' Integer.
            GetUseDay = -1
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.GetUseDay"
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@type", type)
            cmd.Parameters.Add("@tryday", SqlDbType.Int).Direction = ParameterDirection.Output
            DBOPYun.exeProc(cmd)
            GetUseDay = cmd.Parameters("@tryday").Value
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function


    Function Get_brariRixNewsReply(ByVal id As String) As DataTable
        Dim DBOP56135 As New DBOP56135()
        Dim dt As New DataTable()
        Try
            dt = DBOP56135.exePro("Get_brariRixNewsReply", 1, id).Tables(0)
        Catch ex As Exception

        Finally
            Get_brariRixNewsReply = dt
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Get_brariRixBBSReply(ByVal id As String) As DataTable
        Dim DBOP56135 As New DBOP56135()
        Dim dt As New DataTable()
        Try
            dt = DBOP56135.exePro("Get_brariRixBBSReply", 1, id).Tables(0)
        Catch ex As Exception

        Finally
            Get_brariRixBBSReply = dt
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Save56YunNewsReply(ByVal id As String, ByVal content As String, ByVal username As String, ByVal ipaddress As String, ByVal nickname As String) As Integer
        Dim DBOP56135 As New DBOP56135()
        Try
            Save56YunNewsReply = 0
            Dim cmd As New SqlCommand()
            cmd.CommandText = "Save56YunNewsReply"
            cmd.Parameters.Add("@InfoID", id)
            cmd.Parameters.Add("@CommContent", content)
            cmd.Parameters.Add("@AddMan", username)
            cmd.Parameters.Add("@ipaddress", ipaddress)
            cmd.Parameters.Add("@nickname", nickname)
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            DBOP56135.exeProc(cmd)
            Save56YunNewsReply = cmd.Parameters("@return").Value.ToString
        Catch ex As Exception

        Finally
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function
    Function Save56YunBBSReply(ByVal id As String, ByVal content As String, ByVal username As String, ByVal ipaddress As String, ByVal nickname As String) As Integer
        Dim DBOP56135 As New DBOP56135()
        Try
            Save56YunBBSReply = 0
            Dim cmd As New SqlCommand()
            cmd.CommandText = "Save56YunBBSReply"
            cmd.Parameters.Add("@InfoID", id)
            cmd.Parameters.Add("@MsgContent", content)
            cmd.Parameters.Add("@username", username)
            cmd.Parameters.Add("@ipaddress", ipaddress)
            cmd.Parameters.Add("@nick", nickname)
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            DBOP56135.exeProc(cmd)
            Save56YunBBSReply = cmd.Parameters("@return").Value.ToString
        Catch ex As Exception

        Finally
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Get_TrackCustomerDt(ByVal userno As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_TrackCustomerDt", 1, userno).Tables(0)
        Catch ex As Exception

        Finally
            Get_TrackCustomerDt = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function GetUserYunInfo(ByVal userno As String) As DataSet
        Dim DBOPYun As New DBOPYun()
        Dim ds As New DataSet()
        Try
            ds = DBOPYun.exePro("[braririx].dbo.GetUserYunInfo", 1, userno)
        Catch ex As Exception

        Finally
            GetUserYunInfo = ds
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The count 2 matches the two values, id and mob, passed in that order.
    ''' </summary>
    Function Get56135UserYunInfo(ByVal id As String, ByVal mob As String) As DataSet
        Dim DBOPYun As New DBOPYun()
        Dim ds As New DataSet()
        Try
            ds = DBOPYun.exePro("[braririx].dbo.Get56135UserYunInfo", 2, id, mob)
        Catch ex As Exception

        Finally
            Get56135UserYunInfo = ds
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_AttentUserDt(ByVal userno As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_AttentUserDt", 1, userno).Tables(0)
        Catch ex As Exception

        Finally
            Get_AttentUserDt = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Calls Get_AttentUser_all, a different procedure from the one Get_AttentUserDt uses, with the
    ''' same single userno value.
    ''' </summary>
    Function Get_AttentUserInfo(ByVal userno As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_AttentUser_all", 1, userno).Tables(0)
        Catch ex As Exception

        Finally
            Get_AttentUserInfo = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function


    Function Get_CollectUserDt(ByVal yuninfono As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_CollectUserDt", 1, yuninfono).Tables(0)
        Catch ex As Exception

        Finally
            Get_CollectUserDt = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_MebereTaskProgress(ByVal userno As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_MebereTaskProgress", 1, userno).Tables(0)
        Catch ex As Exception

        Finally
            Get_MebereTaskProgress = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_YunAdvInfoDt_All() As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_YunAdvInfoDt_All", 0).Tables(0)
        Catch ex As Exception

        Finally
            Get_YunAdvInfoDt_All = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function
    Function Get_YunKeyWordsDt() As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_KeyWordsDt", 0).Tables(0)
        Catch ex As Exception

        Finally
            Get_YunKeyWordsDt = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_brariRixRelInfo(ByVal typeno As String, ByVal station As String, ByVal keyword As String, ByVal userno As String) As DataSet
        Dim DBOPYun As New DBOPYun()
        Dim ds As New DataSet()
        Try
            ' Four values are passed without names, in the order typeno, station, keyword, userno,
            ' and the whole DataSet is returned.
            ds = DBOPYun.exePro("[braririx].dbo.GetRelYunInfo", 4, typeno, station, keyword, userno)
        Catch ex As Exception

        Finally
            Get_brariRixRelInfo = ds
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_MyYunInfo(ByVal userno As String) As DataSet
        Dim DBOPYun As New DBOPYun()
        Dim ds As New DataSet()
        Try
            ds = DBOPYun.exePro("[braririx].dbo.GetMyYunInfo", 1, userno)
        Catch ex As Exception

        Finally
            Get_MyYunInfo = ds
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The result is held in res and returned after Finally, so it stays False unless the success
    ''' check below is reached.
    ''' </summary>
    Function SaveTrackCustomer(ByVal userno As String, ByVal mob As String, ByVal customerno As String, ByVal userpwd As String) As Boolean
        Dim res As Boolean = False
        Dim DBOPYun As New DBOPYun()
        Try

            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.SaveTrackCustomer"
            cmd.Parameters.Add("@userno", userno)
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@customerno", customerno)
            cmd.Parameters.Add("@userpwd", userpwd)
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            DBOPYun.exeProc(cmd)
            ' True only when the RETURN value parses as the number 1. Any other value, or a failed
            ' parse, leaves False.
            Dim val As String = cmd.Parameters("@return").Value.ToString
            If CType(val, Double) = 1 Then
                res = True
            End If
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
        Return res
    End Function

    Function SaveCompanyInfo(ByVal mob As String, ByVal companyname As String) As String
        Dim DBOPYun As New DBOPYun()
        Try
            ' Preset to an empty string, which is what the caller gets if the call throws.
            SaveCompanyInfo = ""
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.SaveCompanyInfo"
            cmd.Parameters.Add("@companyname", companyname)
            cmd.Parameters.Add("@mob", mob)
            ' The Size of 50 bounds how much text the output parameter can return.
            cmd.Parameters.Add("@companyno", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
            DBOPYun.exeProc(cmd)
            SaveCompanyInfo = cmd.Parameters("@companyno").Value
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Declared As String but assigned True, which VB turns into the text "True". Callers get
    ''' "True" when the RETURN value is 1 and an empty string otherwise.
    ''' </summary>
    Function SaveDefaultTrackType(ByVal mob As String, ByVal companyno As String) As String
        Dim DBOPYun As New DBOPYun()
        Try
            SaveDefaultTrackType = ""
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.SaveDefaultTrackType"
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@companyno", companyno)
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            DBOPYun.exeProc(cmd)
            Dim val As String = cmd.Parameters("@return").Value.ToString
            If CType(val, Double) = 1 Then
                SaveDefaultTrackType = True
            End If
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Has no return type and never assigns one, so it returns Nothing. It runs an exec statement
    ''' built as text through Update.
    ''' </summary>
    Function SaveTrackSearchLog(ByVal searchtype As String, ByVal keyword As String, ByVal username As String, ByVal mac As String)
        Dim DBOPYun As New DBOPYun()
        Try
            Dim sql As String

            ' Each argument is wrapped in quotes with its single quotes doubled, so a keyword it's
            ' becomes 'it''s'. Values are positional, in the order searchtype, keyword, username,
            ' mac.
            sql = " exec [braririx].dbo.SaveTrackSearchLog '" & Replace(searchtype, "'", "''") & "','" & Replace(keyword, "'", "''") & "','" & Replace(username, "'", "''") & "','" & Replace(mac, "'", "''") & "'"
            DBOPYun.Update(sql)
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function SaveYunSearchLog(ByVal searchtype As String, ByVal keyword1 As String, ByVal keyword2 As String, ByVal keyword3 As String, ByVal userno As String, ByVal username As String, ByVal mac As String, ByVal ipaddress As String, ByVal record As String, ByVal searchtime As String)
        Dim DBOPYun As New DBOPYun()
        Try
            Dim sql As String

            ' Eleven positional arguments. The ninth is the fixed literal '1', placed between
            ' ipaddress and record.
            sql = " exec [braririx].dbo.SaveYunSearchLog '" & Replace(searchtype, "'", "''") & "','" & Replace(keyword1, "'", "''") & "','" & Replace(keyword2, "'", "''") & "','" & Replace(keyword3, "'", "''") & "','" & Replace(userno, "'", "''") & "','" & Replace(username, "'", "''") & "','" & Replace(mac, "'", "''") & "','" & Replace(ipaddress, "'", "''") & "','1','" & Replace(record, "'", "''") & "','" & Replace(searchtime, "'", "''") & "'"
            DBOPYun.Update(sql)
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function
    Function SaveExceptionLog(ByVal extype As String, ByVal exmessage As String, ByVal remark As String, ByVal username As String, ByVal mob As String)
        Dim DBOPYun As New DBOPYun()
        Try
            Dim sql As String

            ' The exception message also goes through Replace, so a message that contains quotes
            ' still stays one literal.
            sql = " exec [braririx].dbo.SaveExceptionLog '" & Replace(extype, "'", "''") & "','" & Replace(exmessage, "'", "''") & "','" & Replace(remark, "'", "''") & "','" & Replace(username, "'", "''") & "','" & Replace(mob, "'", "''") & "'"
            DBOPYun.Update(sql)
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Save_YunRegException(ByVal mob As String, ByVal code As String)
        Dim DBOP56135 As New DBOP56135()
        Try
            Dim sql As String

            ' Runs on DBOP56135, so the procedure is named without the [braririx].dbo prefix.
            sql = " exec Save_YunRegException '" & Replace(mob, "'", "''") & "','" & Replace(code, "'", "''") & "'"
            DBOP56135.Update(sql)
        Catch ex As Exception

        Finally
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function Get_TrackSMSSpread(ByVal sendtype As String) As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            dt = DBOPYun.exePro("[braririx].dbo.Get_TrackSMSSpread", 1, sendtype).Tables(0)
        Catch ex As Exception

        Finally
            Get_TrackSMSSpread = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Replaces the incoming nick with a masked display name and then logs all eight values. The
    ''' caller's nick value is never used.
    ''' </summary>
    Function Save_WebInfoLog(ByVal type As String, ByVal company As String, ByVal memberno As String, _
                             ByVal orderno As String, ByVal nick As String, ByVal content As String, ByVal pid As String, ByVal inptMan As String)
        Dim DBOP56135 As New DBOP56135
        Try
            Select Case type
                ' Matches only when type is exactly the text 44,45,47. A single value such as 44
                ' goes to Case Else.
                Case "44,45,47"
                    ' A non-empty company name without the 试用用户 marker becomes the display name.
                    If company <> "" And company.IndexOf("试用用户") = -1 Then
                        ' Removes 有限公司 first and then 公司, so ABC有限公司 becomes ABC. In the other
                        ' order it would leave ABC有限.
                        nick = company.Replace("有限公司", "").Replace("公司", "")
                        ' Names longer than 7 characters keep the first 7 plus "**", so ABCDEFGHIJ
                        ' gives ABCDEFG**.
                        If Len(nick) > 7 Then
                            nick = Left(nick, 7) & "**"
                        End If
                    Else
                        ' An 11-character inptMan keeps its last 4 characters, so 12345678901
                        ' gives 手机尾号8901用户. An empty inptMan here takes the Else branch and gives
                        ' ***用户.
                        If Len(inptMan) = 11 Then
                            nick = "手机尾号" & Right(inptMan, 4) & "用户"
                        Else
                            ' Keeps 2 characters at each end, so abcdefg gives ab***fg用户. A
                            ' one-character value a gives a***a用户, because Left and Right return
                            ' the whole string when it is shorter than asked.
                            nick = Left(inptMan, 2) & "***" & Right(inptMan, 2) & "用户"
                        End If
                    End If
                Case Else
                    ' Outside the 44,45,47 case the company is ignored, and an empty inptMan gives
                    ' 游客.
                    If inptMan = "" Then
                        nick = "游客"
                    ElseIf Len(inptMan) = 11 Then
                        nick = "手机尾号" & Right(inptMan, 4) & "用户"
                    Else
                        nick = Left(inptMan, 2) & "***" & Right(inptMan, 2) & "用户"
                    End If
            End Select
            ' The count 8 matches the eight values. nick holds the masked name, while inptMan is
            ' still sent as given.
            DBOP56135.exeProUpdate("Save_WebInfoLog", 8, type, company, memberno, orderno, nick, content, pid, inptMan)
        Catch ex As Exception

        Finally
            DBOP56135.close()
            DBOP56135.Dispose()
        End Try
    End Function

    Function SaveMemberScoreRecord(ByVal userno As String, ByVal username As String, ByVal optype As String, ByVal opname As String, ByVal opscore As Integer, _
                                    ByRef mscore As Integer, ByRef mexp As Integer, ByRef mlevel As Integer, ByRef flag As Integer) As Boolean
        Dim DBOPYun As New DBOPYun()
        Try
            SaveMemberScoreRecord = False
            Dim cmd As New SqlCommand()
            cmd.CommandText = "[braririx].dbo.Save_MemberScoreRecord"
            cmd.Parameters.Add("@userno", userno)
            cmd.Parameters.Add("@username", username)
            cmd.Parameters.Add("@optype", optype)
            cmd.Parameters.Add("@opname", opname)
            ' opscore is an Integer, so this parameter is inferred as an integer, unlike the
            ' string inputs above.
            cmd.Parameters.Add("@opscore", opscore)
            cmd.Parameters.Add("@memberscore", SqlDbType.Int).Direction = ParameterDirection.Output
            cmd.Parameters.Add("@memberexp", SqlDbType.Int).Direction = ParameterDirection.Output
            cmd.Parameters.Add("@curmemberlevel", SqlDbType.Int).Direction = ParameterDirection.Output
            cmd.Parameters.Add("@flag", SqlDbType.Int).Direction = ParameterDirection.Output
            DBOPYun.exeProc(cmd)
            ' Assigned one at a time. If a later output is DBNull, the conversion throws: earlier
            ' ByRef arguments are already changed, and the rest keep the caller's values.
            mscore = cmd.Parameters("@memberscore").Value
            mexp = cmd.Parameters("@memberexp").Value
            mlevel = cmd.Parameters("@curmemberlevel").Value
            flag = cmd.Parameters("@flag").Value
            ' flag is copied back even when it is not 1, so the caller sees the actual code
            ' returned.
            If flag = 1 Then
                SaveMemberScoreRecord = True
            End If
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function CancelAttentUser(ByVal userno As String, ByVal attentuserno As String)
        Dim DBOPYun As New DBOPYun()
        Try
            ' Has no return type or assignment, so it returns Nothing and gives the caller no sign
            ' of success or failure.
            DBOPYun.exeProUpdate("[braririx].dbo.CancelAttentUser", 2, userno, attentuserno)
        Catch ex As Exception

        Finally
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function

    Function Get_TodayYunNum() As DataTable
        Dim DBOPYun As New DBOPYun()
        Dim dt As New DataTable()
        Try
            ' Takes no arguments and returns the first table of the procedure's result, or an
            ' empty table on failure.
            dt = DBOPYun.exePro("[braririx].dbo.Get_TodayYunNum", 0).Tables(0)
        Catch ex As Exception

        Finally
            Get_TodayYunNum = dt
            DBOPYun.close()
            DBOPYun.Dispose()
        End Try
    End Function
End Class
