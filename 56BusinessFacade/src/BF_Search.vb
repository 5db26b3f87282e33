''' <summary>
''' Post-processes search result tables in memory. It merges two result sets, keeps rows whose
''' DisplayContent contains a keyword, and rewrites columns into display labels. FilterSearDT
''' returns a new table of matching rows. TransYunDT and TransInfoDT instead change the rows of the
''' table passed in.
''' </summary>
Public Class BF_Search
    '合并查询结果集
    Public Function CombineSearYunInfo(ByVal dt1 As DataTable, ByVal dt2 As DataTable) As DataTable
        ' dt1 is changed in place. A dt2 row is imported only if no dt1 row has its searchid, so
        ' repeats within dt2 after the first are skipped too.
        If dt2.Rows.Count = 0 Then Return dt1
        Dim rows() As DataRow
        For Each dr As DataRow In dt2.Rows
            rows = dt1.Select(" searchid='" & dr("searchid") & "' ")
            If rows.Length = 0 Then
                dt1.ImportRow(dr)
            End If
        Next
        Return dt1
    End Function
    Public Function FilterSearDT(ByVal dt As DataTable, ByVal keywords As String) As DataTable
        Dim ndt As DataTable = New DataTable
        ndt = dt.Clone
        ' Escaping lets %, *, [ and ] match literally. Empty keywords give like '%%', which keeps
        ' every non-null row.
        Dim dr() As DataRow = dt.Select(" DisplayContent like '%" & EscapeLikeValue(keywords) & "%' ")
        If dr.Length > 0 Then
            For Each r As DataRow In dr
                ndt.ImportRow(r)
            Next
        End If
        Return ndt
    End Function
    ''' <summary>
    ''' Wraps each wildcard or bracket character in brackets and doubles quotes for a DataTable
    ''' filter string; null or empty input comes back unchanged.
    ''' </summary>
    Public Function EscapeLikeValue(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return value
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In value
            Select Case c
                Case "["c, "]"c, "%"c, "*"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function
    '转换数据实体
    Public Function TransYunDT(ByVal dt As DataTable)
        For Each dr As DataRow In dt.Rows
            dr("DisplayContent") = " " & CStr(dr("DisplayContent")).TrimStart()
            ' Column 3 is taken by position, so the query's column order matters. Codes 1 to 7
            ' become category labels, and other values stay unchanged.
            Select Case dr(3)
                Case 1
                    dr(3) = "云货源"
                Case 2
                    dr(3) = "云车源"
                Case 3
                    dr(3) = "云交易"
                Case 4
                    dr(3) = "云协作"
                Case 5
                    dr(3) = "云人才"
                Case 6
                    dr(3) = "云曝光"
                Case 7
                    dr(3) = "云知道"
            End Select
        Next
    End Function
    Public Function TransInfoDT(ByVal dt As DataTable)
        For Each dr As DataRow In dt.Rows
            ' The id is set from the original tablename before that column is overwritten with the
            ' shared label.
            If dr("tablename") = "NewsInfo" Then
                dr("id") = 0
            Else
                dr("id") = 1
            End If
            dr("tablename") = "云资讯"
            ' Column 3 becomes the first six characters of column 4 with spaces removed, then two
            ' spaces, then the old column 3 trimmed and stripped of line breaks.
            dr(3) = Left(CStr(dr(4)), 6).Replace(" ", "") & "  " & Trim(CStr(dr(3)).Replace(vbCr, "").Replace(vbLf, ""))
        Next
    End Function
End Class
