''' <summary>
''' Writes one web information log row and maps list type numbers to display labels. save converts
''' isGr to a number, and when it equals 1 the member number and company are blanked before the
''' insert. Every text value has its quotes doubled and is placed in a SQL literal; inptMan goes
''' into inptName, and opTime takes the database's current time. A non-numeric isGr or a failed
''' insert raises an error that is shown in a message box instead of reaching the caller.
''' </summary>
Public Class BF_WebInfoLog
    Dim webInfoLog As New DA_WebInfoLog

    Public Sub save(ByVal type As String, ByVal company As String, ByVal memberNo As String, ByVal orderNo As String, ByVal isGr As String, ByVal nick As String, ByVal pId As String, ByVal content As String, ByVal inptMan As String)
        Try
            If CDbl(isGr) = 1 Then
                memberNo = ""
                company = ""
            End If
            webInfoLog.insert("type,company,memberNo,orderNo,isGr,nick,pId,content,inptName,opTime", _
                              "'" & Replace(type, "'", "''") & "','" & _
                                Replace(company, "'", "''") & "','" & _
                                Replace(memberNo, "'", "''") & "','" & _
                                Replace(orderNo, "'", "''") & "','" & _
                                Replace(isGr, "'", "''") & "','" & _
                                Replace(nick, "'", "''") & "','" & _
                                Replace(pId, "'", "''") & "','" & _
                                Replace(content, "'", "''") & "','" & _
                                Replace(inptMan, "'", "''") & "',getdate()")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Public Function GetDotName(ByVal type As Integer) As String
        ' Here 0 is 云资讯 and 8 falls to the generic label, whereas BF_YunInfo.GetYunType maps 8 to
        ' 云资讯.
        Select Case type
            Case 0
                Return "云资讯列表"
            Case 1
                Return "云货源列表"
            Case 2
                Return "云车源列表"
            Case 3
                Return "云交易列表"
            Case 4
                Return "云协作列表"
            Case 5
                Return "云人才列表"
            Case 6
                Return "云曝光列表"
            Case 7
                Return "云知道列表"
            Case 9
                Return "云货主列表"
            Case 10
                Return "云车主列表"
            Case Else
                Return "云信息列表"
        End Select
    End Function
End Class
