Imports _tortaRel
Imports _lanteFen
''' <summary>
''' WEB用户判断
''' </summary>
''' <remarks></remarks>
Public Class BF_User
    Dim PI As New PublicInfo
    Dim proc As New DA_Proc

    ''' <summary>
    ''' Greets a logged-in user with counts of collected and published items. For example, myCollect
    ''' 0 and myAdd 3 give "暂未收藏云信息、 已发布了3条云信息". With an empty UserName nothing is assigned, so the
    ''' result is Nothing.
    ''' </summary>
    Public Function UpdateTitle() As String
        If PublicInfo.UserName <> "" Then
            UpdateTitle = "系统提示：尊敬的用户，您已经是注册用户，" _
            & IIf(PublicInfo.myCollect = 0, "暂未收藏云信息、", " 已收藏" & PublicInfo.myCollect & "条云信息、") _
            & IIf(PublicInfo.myAdd = 0, "暂未发布云信息", " 已发布了" & PublicInfo.myAdd & "条云信息")
        End If
    End Function

    Public Function SaveMemberScoreRecord(ByVal userno As String, ByVal username As String, ByVal optype As String, ByVal opname As String, ByVal opscore As Integer)
        ' membScore, membExp and membLevel start at 0 and are handed to the procedure; they are
        ' copied to PublicInfo only when it returns True.
        Dim membExp, membLevel, membScore As Integer
        Dim isSamePerson As Integer = 0
        If proc.SaveMemberScoreRecord(userno, username, optype, opname, opscore, membScore, membExp, membLevel, isSamePerson) Then
            PublicInfo.MemberLevel = membLevel
            PublicInfo.MemberScore = membScore
            PublicInfo.MemberExp = membExp
        End If
    End Function

    ''' <summary>
    ''' A non-empty nickname takes precedence over the user name. A nickname over 8 characters is
    ''' cut to 8 plus "..". A user name is cut only when it exceeds 11 characters, and then to 8
    ''' plus "...".
    ''' </summary>
    Public Function GetMemberName(ByVal nick As String, ByVal username As String) As String
        If nick = "" Then
            If Len(username) > 11 Then
                Return Left(username, 8) & "..."
            Else
                Return username
            End If
        Else
            If Len(nick) > 8 Then
                Return Left(nick, 8) & ".."
            Else
                Return nick
            End If
        End If
    End Function

    ''' <summary>
    ''' Maps levels 1 to 9 to a badge name and sets expmax to that level's experience ceiling; for
    ''' example, level 3 gives 2000. Any other level is treated as level 1 with 100.
    ''' </summary>
    Public Function GetMemberLevelName(ByVal level As Integer, ByRef expmax As Integer) As String
        Select Case level
            Case 1
                GetMemberLevelName = "铜牌" : expmax = 100
            Case 2
                GetMemberLevelName = "银牌" : expmax = 1000
            Case 3
                GetMemberLevelName = "金牌" : expmax = 2000
            Case 4
                GetMemberLevelName = "沪牌" : expmax = 5000
            Case 5
                GetMemberLevelName = "钻石" : expmax = 10000
            Case 6
                GetMemberLevelName = "二钻" : expmax = 20000
            Case 7
                GetMemberLevelName = "三钻" : expmax = 50000
            Case 8
                GetMemberLevelName = "四钻" : expmax = 100000
            Case 9
                GetMemberLevelName = "五钻" : expmax = 999999
            Case Else
                GetMemberLevelName = "铜牌" : expmax = 100
        End Select
    End Function
    ''' <summary>
    ''' Same names as the overload above without the ceiling, so both tables must change together.
    ''' </summary>
    Public Function GetMemberLevelName(ByVal level As Integer) As String
        Select Case level
            Case 1
                Return "铜牌"
            Case 2
                Return "银牌"
            Case 3
                Return "金牌"
            Case 4
                Return "沪牌"
            Case 5
                Return "钻石"
            Case 6
                Return "二钻"
            Case 7
                Return "三钻"
            Case 8
                Return "四钻"
            Case 9
                Return "五钻"
            Case Else
                Return "铜牌"
        End Select
    End Function
End Class
