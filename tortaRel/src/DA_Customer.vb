Imports DBOP
''' <summary>
''' Data access for CompanyCustomer. Info reads rows that are not deleted, Update changes rows, and
''' SaveCustomer adds a customer through the SaveCustomer stored procedure and passes back that
''' procedure's return code. Each call opens its own DBOPYun and closes and disposes it in Finally,
''' even when an error is rethrown.
''' </summary>
Public Class DA_Customer
    ''' <summary>
    ''' Failures are swallowed and an empty table is returned. selectstr must begin with " and ",
    ''' because it follows "isdel=0".
    ''' </summary>
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim db As New DBOPYun
        Dim dt As New DataTable
        Dim strSearch As String
        strSearch = " select " & viewstr & _
                    " from [braririx].dbo.CompanyCustomer where isdel=0 " & selectstr & orderstr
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
    ''' Errors are rethrown. Nothing is returned to say whether or how many rows changed.
    ''' </summary>
    Public Sub Update(ByVal updatestr As String, ByVal selectstr As String)
        Dim db As New DBOPYun
        Dim strupdt As String
        strupdt = " update [braririx].dbo.CompanyCustomer set " & updatestr & " where " & selectstr
        Try
            db.Update(strupdt)
        Catch ex As Exception
            Throw
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
    Public Function SaveCustomer(ByVal userid As String, ByVal userpwd As String, ByVal username As String, ByVal linktel As String, ByVal remark As String, ByVal companyno As String, ByVal companyname As String, ByVal InptMan As String) As Integer
        Dim db As DBOPYun
        Dim iRet As Integer = 0
        db = New DBOPYun
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandText = "[braririx].dbo.SaveCustomer"
            cmd.Parameters.Add("@companyno", companyno)
            cmd.Parameters.Add("@companyname", companyname)
            cmd.Parameters.Add("@remark", remark)
            cmd.Parameters.Add("@userid", userid)
            cmd.Parameters.Add("@userpwd", userpwd)
            cmd.Parameters.Add("@username", username)
            cmd.Parameters.Add("@linktel", linktel)
            cmd.Parameters.Add("@InptMan", InptMan)
            ' The procedure's RETURN value is placed in @return and is read only after exeProc has
            ' run.
            cmd.Parameters.Add("@return", "").Direction = ParameterDirection.ReturnValue
            db.exeProc(cmd)
            ' If the value comes back empty, CInt fails, and the exception goes to the caller
            ' through Throw.
            iRet = CInt(cmd.Parameters.Item("@return").Value.ToString)
        Catch ex As Exception
            Throw
        Finally
            db.close()
            db.Dispose()
        End Try
        SaveCustomer = iRet
    End Function
End Class
