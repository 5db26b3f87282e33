Imports System.IO
Imports System.Text.RegularExpressions
Imports Xunit
Imports _braririx
Imports _tortaRel

' Jobs through the web-service and download stand-ins (stubs/WebServices, started by tests/run): the
' forms' steps are taken through the proxies and DA calls they make, in their order, without their
' message boxes.
Public Class WebServiceTests
    Private Const Key As String = "YOUR_SMS_SERVICE_KEY"

    ' A mobile number no one has (13x and 8 random digits).
    Private Shared Function NewMob() As String
        Return "139" & New Random(Guid.NewGuid().GetHashCode()).Next(0, 100000000).ToString("00000000")
    End Function

    ' A file of the repository, which holds the tests' folder (tests/bin/Debug).
    Private Shared Function RepoFile(rel As String) As String
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(d.FullName, "Freight.sln")) : d = d.Parent : Loop
        Return Path.Combine(d.FullName, rel)
    End Function

    ' The last code the SMS stand-in issued for mob, read from its log as a tester reads it.
    Private Shared Function SmsCode(mob As String) As String
        Dim found = Regex.Matches(File.ReadAllText(RepoFile(".run/webservices.log")), "SMS code for " & mob & ": (\d+)")
        Return found(found.Count - 1).Groups(1).Value
    End Function

    Private Shared Function Wrong(code As String) As String
        Return ((CInt(code) + 1) Mod 1000000).ToString("000000")
    End Function

    <Fact>
    Public Sub RegisterWithAnSmsCode()
        Dim mob = NewMob(), proc As New DA_Proc, sms As New yunmessage1.Message
        ' frmRegister_Load: the address from the IP service and its area.
        Dim ip = New _lanteFen.WebPublicFunction.PublicFunction().GetIpInfo()
        Assert.Equal("127.0.0.1", ip)
        Assert.Equal("上海", New _56BusinessFacade.GetArea().GetIpArea(ip))
        ' b_send: the code is sent; b_reg: IsValid, Get_CheckCode, SaveUserInfo with the code as password.
        Assert.Equal(5, sms.SendCode(mob, Key))
        Dim code = SmsCode(mob)
        Assert.Equal(0, proc.Get_Userinfo(mob))
        Assert.Equal(1, proc.Get_CheckCode(mob, Wrong(code)))
        Assert.Equal(2, proc.Get_CheckCode(mob, code))
        Dim userNo As String = ""
        Assert.True(New DA_UserInfo().SaveUserInfo(userNo, mob, code, "0", ip, "", ""))
        Assert.NotEqual("", userNo)
        ' The number is taken now: no second code, and the check says so.
        Assert.Equal(0, sms.SendCode(mob, Key))
        Assert.Equal(3, proc.Get_CheckCode(mob, code))
    End Sub

    <Fact>
    Public Sub FindAPasswordWithAnSmsCode()
        Dim mob = NewMob(), proc As New DA_Proc, sms As New yunmessage1.Message, da As New DA_UserInfo
        Assert.Equal(0, sms.SendPwdCode(mob, Key))
        Dim userNo As String = ""
        Assert.True(da.SaveUserInfo(userNo, mob, "old123", "1", "", "", ""))
        ' frmFindPwd b_send (a second send within 2 minutes is refused), b_reg's Get_FindPwd.
        Assert.Equal(5, sms.SendPwdCode(mob, Key))
        Assert.Equal(1, sms.SendPwdCode(mob, Key))
        Dim code = SmsCode(mob)
        Assert.Equal(1, proc.Get_FindPwd(mob, Wrong(code)))
        Assert.Equal(2, proc.Get_FindPwd(mob, code))
        Assert.Equal(2, sms.CheckPwdCode(mob, code, Key))
        ' frmSetPwd b_reg: the new password, then a login with it.
        Assert.Equal(userNo, da.Info("userno", " and mob='" & mob & "'", "").Rows(0)(0))
        da.Update("pwd='new456',isEditPwd=1", " isdel=0 and userno='" & userNo & "'")
        da.Update56135Pwd(userNo, "new456")
        Assert.Equal(1, da.Login(mob, "new456").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub DownloadTheUpdate()
        ' frmUpdate's latest version gives the installer's address; frmUpdateLoading.Down fetches and starts it.
        Dim url As String = New DA_Proc().Get_VersionInfo("0").Rows(0)("downurl")
        Dim saved = Path.Combine(Path.GetTempPath(), "setup-" & Guid.NewGuid().ToString("N") & ".exe")
        Using f As New frmUpdateLoading
            f.requestFileName = url
            f.fileName = saved
            f.Down()
            Assert.Equal(DialogResult.Yes, f.DialogResult)
        End Using
        Assert.Equal(File.ReadAllBytes(RepoFile("stubs/WebServices/files/update/setup.exe")), File.ReadAllBytes(saved))
        File.Delete(saved)
    End Sub
End Class
