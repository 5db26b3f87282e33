' Data access to the cloud tracking: [braririx].dbo.trackdetail (the tracking records of an order),
' trackorder (the tracked orders) and tracktype (a company's tracking types), and their procedures.
Public Class DA_TrackInfo
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Return Search("trackdetail", viewstr, selectstr, orderstr)
    End Function
    Public Function Info_Order(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Return Search("trackorder", viewstr, selectstr, orderstr)
    End Function
    Public Function Info_TrackType(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Return Search("tracktype", viewstr, selectstr, orderstr)
    End Function
    Public Sub Update(ByVal updatestr As String, ByVal selectstr As String)
        Update("update [braririx].dbo.trackdetail set " & updatestr & " where " & selectstr)
    End Sub
    Public Sub Update_Order(ByVal updatestr As String, ByVal selectstr As String)
        Update("update [braririx].dbo.trackorder set " & updatestr & " where " & selectstr)
    End Sub
    Public Sub Update_TrackType(ByVal updatestr As String, ByVal selectstr As String)
        Update("update [braririx].dbo.tracktype set " & updatestr & " where " & selectstr)
    End Sub
    Public Sub Update(ByVal sql As String)
        Dim db As New DBOPYun
        Try
            db.Update(sql)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
    Private Function Search(ByVal table As String, ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim db As New DBOPYun
        Dim dt As New DataTable
        Try
            dt = db.search(" select " & viewstr & " from [braririx].dbo." & table & " where isdel=0 " & selectstr & orderstr).Tables(0)
        Catch ex As Exception
        Finally
            Search = dt
            db.close()
            db.Dispose()
        End Try
    End Function

    ' Adds a tracking record to the order transno (and makes it the order's latest state); True when the
    ' procedure returns 1.
    Public Function SaveTrackInfo(ByVal companyno As String, ByVal companyname As String, ByVal id As String, ByVal transno As String, ByVal typename As String, ByVal infocontent As String, ByVal opman As String, ByVal optime As String, ByVal optel As String, ByVal inptman As String) As Boolean
        Return ProcReturn(NewProc("SaveTrackInfo", "@companyno", companyno, "@companyname", companyname, "@id", id, "@transno", transno, "@typename", typename, "@infocontent", infocontent, "@opman", opman, "@optime", optime, "@optel", optel, "@inptman", inptman)) = 1
    End Function
    ' Adds an order (its number is made when transno is empty; needpwd "1" when its query needs the
    ' password); the procedure's return status as text, "1" when saved.
    Public Function SaveTrackOrder(ByVal companyno As String, ByVal companyname As String, ByVal ordername As String, ByVal transno As String, ByVal customerno As String, ByVal userid As String, ByVal userpwd As String, ByVal username As String, ByVal usertel As String, ByVal remark As String, ByVal inptman As String, ByVal needpwd As String) As String
        Return ProcReturn(NewProc("SaveTrackOrder", "@companyno", companyno, "@companyname", companyname, "@ordername", ordername, "@transno", transno, "@customerno", customerno, "@userid", userid, "@customerpwd", userpwd, "@username", username, "@usertel", usertel, "@remark", remark, "@inptman", inptman, "@needpwd", needpwd)).ToString
    End Function
    ' Adds a tracking type of the company: 1 saved, 2 the name exists already, other values failed.
    Public Function SaveTrackType(ByVal typename As String, ByVal displaycon As String, ByVal opman As String, ByVal optel As String, ByVal companyno As String, ByVal inptman As String) As Integer
        Return ProcReturn(NewProc("SaveTrackType", "@typename", typename, "@displaycon", displaycon, "@opman", opman, "@optel", optel, "@companyno", companyno, "@inptman", inptman))
    End Function
End Class
