Imports Xunit

' The DBOP classes and DA_Proc through the SQL Server stand-in (stubs/SqlServer) and MariaDB.
Public Class SqlServerTests
    ''' <summary>
    ''' Builds "T" plus 12 hex characters of a new GUID, so each run writes and reads rows no
    ''' earlier run could have matched.
    ''' </summary>
    Private Shared Function NewNo() As String
        Return "T" & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    <Fact>
    Public Sub SearchTakesTopAndGetdate()
        ' Uses the SQL Server forms top and getdate(); the test needs exactly two rows back and
        ' the getdate() column read as a DateTime.
        Dim t As DataTable = New DBOPYun().search("select top 2 CodeType, getdate() as now from [braririx].dbo.codeadm where 1=1").Tables(0)
        Assert.Equal(2, t.Rows.Count)
        Assert.IsType(Of DateTime)(t.Rows(0)("now"))
    End Sub

    <Fact>
    Public Sub UpdateWritesWhatSearchReads()
        Dim who As String = NewNo()
        ' The apostrophe checks that a quote in the text is saved and read back unchanged by the
        ' select below.
        Assert.True(New _tortaRel.DA_FeedBack().Save("意见 it's", who))
        Dim t As DataTable = New DBOPYun().search("select Suggest from [braririx].dbo.Feedback where InptMan='" & who & "'").Tables(0)
        Assert.Equal("意见 it's", t.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ExeProSendsPositionalParameters()
        Dim userno As String = NewNo()
        ' A new user number has no rows, so table 0 is empty, yet every result set of the
        ' procedure must still arrive as its own table.
        Dim ds As DataSet = New _tortaRel.DA_Proc().GetUserYunInfo(userno)
        Assert.True(ds.Tables.Count >= 2, "every result set comes back")
        Assert.Equal(0, ds.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub ExeProcReadsOutputAndReturnValues()
        Dim proc As New _tortaRel.DA_Proc
        Dim userno As String = NewNo()
        ' The same pair collected twice: 0 means added, then 1 means already collected.
        Assert.Equal(0, proc.Update_YunInfoCollect("0", userno, "tester", "tester", "X" & userno))
        Assert.Equal(1, proc.Update_YunInfoCollect("0", userno, "tester", "tester", "X" & userno))
        Assert.Equal(3, proc.Get_checkRegister("199" & Right(CStr(DateTime.Now.Ticks), 8), "0000"))
    End Sub

    <Fact>
    Public Sub AFailingStatementReachesTheCaller()
        ' An unknown procedure must raise an exception naming it, not return quietly.
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Function() New DBOPYun().exePro("[braririx].dbo.NoSuchProcedure", 1, "x"))
        Assert.Contains("NoSuchProcedure", ex.Message, StringComparison.OrdinalIgnoreCase)
    End Sub
End Class
