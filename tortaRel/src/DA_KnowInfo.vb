Imports DBOPYun.DBOPYun
Imports System.Data.SqlClient
Imports System.Data.DataTable

Public Class DA_KnowInfo
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim dbop As New DBOPYun

        Dim dt As New DataTable
        ' This follows the same pattern as the other Info readers and is limited to rows with
        ' isdel=0. Errors propagate after dbop is closed.
        Dim sqlStr As String = " select " + viewstr + " from [braririx].dbo.KnowAnswer where isdel=0 " + selectstr + orderstr
        Try

            dt = dbop.search(sqlStr).Tables(0)
        Catch ex As Exception
            Throw

        Finally
            Info = dt
            dbop.close()
            dbop.Dispose()
        End Try

    End Function

    Public Function ReplyInfo(ByVal idStr As String, ByVal content As String, ByVal replyman As String, ByVal inptMan As String) As Boolean
        ' The heading is the content with CRLF pairs turned into spaces, cut to 60 characters by
        ' Left. A null content throws here, outside the Try.
        Dim tempContent As String = Left(content.Replace(vbCrLf, " "), 60)
        Dim sqlStr As String = " insert into [braririx].dbo.KnowAnswer(pid,ContentHead,Contents,ReplyMan,InptMan)"
        ' Each value has its single quotes doubled so it stays inside its literal; for example,
        ' a'b becomes 'a''b'.
        sqlStr += " values ('" + Replace(idStr, "'", "''") + "','" + Replace(tempContent, "'", "''") + "','" + Replace(content, "'", "''") + "','" + Replace(replyman, "'", "''") + "','" + Replace(inptMan, "'", "''") + "')"
        Dim flag As Boolean = False
        Dim dbop As New DBOPYun
        Try
            ' The Boolean from Update is returned as is. An exception leaves flag at False.
            flag = dbop.Update(sqlStr)
        Catch ex As Exception
        Finally
            dbop.close()
            dbop.Dispose()
        End Try
        Return flag
    End Function

    ''' <summary>
    ''' 用于知道作答
    ''' </summary>
    Public Function Save(ByVal PId As String, ByVal Contents As String, ByVal ReplyMan As String, ByVal Mob As String) As Boolean
        Dim dbop As New DBOPYun
        Try
            ' When there is no reply name but there is a mobile value, the name becomes its first
            ' three and last two characters around asterisks; for example, 12345678901 gives
            ' 123***01.
            If ReplyMan = "" And Mob <> "" Then
                ReplyMan = Left(Mob, 3) & "***" & Right(Mob, 2)
            End If
            Dim ContentHead As String = Contents.TrimStart()
            ' Leading whitespace is trimmed first, so the 60-character heading starts at visible
            ' text. Shorter content is kept whole.
            ContentHead = ContentHead.Substring(0, IIf(ContentHead.Length >= 60, 60, ContentHead.Length))
            dbop.Update(" insert into [braririx].dbo.KnowAnswer (InptFrom,PId,ContentHead,Contents,ReplyMan,InptMan) values ('1','" & Replace(PId, "'", "''") & "','" & Replace(ContentHead, "'", "''") & "','" & Replace(Contents, "'", "''") & "','" & Replace(ReplyMan, "'", "''") & "','" & Replace(Mob, "'", "''") & "')")
            ' True only means no exception was raised; the result of Update is not checked.
            Return True
        Catch ex As Exception
            Return False
        Finally
            dbop.close()
            dbop.Dispose()
        End Try
    End Function

End Class
