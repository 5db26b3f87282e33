Imports _tortaRel

Public Class BF_Information
    Dim information As New DA_Information
    Public Function getInfoById(ByVal id As String) As DataTable
        ' The id has its quotes doubled and is embedded in a SQL string literal; the returned
        ' table holds the title and content of every row with that id.
        Return information.search("infoTitle,infoContent", " and id='" & Replace(id, "'", "''") & "'", "")
    End Function

    Public Function getInfoContentById(ByVal id As String) As String
        Dim dt As DataTable = information.search("infoContent", " and id='" & Replace(id, "'", "''") & "'", "")
        If dt.Rows.Count > 0 Then
            ' Only the first matching row's content is returned; an id with no row gives an empty
            ' string rather than Nothing.
            Return dt.Rows(0)(0)
        Else
            Return ""
        End If
    End Function

    Public Function getTryDay() As DataTable
        ' Reads row 1 with the database's current date as a second column; BF_MemberInfo.tryUse
        ' adds column 0, as a day count, to that date.
        Return information.search("infoTitle,getdate()", " and id=1", "")
    End Function

    Public Function save(ByVal id As String, ByVal infoTitle As String, ByVal infoContent As String) As Boolean
        Try
            ' An empty id inserts a new row; any other id updates the row with that id.
            If id = "" Then
                information.insert("infoTitle,infoContent", "'" & Replace(infoTitle, "'", "''") & "','" & Replace(infoContent, "'", "''") & "'")
            Else
                information.update("infoTitle='" & Replace(infoTitle, "'", "''") & "',infoContent='" & Replace(infoContent, "'", "''") & "'", " and id='" & Replace(id, "'", "''") & "'")
            End If
            MsgBox("保存成功！", MsgBoxStyle.Information, "温馨提示")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
