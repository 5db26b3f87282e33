Imports DBOP
Public Class DA_ExchangeMemberScore
    Public Function ExchangeTopAdv(ByVal infotype As String, ByVal infotypename As String, ByVal station As String, _
                                    ByVal area As String, ByVal contenthead As String, ByVal contents As String, _
                                    ByVal customer As String, ByVal mob As String, ByVal linktel As String, ByVal qq As String, _
                                    ByVal userno As String, ByVal inptman As String, ByRef storenum As Integer) As Short
        Dim db As DBOPYun
        Dim iRet As Short = 0
        db = New DBOPYun
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandText = "[braririx].dbo.ScoreExchangeTopAdv"
            cmd.Parameters.Add("@infotype", infotype)
            cmd.Parameters.Add("@infotypename", infotypename)
            cmd.Parameters.Add("@station", station)
            cmd.Parameters.Add("@area", area)
            cmd.Parameters.Add("@contenthead", contenthead)
            cmd.Parameters.Add("@contents", contents)
            cmd.Parameters.Add("@customer", customer)
            cmd.Parameters.Add("@mob", mob)
            cmd.Parameters.Add("@linktel", linktel)
            cmd.Parameters.Add("@qq", qq)
            cmd.Parameters.Add("@userno", userno)
            cmd.Parameters.Add("@inptMan", inptman)
            ' The return code comes back as an object and is converted through its text with
            ' CShort, so a code outside Short's range throws inside the Try and leaves iRet at 0.
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            cmd.Parameters.Add("@rowcount", SqlDbType.Int).Direction = ParameterDirection.Output
            db.exeProc(cmd)
            ' storenum is assigned before the return code is converted, so it can be updated even
            ' when that conversion fails.
            storenum = cmd.Parameters("@rowcount").Value
            iRet = CShort(cmd.Parameters.Item("@return").Value.ToString)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
        ' If exeProc throws, iRet stays 0 and storenum keeps the caller's value, so 0 also covers
        ' a failed call.
        ExchangeTopAdv = iRet
    End Function
End Class
