Imports _tortaRel
Public Class BF_YunInfo

    ''' <summary>
    ''' typeNo is a string compared with integer cases, so it is converted to a number: "03" matches
    ''' 3, and a non-numeric value throws instead of reaching Case Else.
    ''' </summary>
    Public Function GetYunType(ByVal typeNo As String) As String
        Select Case typeNo
            Case 1
                Return "云货源"
            Case 2
                Return "云车源"
            Case 3
                Return "云交易"
            Case 4
                Return "云协作"
            Case 5
                Return "云人才"
            Case 6
                Return "云曝光"
            Case 7
                Return "云知道"
            Case 8
                Return "云资讯"
            Case 9
                Return "云货主"
            Case 10
                Return "云车主"
            Case Else
                Return "云信息"
        End Select
    End Function
End Class
