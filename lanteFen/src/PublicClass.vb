' Shared helpers for WinForms and DevExpress screens: picking grid rows and combo items by partial
' text, yes/no and notice boxes, cutting text to a display width, splitting file paths, friendly
' time labels, and turning stored text into HTML. The two database helpers each create their own
' DBOPYun, close and dispose it before returning, and return 0 or "" on failure. GetSubChar builds
' on SubChar, and the time labels build on the FormateDate formatters.
Imports DBOP247.common
Imports System.Windows.Forms
Imports System.Data
Imports System.data.SqlClient


''' <summary>
''' 公司共用的函数
''' </summary>
''' <remarks></remarks>
Public Class PublicClass
    'DATAGRID的选择，第一个参数是当前的DATAGRID,第二个参数关键字类型，第三个参数，为你传过来的关键字值
    Public Function SelectOP(ByVal DG As DataGrid, ByVal Type As String, ByVal Value As String) As Boolean
        ' Makes the first row whose Type column contains Value, ignoring case, the current and
        ' selected row, after unselecting the old current row. No return value is ever set, so the
        ' result is always False.
        Dim DT As New DataTable()
        Try
            If DG.VisibleRowCount = 0 Then Exit Function
            DT = DG.DataSource
            DG.UnSelect(DG.CurrentRowIndex)
            Dim i As Integer = 0
            For i = 0 To DT.Rows.Count - 1
                If CType(DT.DefaultView.Item(i).Item(Type), String).ToLower.IndexOf(Value.ToLower) > -1 Then
                    DG.CurrentRowIndex = i
                    DG.Select(DG.CurrentRowIndex)
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function
    '分字符串 substring_chinese "word" public shared
    Public Shared Function SubChar(ByVal s As String, ByVal length As Integer) As String
        'parameter length must >2
        If s = "" Then
        Else
            ' Counts display columns over the UTF-16LE bytes. Each even (low) byte adds one, and
            ' an odd (high) byte adds one more when it is non-zero, so codes below 256 count 1 and
            ' all others count 2. An empty or Nothing s returns Nothing.
            Dim importData As Byte() = System.Text.Encoding.Unicode.GetBytes(s)
            Dim Point As Integer
            Dim counter As Integer = 0
            Point = 0
            Do While Point < importData.GetLength(0) AndAlso counter < length
                If Point Mod 2 = 0 Then
                    counter += 1
                Else
                    If importData(Point) > 0 Then
                        counter += 1
                    End If
                End If
                Point += 1
            Loop

            ' An odd Point means the loop stopped just after a character's low byte. A wide
            ' character there is dropped and a narrow one kept: "ab中" with length 3 stops at 5,
            ' the high byte of 中 is non-zero, Point becomes 4 and the result is "ab"; "abc" with
            ' length 2 stops at 3, b's high byte is zero, Point becomes 4 and the result is "ab".
            If Not Point Mod 2 = 0 Then
                If importData(Point) > 0 Then
                    Point -= 1
                Else
                    Point += 1
                End If
            End If

            Return System.Text.Encoding.Unicode.GetString(importData, 0, Point)


        End If

    End Function
    ''' <summary>
    ''' Returns s when it fits; otherwise cuts it to length - 2 columns and adds "..", so the result
    ''' stays within length columns. For "abcdef" with length 4, SubChar gives "abcd", which is
    ''' shorter than s, so the result is "ab..". An empty or Nothing s returns Nothing.
    ''' </summary>
    Public Shared Function GetSubChar(ByVal s As String, ByVal length As Integer) As String
        '如果分后的字符串小于原有的长度那么就加两点
        If s = "" Then
        Else
            If s Is Nothing Then
                Exit Function
            End If
            Dim tmp As String = SubChar(s, length)
            If tmp Is Nothing Then Return s
            If tmp.Length < s.Length Then
                tmp = SubChar(s, length - 2)
                Return tmp + ".."
            Else
                Return s
            End If
        End If
    End Function
    '选择ComBobox的值用popmenu,参数只需要你当前的combobox
    Public Function SelectPopMenu(ByVal ControlName As DevExpress.XtraEditors.ComboBoxEdit)
        ' Selects the first item containing the typed text, ignoring case, and opens the drop-down
        ' even when nothing matches; empty text does nothing.
        Try
            If ControlName.Text.Length = 0 Then Exit Function
            Dim DTBs As String = ""
            Dim StrValue As String
            For Each StrValue In ControlName.Properties.Items
                DTBs = StrValue.ToString()
                If DTBs.ToLower.IndexOf(ControlName.Text.ToLower) >= 0 Then
                    ControlName.SelectedItem = StrValue
                    ControlName.ShowPopup()
                    Exit For
                Else
                    ControlName.ShowPopup()
                End If
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function
    Public Shared Function DeleteYesNo() As Boolean
        If MsgBox("是否确定删除？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Function DeleteSuccess() As Boolean
        MsgBox("删除成功！", MsgBoxStyle.SystemModal, "提示")
    End Function
    Public Shared Function GetBasicDtCol(ByVal dt As DataTable, ByVal searchColumnName As String, ByVal searchValue As String, ByVal getColumnName As String) As String
        '说明：外部传入datatable、要搜索的列名、要搜索的值、要获得的列名
        '返回：要获得的列名的值
        Dim strReturn As String = ""
        Dim rows As DataRow()
        ' Single quotes are doubled so the filter reads them as text, e.g. it's becomes = 'it''s'.
        ' Only the first matching row is read; no match gives "".
        rows = dt.Select(searchColumnName + " = '" + Replace(searchValue, "'", "''") + "'")
        If rows.Length > 0 Then
            strReturn = rows(0).Item(getColumnName)
        End If
        Return strReturn
    End Function
    Public Shared Function isDGSelected(ByVal dg As DataGrid) As Boolean
        '说明：判断datagrid中是否有被选择的行，如没有则返回false,有则返回true
        Dim dt As DataTable
        Dim isSelected As Boolean = False
        If dg.DataSource Is Nothing Then Exit Function '参数gridy.datasource=nothing时报错，如出现在下面select语句之前，不会报错，但会卡死。
        dt = dg.DataSource

        Dim i As Integer = 0
        ' Returns True at the first selected row index; an empty table or a Nothing data source
        ' gives False.
        For i = 0 To dt.Rows.Count - 1
            If dg.IsSelected(i) = True Then
                isSelected = True '有选择的行为真
                Exit For
            End If
        Next
        Return isSelected
    End Function
    Public Shared Function DeleteFromDGOnly(ByVal dg As DataGrid) '页面调用：DeleteFromDGOnly(DataGrid1)
        '说明：删除datagrid中被选择的进行，仅从界面上去掉，还要多几个步骤
        '返回：无
        If dg Is Nothing Then Exit Function
        Dim allDT As DataTable
        allDT = dg.DataSource
        Dim arr As New ArrayList()
        For i As Integer = 0 To allDT.Rows.Count - 1
            If dg.IsSelected(i) = True Then
                arr.Add(i)
            End If
        Next

        ' Deleting from the highest index down keeps the stored indices valid: with rows 1 and 3
        ' selected, removing 1 first would shift the old row 3 to index 2. AcceptChanges then
        ' drops the rows from the in-memory table instead of leaving them marked Deleted.
        For k As Integer = arr.Count - 1 To 0 Step -1
            allDT.DefaultView.Delete(arr(k))
        Next
        allDT.AcceptChanges()
        dg.DataSource = allDT

    End Function

    Public Shared Function GetFileName(ByVal totalPath As String) As String '传进一串路径输出路径 HelloW(c:/好/温暖.MID)=温暖
        ' Only a backslash splits folders, and the part before the last dot is returned:
        ' c:\music\song.mid gives song, archive.tar.gz gives archive.tar, and a name without a dot
        ' comes back whole.
        Dim allstr() As String = totalPath.Split("\")
        Dim cnt As Integer = allstr.Length
        Dim tmp As String = allstr(cnt - 1)
        Dim filenameLength As Integer = InStrRev(tmp, ".")
        Dim theFilename As String = ""
        If filenameLength = 0 Then
            theFilename = tmp
        Else
            theFilename = Left(tmp, filenameLength - 1)
        End If
        Return theFilename
    End Function
    Public Shared Function GetExtendName(ByVal totalPath As String) As String '传进一串路径输出路径 HelloW(c:/好/温暖.MID)=MID
        Dim s1() As String = totalPath.Split("\")
        Dim FileName As String = s1(s1.Length - 1) '得到带扩展名的文件名
        ' Returns the piece after the last dot: archive.tar.gz gives gz, while no dot, or a
        ' trailing dot, gives "".
        Dim s2() As String = FileName.Split(".")
        Dim ExtendName As String = ""
        If s2.Length = 1 Then
            ExtendName = ""
        Else
            ExtendName = s2(s2.Length - 1)
        End If
        Return ExtendName
    End Function
    Public Shared Function GetCountCache(ByVal typeno As Integer, ByVal tablename As String, ByVal selstr As String) As Integer
        ' Runs the GetCountCache stored procedure through DBOPYun.exeProc and reads the count from
        ' @itemCount. Any error is swallowed and 0 is returned.
        Dim resultVal As Integer = 0
        Dim Db As DBOPYun = New DBOPYun()
        Try
            Dim Cmd As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand

            Cmd.CommandText = "GetCountCache"
            '输入参数
            Cmd.Parameters.Add("@typeno", typeno)
            Cmd.Parameters.Add("@tablename", tablename)
            Cmd.Parameters.Add("@selstr", selstr)
            '输出参数
            Cmd.Parameters.Add("@itemCount", CObj(System.Data.DbType.Int32)).Direction = ParameterDirection.Output

            Db.exeProc(Cmd)
            resultVal = Cmd.Parameters("@itemCount").Value
        Catch ex As Exception
        End Try
        Db.close()
        Db.Dispose()
        Return resultVal
    End Function
    '将时间转化为当前流行的显示方式2007-01-01 12:00:00转化为 昨天 12:00
    Public Shared Function ShowDate(ByVal time As String) As String
        ' The last 5 characters of yyyy-MM-dd HH:mm are the 24-hour HH:mm. Today, yesterday and
        ' the day before get a word, and older dates get their yyyy-MM-dd: yesterday at 09:30
        ' gives " 昨天 09:30 ".
        Dim t As String = Microsoft.VisualBasic.Right(FormateDateToMinute(time), 5)
        Dim show As String
        If FormateDate(time) = Date.Today Then
            show = " 今天"
        ElseIf FormateDate(time) = Now.Date.AddDays(-1) Then
            show = " 昨天"
        ElseIf FormateDate(time) = Now.Date.AddDays(-2) Then
            show = " 前天"
        Else
            show = FormateDate(time)
        End If
        Return show & " " & t & " "

    End Function
    Public Shared Function ShowDateToMinute(ByVal time As String) As String
        '若不到一个小时显示为几分钟前，否则按今天，昨天，前天，2007-01-01 这种方式显示
        Dim t As String = Microsoft.VisualBasic.Right(FormateDateToMinute(time), 5)
        Dim show As String

        If FormateDate(time) = Date.Today Then
            ' DateDiff counts minute boundaries passed. Under 60 the day word is empty and the
            ' time becomes N分钟前, and results below 1, including times later today, show as 1.
            If DateDiff(DateInterval.Minute, CType(time, DateTime), Now) < 60 Then
                Dim temp As Integer = DateDiff(DateInterval.Minute, CType(time, DateTime), Now)
                show = ""
                If temp < 1 Then temp = 1
                t = temp & "分钟前"
            Else
                show = " 今天"

            End If

        ElseIf FormateDate(time) = Now.Date.AddDays(-1) Then
            show = " 昨天"
        ElseIf FormateDate(time) = Now.Date.AddDays(-2) Then
            show = " 前天"
        Else
            show = FormateDate(time)
        End If
        Return show & " " & t & " "

    End Function
    ''' <summary>
    ''' A string argument is converted to DateTime at the call, and text that doesn't parse throws.
    ''' </summary>
    Public Shared Function FormateDate(ByVal str As DateTime)
        Return Format(str, "yyyy-MM-dd")
    End Function
    Public Shared Function FormateDateToSecond(ByVal str As DateTime)
        Return Format(str, "yyyy-MM-dd HH:mm:ss")
    End Function
    Public Shared Function FormateDateToMinute(ByVal str As DateTime)
        Return Format(str, "yyyy-MM-dd HH:mm")
    End Function
    Public Shared Function GetCode(ByVal Str As String) As String '获取codeid
        Dim dt As New DataTable
        Dim Db As New DBOPYun()
        Dim code As String

        Try
            ' A single UPDATE with OUTPUT inserted.* bumps codeid for that CodeType and returns
            ' the updated row, so the increment and the read happen in one statement. The code
            ' joins the row's third column with its fourth as text; no row, or any error, gives
            ' "".
            Dim sql As String = "update [braririx].dbo.codeadm set codeid= codeid+1 output inserted.* where  CodeType ='" + Replace(Str, "'", "''") + "'"
            dt = Db.search(sql).Tables(0)
            If dt.Rows.Count > 0 Then

                code = dt.Rows(0).Item(2) + CStr(dt.Rows(0).Item(3))

            Else
                code = ""
            End If
        Catch ex As Exception
            code = ""
        End Try
        Db.close()
        Db.Dispose()
        Return code
    End Function
    '网站文本转换
    Public Shared Function TextTransUrl(ByVal str As String) As String
        ' Newlines become <br/>, and the &lt; and &gt; entities are decoded so that tags in the
        ' text take effect.
        str = str.Replace(vbNewLine, "<br/>")
        str = str.Replace("&lt;", "<")
        str = str.Replace("&gt;", ">")
        ' &amp; is decoded last, so "&amp;lt;" ends as "&lt;" rather than "<".
        str = str.Replace("&amp;", "&")
        ' Every space becomes &nbsp;, and the lines below put plain spaces back after the listed
        ' tag names and before the listed attributes.
        str = str.Replace(" ", "&nbsp;")
        str = str.Replace("<img&nbsp;", "<img ")
        str = str.Replace("&nbsp;src", " src")
        str = str.Replace("&nbsp;onload", " onload")
        str = str.Replace("&nbsp;onload", " onload")
        str = str.Replace("<font&nbsp;", "<font ")
        str = str.Replace("<a&nbsp;", "<a ")
        str = str.Replace("<A&nbsp;", "<a ")

        str = str.Replace("&nbsp;class=", " class=")
        str = str.Replace("&nbsp;target=", " target=")
        str = str.Replace("&nbsp;href=", " href=")

        str = str.Replace("<div&nbsp;", "<div ")
        str = str.Replace("&nbsp;onclick", " onclick")
        str = str.Replace("&nbsp;id", " id")

        ' These run after decoding, so they match the decoded >. The curly quotes are stripped
        ' only afterwards, since removing them first would stop the line above from matching.
        ' &quot; is never decoded, so the second form matches as stored.
        str = str.Replace("onload=’javascript:if(this.width>580)this.width=580’", "")
        str = str.Replace("onload=&quot;javascript:if(this.width>780)this.width=780&quot;", "")
        str = str.Replace("‘", "")
        str = str.Replace("’", "")
        Return str
    End Function
    '网站文本转换结束

    ''' <summary>
    ''' Starts a web address as Process.Start(fileName, arguments) does (the address, or iexplore.exe with
    ''' it); where that fails (Mono can't shell-open an address: Win32Exception) the address goes to
    ''' xdg-open, the desktop's way to its browser.
    ''' </summary>
    Public Shared Sub OpenUrl(ByVal fileName As String, Optional ByVal arguments As String = Nothing)
        Try
            System.Diagnostics.Process.Start(fileName, arguments)
        Catch ex As System.ComponentModel.Win32Exception
            ' When arguments is given it holds the address and goes to xdg-open alone; otherwise
            ' fileName is the address. Exceptions other than Win32Exception propagate.
            System.Diagnostics.Process.Start("xdg-open", If(arguments, fileName))
        End Try
    End Sub
End Class
