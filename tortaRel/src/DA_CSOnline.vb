Imports DBOP
''' <summary>
''' Records which clients are online in the CSOnline table. UpdtOnline uses Info to look for a row
''' with the same mob, mac, machine name and ip whose onlinetime falls within the last 30 minutes.
''' If none is found it inserts a new row; otherwise it refreshes onlinetime. Every method builds
''' its SQL from caller fragments and opens its own DBOPYun, which it closes and disposes in
''' Finally.
''' </summary>
Public Class DA_CSOnline
    ''' <summary>
    ''' selectstr is appended right after "isdel = 0", so it must start with " and ". orderstr
    ''' follows it directly. On any failure the new, column-less DataTable is returned.
    ''' </summary>
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim db As New DBOPYun
        Dim dt As New DataTable
        Dim strSearch As String
        strSearch = " select " & viewstr & " from CSOnline where isdel = 0 " & selectstr & orderstr
        Try
            dt = db.search(strSearch).Tables(0)
        Catch ex As Exception
        Finally
            Info = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns False when db.Update throws. Otherwise it returns whatever db.Update reports.
    ''' </summary>
    Public Function Update(ByVal updtstr As String, ByVal selectstr As String) As Boolean
        Dim db As New DBOPYun
        Dim strupdt As String
        Dim ret As Boolean = False
        strupdt = " update CSOnline set " & updtstr & " where " & selectstr
        Try
            ret = db.Update(strupdt)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
        Return ret
    End Function
    Public Function UpdtOnline(ByVal mob As String, ByVal mac As String, ByVal ip As String, ByVal name As String, ByVal machineName As String) As Boolean
        Dim db As New DBOPYun
        Dim dt As DataTable
        Dim strupdt As String
        Dim ret As Boolean = False
        strupdt = ""
        ' Quotes are doubled so each value stays inside its single-quoted SQL literal in both the
        ' lookup and the write.
        mob = Replace(mob, "'", "''")
        mac = Replace(mac, "'", "''")
        ip = Replace(ip, "'", "''")
        name = Replace(name, "'", "''")
        machineName = Replace(machineName, "'", "''")
        dt = Info(" top 1 id ", " and mob = '" & mob & "' and mac = '" & mac & "' and machineName = '" & machineName & "' and ip = '" & ip & "' and onlinetime > dateadd(minute,-30,getdate()) ", " order by id desc ")
        ' Info returns a table without columns only when its query failed. This check tells that
        ' case apart from "no recent row" and returns False without writing anything.
        If dt.Columns.Count = 0 Then
            db.close()
            db.Dispose()
            Return False
        End If
        If dt.Rows.Count = 0 Then
            ' There is no row for this client in the last 30 minutes, so a fresh row is added.
            ' Older rows for the same client are left as they are.
            strupdt = " Insert into CSOnline (mob,mac,ip,name,machineName,onlinetime) values ('" & mob & "','" & mac & "','" & ip & "','" & name & "','" & machineName & "',getdate())"
        Else
            ' This matches every row with these four values, not just the id found above and not
            ' just the recent rows.
            strupdt = " Update CSOnline set onlinetime = getdate() where mob = '" & mob & "' and mac = '" & mac & "' and ip = '" & ip & "' and machineName = '" & machineName & "' "
        End If
        Try
            ret = db.Update(strupdt)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
        Return ret
    End Function
End Class
