Imports System.Data
Imports DBOP56135.Data.SqlClient
Imports DBOPBase.Data.SqlClient
Imports DBOPYun.Data.SqlClient

''' <summary>
''' Reads and writes the Collect table and CollectView, each method opening a fresh DBOPYun and
''' closing and disposing it in Finally.
''' </summary>
Public Class DA_Collect
    ' 取出查询的信息
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim selectSql As String
        Dim opYun As New DBOPYun
        Dim dtResult As New DataTable


        ' selectstr follows isdel=0 and orderstr follows selectstr with no separator, so selectstr
        ' should start with " and " and orderstr with a space, e.g. " and userno='7'" then " order
        ' by id".
        selectSql = " select " & viewstr & " from [braririx].dbo.Collect where isdel=0 " & selectstr & orderstr

        Try
            dtResult = opYun.search(selectSql).Tables(0)

        Catch ex As Exception
            Throw

        Finally
            Info = dtResult
            opYun.close()
            opYun.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Unlike Info, the Catch below is empty, so a failed query returns the empty DataTable created
    ''' here instead of raising.
    ''' </summary>
    Public Function ViewInfo(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim selectSql As String
        Dim opYun As New DBOPYun
        Dim dtResult As New DataTable


        selectSql = " select " & viewstr & " from [braririx].dbo.CollectView where 1=1 " & selectstr & orderstr

        Try
            dtResult = opYun.search(selectSql).Tables(0)

        Catch ex As Exception

        Finally
            ViewInfo = dtResult
            opYun.close()
            opYun.Dispose()
        End Try
    End Function
    '根据selectstr更新updatestr
    Public Sub Update(ByVal updatestr As String, ByVal selectstr As String)
        Dim opYun As New DBOPYun
        ' updatestr is a comma-separated list of assignments and selectstr the bare condition
        ' without the WHERE keyword.
        Dim updateSql As String = "update [braririx].dbo.Collect set " & updatestr & " where " & selectstr
        Try
            opYun.Update(updateSql)
        Catch ex As Exception
            Throw
        Finally
            opYun.close()
            opYun.Dispose()
        End Try

    End Sub
    '插入收藏夹数据
    Public Sub InsertInfo(ByVal UserNo As String, ByVal yuninfono As String)
        Dim strSql As String
        Dim opYun As New DBOPYun
        ' Doubling each single quote keeps a value like O'Neil inside its literal as O''Neil; only
        ' userno and yuninfono are given, the other columns are left to the database.
        strSql = " insert into [braririx].dbo.collect (userno,yuninfono) values ('" & _
                        Replace(UserNo, "'", "''") & "','" & Replace(yuninfono, "'", "''") & "') "
        Try
            opYun.Update(strSql)
        Catch ex As Exception
            Throw
        Finally
            opYun.close()
            opYun.Dispose()
        End Try
    End Sub
End Class


''' <summary>
''' Reads and writes the BBS table; Save escapes its arguments and dispatches to Insert or the
''' two-argument update.
''' </summary>
Public Class DA_BBS

    ' 取出查询的信息
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim selectSql As String
        Dim opYun As New DBOPYun
        Dim dtResult As New DataTable


        selectSql = " select " & viewstr & " from [braririx].dbo.BBS where isdel=0 " & selectstr & orderstr

        Try
            dtResult = opYun.search(selectSql).Tables(0)

        Catch ex As Exception

        Finally
            ' The empty Catch means a failed query yields the empty table rather than an
            ' exception.
            Info = dtResult
            opYun.close()
            opYun.Dispose()
        End Try
    End Function

    ' 更新表中信息
    Public Sub update(ByVal sql As String)
        ' Runs the caller's SQL unchanged; unlike the two-argument overload, the empty Catch lets
        ' a failed statement pass without an error.
        Dim opYun As New DBOPYun

        Try
            opYun.Update(sql)

        Catch ex As Exception

        Finally
            opYun.close()
            opYun.Dispose()
        End Try
    End Sub

    ' 根据selectstr更新updatestr
    Public Sub update(ByVal updatestr As String, ByVal selectstr As String)
        Dim opYun As New DBOPYun
        Dim updateSql As String = "update [braririx].dbo.BBS set " & updatestr & " where " & selectstr

        Try
            opYun.Update(updateSql)

        Catch ex As Exception
            Throw

        Finally
            opYun.close()
            opYun.Dispose()
        End Try

    End Sub

    ' 插入信息到56yun数据库
    Public Sub Insert(ByVal viewStr As String, ByVal valueStr As String)
        Dim sqlString As String
        Dim opYun As DBOPYun

        '插入语句
        sqlString = "insert into [braririx].dbo.BBS (" & viewStr & ") values (" & valueStr & ")"

        opYun = New DBOPYun
        Try
            opYun.Update(sqlString)

        Catch ex As Exception
            Throw

        Finally
            opYun.close()
            opYun.Dispose()
        End Try

    End Sub

    ' 取出查询的信息
    Public Function PageInfo(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String, ByVal pagesize As Integer, ByVal pageindex As Integer) As DataTable
        Dim selectSql As String
        Dim opYun As DBOPYun
        Dim dtResult As DataTable

        ' Paging by exclusion: with pagesize 20 and pageindex 3 the subquery takes the first 40
        ' ids under the same filter and order, and the outer TOP 20 of the remaining rows gives
        ' rows 41 to 60; pageindex 1 makes the subquery TOP 0, so the first page is returned;
        ' pageindex below 1 makes the TOP negative, which SQL Server rejects.
        selectSql = "select top " & pagesize & " " & viewstr & " from [braririx].dbo.BBS where isdel=0 " & selectstr & " and (id not in (select top " & _
                    pagesize * (pageindex - 1) & " id from [braririx].dbo.BBS where isdel=0 " & selectstr & " " & orderstr & ")) " & orderstr

        opYun = New DBOPYun
        dtResult = New DataTable
        Try
            dtResult = opYun.search(selectSql).Tables(0)

        Catch ex As Exception
            Throw

        Finally
            opYun.close()
            opYun.Dispose()
        End Try

        ' Returned after Finally, so the connection is already closed when the caller gets the
        ' table.
        Return dtResult

    End Function

    ' 保存台帐信息
    Public Function Save(ByRef Id As String, _
               ByVal editMan As String, _
               ByRef KindNo As String, ByVal KindName As String, ByVal TypeNo As String, ByVal TypeName As String, ByVal Title As String, _
               ByVal Context As String, ByVal OpMan As String, ByVal IsTopic As String, ByVal TopicId As String) _
               As Boolean

        Try

            ' insert信息
            If Id = "" Then
                Insert("IsOur,InptMan,KindNo,KindName,TypeNo,TypeName,Title,Context,OpTime,OpMan,State,IsTopic,TopicId", _
                         "'0','" & Replace(editMan, "'", "''") & "','" & Replace(KindNo, "'", "''") & "','" & Replace(KindName, "'", "''") & "','" & Replace(TypeNo, "'", "''") & "','" & Replace(TypeName, "'", "''") & "','" & Replace(Title, "'", "''") _
                         & "','" & Replace(Context, "'", "''") & "',getdate(),'" & Replace(OpMan, "'", "''") & "','0','" & Replace(IsTopic, "'", "''") & "','" & Replace(TopicId, "'", "''") & "'")
                Save = True
            Else
                ' Any other Id updates that row, stamping UpdtTime and UpdtMan and leaving IsOur,
                ' State, IsTopic and TopicId as they were.
                update("UpdtTime=getdate(),UpdtMan='" & Replace(editMan, "'", "''") & "'," & _
                    "KindNo='" & Replace(KindNo, "'", "''") & "',KindName='" & Replace(KindName, "'", "''") & "',TypeNo='" & Replace(TypeNo, "'", "''") & "',TypeName='" & Replace(TypeName, "'", "''") & _
                    "',Title='" & Replace(Title, "'", "''") & "',Context='" & Replace(Context, "'", "''") & "',OpMan='" & Replace(OpMan, "'", "''") & "'", _
                    " Id='" & Replace(Id, "'", "''") & "'")
                Save = True
            End If

        Catch ex As Exception
            ' Both Insert and the two-argument update rethrow, so any failure ends here as False
            ' and the caller sees no cause.
            Return False
        End Try
    End Function

End Class
