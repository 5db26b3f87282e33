' String helpers for input cleanup and validation, all shared and working only on their arguments.
' LeftStr and RightStr run ReplaceYH before splitting, and Vaild reports a failed check to the
' user itself with a message box.
Imports System.Text.RegularExpressions

Public Class StrOp
    Public Shared Function ReadSpreadMan(ByVal Str As String) As String
        ' Returns the leading digits: "123abc" gives "123" and "123456" gives all six. If the
        ' first seven characters are all digits, the return at i = 6 hands back the still-empty
        ' Str1, so "1234567" gives "". Empty text or a leading non-digit also gives "".
        Dim Str1 As String = ""
        Dim i As Integer
        Dim str2 As String
        For i = 0 To Str.Length - 1
            str2 = Str.Substring(i, 1)
            If Not IsNumeric(str2) Then
                Exit For
            End If
            If i = 6 Then
                Return Str1
            End If
        Next
        Str1 = Str.Substring(0, i)
        Return Str1
    End Function
    Public Shared Function ReplaceYH(ByVal Str As String) As String
        If Str Is Nothing Then
            Return ""
        Else
            Return Replace(Str, "'", "’")
        End If
    End Function
    Public Shared Function LeftStr(ByVal str As String) As String
        str = ReplaceYH(str)
        ' InStr is 1-based and returns 0 when there is no slash. For "ab/cd" it returns 3, so
        ' LeftStr returns "ab" and RightStr returns the last 5 - 3 = 2 characters, "cd". Only the
        ' first slash splits: "a/b/c" gives "a" and "b/c".
        Dim Char_out As String = InStr(str, "/")
        If Char_out > 0 Then
            Return Left(str, Char_out - 1)
        Else
            If str Is Nothing Then
                Return ""
            Else
                Return str
            End If
        End If
    End Function
    Public Shared Function RightStr(ByVal str As String) As String
        str = ReplaceYH(str)
        Dim Char_out As String = InStr(str, "/")
        If Char_out > 0 Then
            Return Right(str, str.Length - Char_out)
        Else
            If str Is Nothing Then
                Return ""
            Else
                Return str
            End If
        End If
    End Function
    Public Shared Function TransTitle(ByVal str As String)
        ' A run of exactly two spaces is kept, while three or more collapse to one: in "a   b" the
        ' space after the first one is removed until the next character is b, leaving "a b". A
        ' two-space run at the very end stays as it is.
        Dim i As Integer = str.IndexOf("  ")
        Do While i <> -1
            If i + 2 >= str.Length Then
                Exit Do
            End If
            Dim s1 As String = str.Substring(i + 2, 1)
            Do Until s1 <> " "
                str = str.Remove(i + 1, 1)
                If i + 1 >= str.Length Then
                    Exit Do
                End If
                s1 = str.Substring(i + 1, 1)
            Loop
            i = str.IndexOf("  ", i + 1)
        Loop
        Return str
    End Function
    Public Shared Function InitComBox(ByRef box As DevExpress.XtraEditors.ComboBoxEdit, ByVal dt As DataTable, ByVal j As Integer)
        If dt Is Nothing Then Exit Function
        ' The items are replaced by column j of every row, in table order; a Nothing table leaves
        ' the box untouched.
        box.Properties.Items.Clear()
        box.SelectedIndex = 0
        For irow As Int16 = 0 To dt.Rows.Count - 1
            box.Properties.Items.Add(dt.Rows(irow).Item(j))
        Next
    End Function
    Public Shared Function UrlFilter(ByVal InText As String) As String
        Try
            If InText = "" Then Return ""
            ' Each keyword is removed wherever it occurs, even inside other words, and finding any
            ' keyword also lowercases the whole text: "SELECT Name" becomes " name" and
            ' "selection" becomes "ion". Text with no keyword keeps its case.
            Dim strSql As String = "exec|insert|delete|update|master|truncate|declare|select|object|applet|join|union"
            Dim strRegex() As String = strSql.Split(New Char() {"|"c})
            Dim item As String
            For Each item In strRegex
                If InText.ToLower.IndexOf(item) > -1 Then InText = InText.ToLower.Replace(item, "")
            Next
            Return InText
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    Public Shared Function Vaild(ByVal str As String, ByVal flag As Integer, ByVal msgstr As String) As Boolean
        Dim ValidStr As String
        ' flag 0 matches 15 digits, or 17 digits plus a digit or capital X; 1 matches 11
        ' characters starting with 1; 2 an email shape; 3 letters only; 4 runs of 7, 8, 10 or 11
        ' digits or several hyphenated phone layouts; 5 takes 5 to 15 digits with no leading zero;
        ' 6, 7 and 8 take 6–20, 3–20 and 1–20 letters or digits. Any other flag leaves the pattern
        ' Nothing and the Regex constructor throws.
        Select Case flag
            Case 0
                ValidStr = "^(\d{15}|\d{17}[X0-9])$"
            Case 1
                ValidStr = "^1[3|4|5|8][0-9]\d{8}$"
            Case 2
                ValidStr = "^\w+([\-+.]\w+)*@\w+([\-.]\w+)*\.\w+([\-.]\w+)*$"
            Case 3
                ValidStr = "^[A-Za-z]+$"
            Case 4
                ValidStr = "^(\d{11})$|^(\d{10})$|^((\d{7,8})|(\d{4}|\d{3})-(\d{7,8})|" & _
                "(\d{4})-(\d{3})-(\d{3})|(\d{3})-(\d{3})-(\d{4})|" & _
                "(\d{3})-(\d{2})-(\d{5})|(\d{4}|\d{3})-(\d{7,8})-(\d{4}|\d{3}|\d{2}|\d{1})|(\d{7,8})-(\d{4}|\d{3}|\d{2}|\d{1}))$"
            Case 5
                ValidStr = "^[1-9][0-9]{4,14}$"
            Case 6
                ValidStr = "^[A-Za-z0-9]{6,20}$"
            Case 7
                ValidStr = "^[A-Za-z0-9]{3,20}$"
            Case 8
                ValidStr = "^[A-Za-z0-9]{1,20}$"
        End Select

        Dim Reg As New Regex(ValidStr)
        ' A mismatch shows msgstr with the format message and returns False; a match returns True
        ' without a message.
        If Reg.IsMatch(str) Then
            Return True
        Else
            MsgBox(msgstr + "输入格式不正确!", MsgBoxStyle.OKOnly, "56云提示")
            Return False
        End If

    End Function
    Public Shared Function IsExistStation(ByVal str As String) As String
        Dim a() As String
        ' Keeps each comma-separated piece that exactly equals one of the listed names, in input
        ' order and with repeats kept; pieces with surrounding spaces don't match. "北京,abc,上海"
        ' gives "北京,上海", and no match gives "".
        Dim c As String = "安徽,澳门,北京,重庆,福建,广东,甘肃,广西,贵州,河北,湖北,黑龙江,海南,河南,湖南,吉林,江苏,江西,辽宁,内蒙古,宁夏,青海,四川,山东,上海,山西,陕西,天津,台湾,香港,新疆,西藏,云南,浙江"
        Dim Str_Exist As String = ""
        a = c.Split(","c) '全国省市

        Dim b() As String
        b = str.Split(","c) '过滤数组

        Dim i, j, k As Integer

        For j = 0 To b.Length - 1  '过滤

            For k = 0 To a.Length - 1 '查询

                If b(j) = a(k) Then
                    Str_Exist = CType(IIf(Str_Exist = "", b(j), Str_Exist & "," & b(j)), String)
                    Exit For
                End If
            Next
        Next
        Return Str_Exist
    End Function
    Public Shared Function GetStation(ByVal str As String) As String
        Dim sa() As String
        Dim AllStation As String = "安徽,澳门,北京,重庆,福建,广东,甘肃,广西,贵州,河北,湖北,黑龙江,海南,河南,湖南,吉林,江苏,江西,辽宁,内蒙古,宁夏,青海,四川,山东,上海,山西,陕西,天津,台湾,香港,新疆,西藏,云南,浙江"
        Dim Str_Exist As String = ""
        Dim i As Integer
        sa = AllStation.Split(","c) '全国省市
        For i = 0 To sa.Length - 1
            ' The first listed name found anywhere in str wins, by list order rather than by
            ' position in str: text naming 上海 before 北京 returns 北京, because 北京 comes earlier in
            ' the list. No match gives "".
            If str.IndexOf(sa(i)) > -1 Then
                Str_Exist = sa(i)
                Exit For
            End If
        Next
        Return Str_Exist
    End Function
    Public Shared Function ToDBC(ByVal input As String) As String
        Dim c() As Char = input.ToCharArray()
        For i As Integer = 0 To c.Length - 1
            ' 12288 is U+3000, the ideographic space. Codes 65281 to 65374 are the full-width
            ' forms of ASCII 33 to 126 and drop by 65248, so full-width Ａ (65313) becomes A (65).
            ' All other characters stay as they are.
            If AscW(c(i)) = 12288 Then  '全角空格转半角
                c(i) = " "c
            End If
            If AscW(c(i)) > 65280 AndAlso AscW(c(i)) < 65375 Then c(i) = ChrW(AscW(c(i)) - 65248)
        Next
        Return New String(c)
    End Function
End Class
