Imports Xunit

' Rules of the DBOP classes and their first callers that hold without a database.
Public Class DbopTests
    <Fact>
    Public Sub ExeProRefusesACountOutsideItsValues()
        ' Num outside 0..11 (exePro) and 0..21 (exeProUpdate) returns at once, before any connection.
        Assert.Null(New DBOPYun().exePro("any", 12))
        Assert.Null(New DBOPYun().exePro("any", -1))
        Assert.False(New DBOPYun().exeProUpdate("any", 22))
        Assert.Null(New DBOP247().exePro("any", 12))
        Assert.False(New DBOP247().exeProUpdate("any", -1))
        Assert.Null(New DBOP56135().exePro("any", -1))
        Assert.False(New DBOP56135().exeProUpdate("any", 22))
    End Sub

    <Fact>
    Public Sub YunAdvInfoOfAnotherTypeIsEmpty()
        Dim proc As New _tortaRel.DA_Proc
        Assert.Equal(0, proc.Get_YunAdvInfo("2", "-1", "全部", "").Rows.Count)
        Assert.Equal(0, proc.Get_YunAdvInfo("x", "-1", "全部", "").Rows.Count)
    End Sub
End Class
