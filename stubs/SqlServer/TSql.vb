' Part of the SQL Server stand-in: translates the T-SQL forms the program's SQL uses into MariaDB's
' dialect, token by token outside string literals: [x] -> `x`, [srv].db.dbo.X / db.dbo.X / dbo.X ->
' db.X / X, TOP n -> LIMIT n (inside IN (...) wrapped in a derived table), getdate() -> now(),
' newid() -> uuid() (rand() in ORDER BY), convert(varchar(n), x, 23) -> date_format(x,'%Y-%m-%d'),
' dateadd(unit, n, x) -> date_add(x, interval (n) unit), EXEC p 'a','b' -> a procedure call,
' UPDATE t SET ... OUTPUT inserted.* WHERE w -> the update, then SELECT * FROM t WHERE w, in one transaction.
' Of the literals, only the date-time form 'yyyymmdd hh:mm:ss' changes, to 'yyyy-mm-dd hh:mm:ss'.
' A batch is split into statements at ';' and before UPDATE/INSERT/DELETE/EXEC at bracket depth 0.
Imports System.Text.RegularExpressions

' One statement: MariaDB text, or (Proc, Args) for EXEC.
Class Stmt
    Public Text As String, Proc As String, Args As List(Of Arg)
End Class

Module TSql
    ReadOnly TokRx As New Regex("\s+|--[^\n]*|/\*[\s\S]*?\*/|[Nn]?'(?:[^']|'')*'|\[[^\]]*\]|""[^""]*""|`[^`]*`|@{0,2}[\w#$]+|.")
    ReadOnly Starts As String() = {"update", "insert", "delete", "exec", "execute", "select"}
    ''' <summary>
    ''' SQL Server's DATEADD also takes abbreviations such as wk, qq, dy and ms. Those are not in
    ''' this table, so they reach the MariaDB interval unchanged.
    ''' </summary>
    ReadOnly Units As New Dictionary(Of String, String) From {
        {"mi", "minute"}, {"n", "minute"}, {"hh", "hour"}, {"dd", "day"}, {"d", "day"}, {"ss", "second"},
        {"s", "second"}, {"mm", "month"}, {"m", "month"}, {"yy", "year"}, {"yyyy", "year"}}

    Function Translate(sql As String) As List(Of Stmt)
        Dim res As New List(Of Stmt), cur As New List(Of String), depth = 0
        For Each m As Match In TokRx.Matches(sql)
            Dim t = m.Value, k = t.ToLowerInvariant()
            If t.StartsWith("--") OrElse t.StartsWith("/*") Then t = " "
            If t.StartsWith("[") Then t = "`" & t.Substring(1, t.Length - 2) & "`"
            If t = ";" AndAlso depth = 0 Then
                Add(res, cur) : cur = New List(Of String) : Continue For
            End If
            If t = "(" Then depth += 1
            If t = ")" Then depth -= 1
            If depth = 0 AndAlso Starts.Contains(k) AndAlso Word(cur) <> "" AndAlso
               Not {"key", "for", "on"}.Contains(Prev(cur, cur.Count)) AndAlso
               (k <> "select" OrElse {"update", "delete", "exec", "execute"}.Contains(Word(cur)) OrElse
                (Word(cur) = "insert" AndAlso cur.Exists(Function(x) x.ToLowerInvariant() = "values"))) Then
                Add(res, cur) : cur = New List(Of String)
            End If
            cur.Add(t)
        Next
        Add(res, cur)
        Return res
    End Function

    ' The first word of the statement, lower case; "" when none.
    Function Word(t As List(Of String)) As String
        For Each x In t
            If x.Trim() <> "" Then Return x.ToLowerInvariant()
        Next
        Return ""
    End Function

    ' The last non-blank token before index i, lower case.
    Function Prev(t As List(Of String), i As Integer) As String
        For j = i - 1 To 0 Step -1
            If t(j).Trim() <> "" Then Return t(j).ToLowerInvariant()
        Next
        Return ""
    End Function

    Function NextAt(t As List(Of String), i As Integer) As Integer
        Dim j = i + 1
        While j < t.Count AndAlso t(j).Trim() = ""
            j += 1
        End While
        Return j
    End Function

    ' Token ranges of the comma-separated arguments of the bracket at index o; close = its ")".
    Function Args(t As List(Of String), o As Integer, ByRef close As Integer) As List(Of List(Of String))
        Dim res As New List(Of List(Of String)) From {New List(Of String)}, d = 0
        For j = o + 1 To t.Count - 1
            If t(j) = "(" Then d += 1
            If t(j) = ")" Then
                If d = 0 Then close = j : Return res
                d -= 1
            End If
            If t(j) = "," AndAlso d = 0 Then res.Add(New List(Of String)) Else res.Last().Add(t(j))
        Next
        close = -1
        Return res
    End Function

    Sub Add(res As List(Of Stmt), t As List(Of String))
        If Word(t) = "" Then Return
        Dim o = t.FindIndex(Function(x) x.ToLowerInvariant() = "output")
        If Word(t) = "update" AndAlso o > 0 Then
            Dim u = t.FindIndex(Function(x) x.ToLowerInvariant() = "update"), s = t.FindIndex(Function(x) x.ToLowerInvariant() = "set")
            Dim w = t.FindIndex(o, Function(x) x.ToLowerInvariant() = "where")
            Dim sel As New List(Of String) From {"select * from "}
            sel.AddRange(t.GetRange(u + 1, s - u - 1)) : sel.AddRange(t.GetRange(w, t.Count - w))
            t.RemoveRange(o, w - o)
            res.Add(New Stmt With {.Text = "start transaction"})
            Add(res, t) : Add(res, sel)
            res.Add(New Stmt With {.Text = "commit"})
            Return
        End If
        Rewrite(t)
        Dim k = Word(t)
        If k <> "exec" AndAlso k <> "execute" Then
            res.Add(New Stmt With {.Text = String.Concat(t).Trim()})
            Return
        End If
        Dim i = NextAt(t, t.FindIndex(Function(x) x.Trim() <> "")), name = ""
        While i < t.Count AndAlso (t(i) = "." OrElse Regex.IsMatch(t(i), "^(`.*`|[\w#$]+)$"))
            name &= t(i) : i += 1
        End While
        Dim st As New Stmt With {.Proc = name, .Args = New List(Of Arg)}
        Dim close = 0
        t.Insert(i, "(") : t.Add(")")
        For Each a In Args(t, i, close)
            Dim s = String.Concat(a).Trim(), m = Regex.Match(s, "^(@\w+)\s*=\s*([\s\S]*?)(\s+out(put)?)?$", RegexOptions.IgnoreCase)
            If s = "" Then Continue For
            st.Args.Add(If(m.Success, New Arg With {.Name = m.Groups(1).Value, .Literal = m.Groups(2).Value}, New Arg With {.Literal = s}))
        Next
        res.Add(st)
    End Sub

    Sub Rewrite(t As List(Of String))
        ' names and argument-less functions
        Dim i = 0
        While i < t.Count
            Dim k = t(i).ToLowerInvariant()
            If (k = "dbo" OrElse k = "`dbo`") AndAlso i + 1 < t.Count AndAlso t(i + 1) = "." Then
                t.RemoveRange(i, 2)
                If i >= 4 AndAlso t(i - 1) = "." AndAlso t(i - 3) = "." AndAlso t(i - 4).Trim() <> "" Then t.RemoveRange(i - 4, 2) : i -= 2
                Continue While
            End If
            If Regex.IsMatch(t(i), "^'\d{8} \d\d:\d\d:\d\d'$") Then t(i) = t(i).Insert(5, "-").Insert(8, "-")
            Dim nx = NextAt(t, i)
            If nx < t.Count AndAlso t(nx) = "(" Then
                If k = "getdate" Then t(i) = "now"
                If k = "newid" Then t(i) = If(Prev(t, i) = "by", "rand", "uuid")
            End If
            i += 1
        End While
        ' convert(varchar(n), x, 23) and dateadd(unit, n, x)
        i = 0
        While i < t.Count
            Dim k = t(i).ToLowerInvariant(), o = NextAt(t, i), close = -1
            If (k = "convert" OrElse k = "dateadd") AndAlso o < t.Count AndAlso t(o) = "(" Then
                Dim a = Args(t, o, close)
                If close > 0 AndAlso a.Count = 3 Then
                    Dim rep As List(Of String) = Nothing
                    ' Only style 23 is rewritten. SQL Server's CONVERT takes many other styles,
                    ' but a convert with another style, or with only two arguments, is left in its
                    ' T-SQL form.
                    If k = "convert" AndAlso String.Concat(a(2)).Trim() = "23" Then
                        rep = New List(Of String) From {"date_format", "("} : rep.AddRange(a(1)) : rep.AddRange({",", "'%Y-%m-%d'", ")"})
                    ElseIf k = "dateadd" Then
                        Dim u = String.Concat(a(0)).Trim().ToLowerInvariant()
                        rep = New List(Of String) From {"date_add", "("} : rep.AddRange(a(2)) : rep.AddRange({",", " ", "interval", " ", "("})
                        rep.AddRange(a(1)) : rep.AddRange({")", " ", If(Units.ContainsKey(u), Units(u), u), ")"})
                    End If
                    If rep IsNot Nothing Then t.RemoveRange(i, close - i + 1) : t.InsertRange(i, rep)
                End If
            End If
            i += 1
        End While
        ' TOP n
        Dim wraps = 0
        i = 0
        While i < t.Count
            If t(i).ToLowerInvariant() = "top" AndAlso {"select", "distinct"}.Contains(Prev(t, i)) Then
                Dim j = NextAt(t, i), last = j
                ' The count is the single token after TOP or inside its brackets. SQL Server also
                ' allows an expression in the brackets and the PERCENT and WITH TIES options,
                ' which this stub does not translate.
                If j < t.Count AndAlso t(j) = "(" Then j = NextAt(t, j) : last = NextAt(t, j)
                Dim n = t(j)
                t.RemoveRange(i, last - i + 1)
                Dim e = i, d = 0
                While e < t.Count AndAlso Not (t(e) = ")" AndAlso d = 0)
                    If t(e) = "(" Then d += 1
                    If t(e) = ")" Then d -= 1
                    e += 1
                End While
                If e = t.Count Then
                    While t.Count > 0 AndAlso t.Last().Trim() = ""
                        t.RemoveAt(t.Count - 1)
                    End While
                    t.AddRange({" ", "limit", " ", n})
                Else
                    Dim s = t.FindLastIndex(i, Function(x) x.ToLowerInvariant() = "select"), o = s - 1
                    While o > 0 AndAlso t(o).Trim() = ""
                        o -= 1
                    End While
                    If o >= 0 AndAlso t(o) = "(" AndAlso Prev(t, o) = "in" Then
                        wraps += 1
                        t.InsertRange(e, {" ", "limit", " ", n, ")", " ", "_top" & wraps})
                        t.InsertRange(o + 1, {"select", " ", "*", " ", "from", " ", "("})
                    Else
                        t.InsertRange(e, {" ", "limit", " ", n, " "})
                    End If
                End If
            End If
            i += 1
        End While
    End Sub
End Module
