''' <summary>
''' Copies the first row of a login query result into the shared members of PublicInfo. Other code
''' later reads the user's number, name and balance from there, as BF_SMSLog does with UserNo and
''' Account.
''' </summary>
Public Class BF_Login
    Dim PI As _lanteFen.PublicInfo
    Public Function ReadLoginData(ByVal dt As DataTable)

        ' Only the first row is read, so an empty table throws here and any extra rows are
        ' ignored.
        Dim dr As DataRow = dt.Rows(0)
        '写入登录信息到PublicInfo 
        _lanteFen.PublicInfo.IsUsed = 1
        ' If a column is missing, its assignment throws and leaves the fields set before it
        ' already changed.
        _lanteFen.PublicInfo.UserNo = dr("userno")
        _lanteFen.PublicInfo.UserName = dr("mob")
        _lanteFen.PublicInfo.Name = dr("name")
        _lanteFen.PublicInfo.CompanyNo = dr("companyNo")
        _lanteFen.PublicInfo.CompanyName = dr("company")
        _lanteFen.PublicInfo.IsYunTrackUse = dr("isYunTrackUse")
        _lanteFen.PublicInfo.TrackPower = dr("TrackPower")
        _lanteFen.PublicInfo.RegTime = dr("InptTime")
        _lanteFen.PublicInfo.SysMsgContext = dr("SysMsgContext")
        _lanteFen.PublicInfo.SysMsgState = dr("SysMsgState")
        _lanteFen.PublicInfo.Photo = dr("Photo")
        _lanteFen.PublicInfo.IsOur = dr("isour")
        _lanteFen.PublicInfo.Account = dr("account")
        _lanteFen.PublicInfo.MemberLevel = dr("memberlevel")
        _lanteFen.PublicInfo.MemberExp = dr("MemberExp")
        _lanteFen.PublicInfo.MemberScore = dr("MemberScore")
        dr = Nothing
    End Function
End Class
