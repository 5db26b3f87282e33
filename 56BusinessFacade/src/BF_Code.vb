Imports _tortaRel
Imports _lanteFen

''' <summary>
''' Stores small login and settings values as UTF-8 text files whose names are relative to the
''' process's current directory, and mirrors some of them to database tables through the DA_
''' classes. Apart from the file open in ReadVersion, every public member catches its own exceptions
''' and shows Err.Description in a message box. A Function that fails that way then returns its
''' type's default: Nothing for String, False for Boolean.
''' </summary>
Public Class BF_Code

    ''' <summary>
    ''' Overwrites loginu.ini with the single line "username|logintype". ReadUsername hands the pair
    ''' back as one string, so a pipe inside username would make any later split on "|" ambiguous.
    ''' </summary>
    Public Sub SaveUsername(ByVal username As String, ByVal logintype As String)
        Try
            Dim sw As New System.IO.StreamWriter("loginu.ini", False, System.Text.Encoding.UTF8)
            sw.Write(username & "|" & logintype)
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the whole file content untrimmed, including the "|" separator. A missing, empty or
    ''' whitespace-only file gives "".
    ''' </summary>
    Public Function ReadUsername() As String
        Try
            If System.IO.File.Exists("loginu.ini") = False Then
                Return ""
            End If
            Dim sr As New System.IO.StreamReader("loginu.ini", System.Text.Encoding.UTF8)
            Dim val As String = sr.ReadToEnd()
            If val.Trim = "" OrElse val Is Nothing Then
                sr.Close()
                Return ""
            End If
            sr.Close()
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Stores the flag exactly as given, overwriting loginh.ini.
    ''' </summary>
    Public Sub SaveNoviceHelp(ByVal isFirst As String)
        Try
            Dim sw As New System.IO.StreamWriter("loginh.ini", False, System.Text.Encoding.UTF8)
            sw.Write(isFirst)
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Defaults to "1" when the file is absent or empty, so a missing file reads the same as a
    ''' stored "1".
    ''' </summary>
    Public Function ReadNoviceHelp() As String
        Try
            If System.IO.File.Exists("loginh.ini") = False Then
                Return "1"
            End If
            Dim val As String
            Dim sr As New System.IO.StreamReader("loginh.ini", System.Text.Encoding.UTF8)
            val = sr.ReadToEnd()
            ' Unlike the other readers this test has no Trim, so a file holding only spaces or a
            ' line break is returned as is.
            If val = "" OrElse val Is Nothing Then
                sr.Close()
                Return "1"
            End If
            sr.Close()
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' An empty password is written as an empty file, which ReadPassword then reports as "". Any
    ''' other password is passed through Encrypt with a fixed key before overwriting loginp.ini.
    ''' </summary>
    Public Sub SavePassword(ByVal password As String)
        Try
            If password <> "" Then password = Encrypt(password, "lanlerel")
            Dim sw As New System.IO.StreamWriter("loginp.ini", False, System.Text.Encoding.UTF8)
            sw.Write(password)
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Public Function ReadPassword() As String
        Try
            If System.IO.File.Exists("loginp.ini") = False Then
                Return ""
            End If
            Dim val As String
            Dim sr As New System.IO.StreamReader("loginp.ini", System.Text.Encoding.UTF8)
            val = sr.ReadToEnd()
            ' Decrypts only non-empty content, matching SavePassword, which encrypts only
            ' non-empty input. Decrypt undoes Encrypt only when both are given the same key
            ' string.
            If val <> "" Then val = Decrypt(val, "lanlerel")
            If val = "" Or val Is Nothing Then
                sr.Close()
                Return ""
            End If
            sr.Close()
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Stores the text as given, overwriting exitrem.ini.
    ''' </summary>
    Public Sub SaveExitRem(ByVal str As String)
        Try
            Dim sw As New System.IO.StreamWriter("exitrem.ini", False, System.Text.Encoding.UTF8)
            sw.Write(str)
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns exitrem.ini untrimmed, or "" when it is missing or blank.
    ''' </summary>
    Public Function ReadExitRem() As String
        Try
            If System.IO.File.Exists("exitrem.ini") = False Then
                Return ""
            End If
            Dim sr As New System.IO.StreamReader("exitrem.ini", System.Text.Encoding.UTF8)
            Dim val As String = sr.ReadToEnd()
            If val.Trim = "" OrElse val Is Nothing Then
                sr.Close()
                Return ""
            End If
            sr.Close()
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Writes the station text exactly as passed, normally a comma list of names, overwriting
    ''' logins.ini. SaveStationToDB and ReadStationFromDB both call it so the file follows what they
    ''' store or read.
    ''' </summary>
    Public Sub SaveStationToINI(ByVal station As String)
        Try
            Dim sw As New System.IO.StreamWriter("logins.ini", False, System.Text.Encoding.UTF8)
            sw.Write(station)
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Maps comma-separated station names to their ids, stores the ids on the user row for mob,
    ''' then caches the names locally. Example: "A,B" gives the condition in ('A','B'); if the query
    ''' returns ids 7 and 9, stations becomes "7,9" and stationno becomes "7".
    ''' </summary>
    Public Sub SaveStationToDB(ByVal station As String, ByVal mob As String)
        Try
            Dim ids As String = ""
            Dim id As String = ""
            Dim sbll As New DA_UserInfo
            If station <> "" Then
                Dim da As New DA_StationInfo
                ' Names are not trimmed here, so " B" after a comma-space is looked up with its
                ' leading space.
                Dim vals() As String = station.Split(","c)
                Dim condstr As String = ""
                For i As Integer = 0 To vals.Length - 1
                    If i = 0 Then
                        condstr = "'" & SqlEscape(vals(i)) & "'"
                    Else
                        condstr = condstr & ",'" & SqlEscape(vals(i)) & "'"
                    End If
                Next

                ' The order argument is empty, so which id ends up first, and so in stationno,
                ' follows the order in which da.Info returns the rows.
                Dim dt As DataTable = da.Info("id", " and station in (" & condstr & ") ", "")
                For i As Integer = 0 To dt.Rows.Count - 1
                    If i = 0 Then
                        id = dt.Rows(i)(0)
                        ids = dt.Rows(i)(0)
                    Else
                        ids = ids & "," & dt.Rows(i)(0)
                    End If
                Next
            End If
            ' An empty station skips the lookup and clears both stations and stationno. Only rows
            ' with isdel=0 are changed, and the time comes from the database server's getdate().
            sbll.Update(" stations='" & SqlEscape(ids) & "',stationno='" & SqlEscape(id) & "',stationssettime=getdate() ", " isdel=0 and mob = '" & SqlEscape(mob) & "' ")
            ' Runs after the update, so if the update throws, logins.ini keeps its previous
            ' content.
            SaveStationToINI(station)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of SaveStationToDB. It takes the first user row for mob, maps its stored id list
    ''' back to station names, rewrites logins.ini with them and returns the comma-joined names.
    ''' When no user row exists it returns "" and leaves the file untouched.
    ''' </summary>
    Public Function ReadStationFromDB(ByVal mob As String) As String
        Try
            Dim vals As String = ""
            Dim sbll As New DA_UserInfo
            ' This lookup has no isdel filter, unlike the update in SaveStationToDB.
            Dim dt1 As DataTable = sbll.Info("stations", " and mob = '" & SqlEscape(mob) & "'", "")
            If dt1.Rows.Count > 0 Then
                Dim da As New DA_StationInfo
                Dim ids As String = dt1.Rows(0)(0)
                Dim idvals() As String = ids.Split(","c)
                Dim condstr As String = ""
                For i As Integer = 0 To idvals.Length - 1
                    If i = 0 Then
                        ' Trimming handles a list such as "7, 9". An empty stored list splits into
                        ' one empty item and gives in (''), which yields no names unless a station
                        ' has an empty id; vals is then "" and logins.ini is overwritten with "".
                        condstr = "'" & SqlEscape(idvals(i).Trim()) & "'"
                    Else
                        condstr = condstr & ",'" & SqlEscape(idvals(i).Trim()) & "'"
                    End If
                Next
                ' The names come back in the order the query returns them, not necessarily the
                ' order of the stored ids.
                Dim dt As DataTable = da.Info("station", " and id in (" & condstr & ") ", "")

                For i As Integer = 0 To dt.Rows.Count - 1
                    If i = 0 Then
                        vals = dt.Rows(i)(0)
                    Else
                        vals = vals & "," & dt.Rows(i)(0)
                    End If
                Next

                SaveStationToINI(vals)
            End If
            Return vals
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Returns the cached comma list untrimmed, or "" when logins.ini is missing or blank; no
    ''' database access happens here.
    ''' </summary>
    Public Function ReadStationFromINI() As String
        Try
            If System.IO.File.Exists("logins.ini") = False Then
                Return ""
            End If
            Dim sr As New System.IO.StreamReader("logins.ini", System.Text.Encoding.UTF8)
            Dim val As String = sr.ReadToEnd()
            If val.Trim = "" OrElse val Is Nothing Then
                sr.Close()
                Return ""
            End If
            sr.Close()
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' The file name embeds mob, so each mobile number keeps its own file. The fields are joined
    ''' with "|" in the order mob, name, tel, qq.
    ''' </summary>
    Public Sub SaveLinkInfo(ByVal mob As String, ByVal name As String, ByVal tel As String, ByVal qq As String)
        Try
            Dim sw As New System.IO.StreamWriter("linkinfo_" & mob & ".ini", False, System.Text.Encoding.UTF8)
            sw.Write(mob & "|" & name & "|" & tel & "|" & qq)
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the raw pipe-joined string; splitting it into fields is left to the caller.
    ''' </summary>
    Public Function ReadLinkInfo(ByVal mob As String) As String
        Try
            If System.IO.File.Exists("linkinfo_" & mob & ".ini") = False Then
                Return ""
            End If
            Dim sr As New System.IO.StreamReader("linkinfo_" & mob & ".ini", System.Text.Encoding.UTF8)
            Dim val As String = sr.ReadToEnd()
            If val.Trim = "" OrElse val Is Nothing Then
                sr.Close()
                Return ""
            End If
            sr.Close()
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Stores the text as given, overwriting spreadinfo.ini.
    ''' </summary>
    Public Sub SaveSpreadMan(ByVal spreadman As String)
        Try
            Dim sw As New System.IO.StreamWriter("spreadinfo.ini", False, System.Text.Encoding.UTF8)
            sw.Write(spreadman)
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns spreadinfo.ini untrimmed, or "" when it is missing or blank.
    ''' </summary>
    Public Function ReadSpreadMan() As String
        Try
            If System.IO.File.Exists("spreadinfo.ini") = False Then
                Return ""
            End If
            Dim sr As New System.IO.StreamReader("spreadinfo.ini", System.Text.Encoding.UTF8)
            Dim val As String = sr.ReadToEnd()
            If val.Trim = "" OrElse val Is Nothing Then
                sr.Close()
                Return ""
            End If
            sr.Close()
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' The reader is opened outside the Try, so an error while opening version.txt reaches the
    ''' caller instead of a message box. The Finally closes the reader on every path after that,
    ''' including both Returns.
    ''' </summary>
    Public Function ReadVersion() As String
        Dim sr As System.IO.StreamReader

        If System.IO.File.Exists("version.txt") = False Then
            Return ""
        End If

        sr = New System.IO.StreamReader("version.txt", System.Text.Encoding.UTF8)

        Try
            Dim val As String = sr.ReadToEnd()
            If val.Trim = "" OrElse val Is Nothing Then
                Return ""
            Else
                Return val
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            sr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Two stages, undone by Decrypt in reverse order. First the text is scrambled by reversing
    ''' each half when its length is even, then each character is XORed with the key, cycling
    ''' through the key.
    ''' </summary>
    Private Function Encrypt(ByVal PassWord As String, ByVal Key As String) As String
        '/*
        ' 简单的加密程序～～
        ' 变量说明:
        ' PassWord -> 密码
        ' Key -> 用来加密的密码钥匙
        ' */
        Dim i As Integer
        Dim Key_Pos As Integer
        Dim char_Key As String
        Dim Char_Pas As String
        Dim Result As String

        Key_Pos = 1
        ' Example: "abcd" becomes "ba" + "dc" = "badc", while an odd-length "abc" is left
        ' unchanged. Len/2 is a Double here, but it is exact for even lengths.
        If (Len(PassWord) Mod 2) = 0 Then
            Dim temp1 As String
            Dim temp2 As String
            temp1 = StrReverse(Left(PassWord, (Len(PassWord) / 2)))
            temp2 = StrReverse(Right(PassWord, (Len(PassWord) / 2)))
            PassWord = temp1 + temp2
        End If

        For i = 1 To Len(PassWord)

            Char_Pas = Mid(PassWord, i, 1)

            char_Key = Mid(Key, Key_Pos, 1)

            ' XORs the character codes and turns the result back into a character; Asc and Chr use
            ' the ANSI code page. Result starts as Nothing, which concatenation treats as "".
            Result = Result + Chr(Asc(Char_Pas) Xor Asc(char_Key))
            ' Key_Pos cycles through 1..Len(Key): after the last key character it is reset to 0
            ' and then incremented to 1. With an 8-character key, the 9th character of the text
            ' uses key character 1 again.
            If Key_Pos = Len(Key) Then
                Key_Pos = 0
            End If
            Key_Pos = Key_Pos + 1
        Next

        Return Result
    End Function

    ''' <summary>
    ''' XOR with the same key stream is its own inverse, so the loop first restores the scrambled
    ''' text. Reversing each half a second time then restores the original, because the length is
    ''' unchanged. Example: "badc" becomes "abcd".
    ''' </summary>
    Private Function Decrypt(ByVal PlainStr As String, ByVal Key As String)
        '/*
        ' 简单的解密程序~
        ' PlainStr -- 加密后的密码
        ' Key  -- 密钥--
        ' */
        Dim i As Integer
        Dim Key_Pos As Integer
        Dim char_Plain, char_Key As String
        Dim Result As String

        Key_Pos = 1

        For i = 1 To Len(PlainStr)

            char_Plain = Mid(PlainStr, i, 1)

            char_Key = Mid(Key, Key_Pos, 1)

            Result = Result + Chr(Asc(char_Plain) Xor Asc(char_Key))
            If Key_Pos = Len(Key) Then
                Key_Pos = 0
            End If
            Key_Pos = Key_Pos + 1
        Next

        ' This step must come after the XOR because Encrypt scrambled the text before XORing it.
        If (Len(Result) Mod 2) = 0 Then
            Dim temp1 As String
            Dim temp2 As String
            temp1 = StrReverse(Left(Result, (Len(Result) / 2)))
            temp2 = StrReverse(Right(Result, (Len(Result) / 2)))
            Result = temp1 + temp2
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Doubles every single quote, so O'Neil becomes O''Neil, for the '...' literals the callers
    ''' build into SQL text. Nothing is returned unchanged.
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes weblog.html as a list with one li per row. dt must have nick, optime and content
    ''' columns; nick and content are HTML-encoded and optime is formatted by PublicClass.ShowDate.
    ''' </summary>
    Public Sub SaveWebInfo(ByVal dt As DataTable)
        Try
            Dim val As String
            Dim sw As New System.IO.StreamWriter("weblog.html", False, System.Text.Encoding.UTF8)
            sw.WriteLine("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=gb2312"">")
            sw.WriteLine("<title>56云平台</title>")
            sw.WriteLine("<style>")
            sw.WriteLine("body,div,p,ul,li,form{margin:0 auto;padding:0;border:0;}")
            sw.WriteLine("ul,li{list-style:none;list-style-type:none;}")
            sw.WriteLine("body{ font:12px/1.5 ""宋体"",""Lucida Grande"",Helvetica,Tahoma,Arial,sans-serif; }")
            sw.WriteLine(".state_show{ float:left; width:360px; height:200px; text-align:left; overflow:hidden;}")
            sw.WriteLine(".state_show .state_l{ float:left; width:360px;  height:200px; margin-top:8px; display:inline; font-size:12px; overflow:hidden;}")
            sw.WriteLine(".state_show .state_l li{ float:left; width:355px; height:26px; border-bottom:1px dotted #ccc; overflow:hidden;}")
            sw.WriteLine(".state_show .state_l .c_color1{ color:#820000;}")
            sw.WriteLine(".clear{ dipslay:block!important; float:none!important; clear:both; width:auto!important; height:0; margin:0 auto!important; padding:0!important; font-size:0; line-height:0; overflow:hidden;}")
            sw.WriteLine("</style></head>")
            sw.WriteLine("<body>")
            sw.WriteLine("<div class=""state_show"">")
            sw.WriteLine("<div class=""state_l"" id=""items"">")
            sw.WriteLine("<div id=""items1"">")
            sw.WriteLine("<ul>")
            Dim row As DataRow
            For i As Integer = 0 To dt.Rows.Count - 1
                row = dt.Rows(i)
                ' Convert.ToString turns a DBNull nick or content into "" before encoding.
                val = "<li><a>" & System.Net.WebUtility.HtmlEncode(Convert.ToString(row("nick"))) & "</a> 于 " & PublicClass.ShowDate(row("optime"))
                val += "发布了一条<span class='c_color1'>" & System.Net.WebUtility.HtmlEncode(Convert.ToString(row("content"))) & "</span></li>"
                sw.WriteLine(val)
                row = Nothing
            Next
            sw.WriteLine("</ul>")
            sw.WriteLine("</div>")
            sw.WriteLine("<div id=""items2""></div>")
            sw.WriteLine("</div>")
            sw.WriteLine("<div class=""clear""></div>")
            sw.WriteLine("</div>")
            sw.WriteLine("<script language=""javascript"" type=""text/javascript"" src=""http://www.cloudportal.example/portal/js/index/scrollTop.js""></script>")
            sw.WriteLine("</div>")
            sw.WriteLine("</body></html>")
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps a caller-supplied HTML fragment in a fixed 625px-wide page saved at filename. The
    ''' content is written unencoded, so the caller must pass markup.
    ''' </summary>
    Public Sub SaveYunNewsInfo(ByVal filename As String, ByVal content As String)
        Try
            Dim sw As New System.IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)

            sw.WriteLine("<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")

            sw.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            sw.WriteLine("<head><meta http-equiv=""x-ua-compatible"" content=""ie=7"" />")
            sw.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            sw.WriteLine("<style>")
            sw.WriteLine("*{ margin:0; padding:0;}")
            sw.WriteLine("body,div,p,img{margin:0 auto;padding:0;border:0;}")
            sw.WriteLine("body{ font:12px/1.5 ""宋体"",""Lucida Grande"",Helvetica,Tahoma,Arial,sans-serif; color:#1f3a87; text-align:center;}")
            sw.WriteLine("img{list-style:none;list-style-type:none; border:none; text-align:center;}")
            sw.WriteLine(".detail_bg{ float:left; width:625px;overflow-y:scroll;}")
            sw.WriteLine(".detail_bg .detail_all{ float:left; width:570px; margin-left:20px; margin-top:20px; display:inline; text-align:left; font-size:14px; color:#333; line-height:22px; padding-bottom:20px; overflow:hidden; }")
            sw.WriteLine(".reply{ float:left; width:570px; margin-left:20px; margin-top:40px; display:inline; padding-bottom:40px; overflow:hidden;}")
            sw.WriteLine(".reply .title{ float:left; width:570px; height:28px; background:#f6f6f6; border-bottom:1px solid #c2d5e3; text-align:left;font-size:14px; overflow:hidden;}")
            sw.WriteLine(".reply .title span{ padding-left:8px; font-weight:bold; color:#2c2c2c; line-height:28px;}")
            sw.WriteLine(".reply .e_info{ float:left; width:570px; margin-top:10px; overflow:hidden;}")
            sw.WriteLine(".reply .e_top{ float:left; width:570px; height:30px; text-align:left; overflow:hidden;}")
            sw.WriteLine(".reply .user{ float:left; width:380px; padding-left:8px; color:#08d; font-weight:bold; font-size:12px; overflow:hidden;}")
            sw.WriteLine(".reply .time{ float:right; width:180px; color:#999; line-height:22px; text-align:right; overflow:hidden;}")
            sw.WriteLine(".reply .word{ float:left; width:562px; padding-left:8px; color:#333; font-size:14px; line-height:22px; text-align:left; overflow:hidden;}")
            sw.WriteLine(".reply .line_d{ float:left; width:570px; height:1px; margin-top:8px; border-top:1px dotted #c2d5e3; overflow:hidden;}")
            sw.WriteLine("</style></head>")

            sw.WriteLine("<body>")
            sw.WriteLine("<div class=""detail_bg""  id=""t_content"">")
            sw.WriteLine("<div class=""detail_all""> ")
            sw.WriteLine(content)
            sw.WriteLine("</div>")

            ' Inline script that caps t_content at 480px. Taller content gets a fixed height with
            ' the CSS overflow-y scroll and 10px of bottom padding; shorter content has its
            ' overflow hidden so no scroll bar shows.
            sw.WriteLine("<script>")
            sw.WriteLine("if(document.getElementById('t_content').clientHeight>480){")
            sw.WriteLine("document.getElementById('t_content').style.paddingBottom = '10px';")
            sw.WriteLine("document.getElementById('t_content').style.height = '480px';")
            sw.WriteLine("}else{document.getElementById('t_content').style.overflow = 'hidden';}")
            sw.WriteLine("</script>")

            sw.WriteLine("</body></html>")

            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same wrapper as SaveYunNewsInfo, but with widths of 730/690px and without the t_content id
    ''' or the height-cap script.
    ''' </summary>
    Public Sub SaveNewsInfo(ByVal filename As String, ByVal content As String)
        Try
            Dim sw As New System.IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)

            sw.WriteLine("<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")

            sw.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            sw.WriteLine("<head><meta http-equiv=""x-ua-compatible"" content=""ie=7"" />")
            sw.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            sw.WriteLine("<style>")
            sw.WriteLine("*{ margin:0; padding:0;}")
            sw.WriteLine("body,div,p,img{margin:0 auto;padding:0;border:0;}")
            sw.WriteLine("body{ font:12px/1.5 ""宋体"",""Lucida Grande"",Helvetica,Tahoma,Arial,sans-serif; color:#1f3a87; text-align:center;}")
            sw.WriteLine("img{list-style:none;list-style-type:none; border:none; text-align:center;}")
            sw.WriteLine(".detail_bg{ float:left; width:730px;}")
            sw.WriteLine(".detail_bg .detail_all{ float:left; width:690px; margin-left:20px; margin-top:20px; display:inline; text-align:left; font-size:14px; color:#333; line-height:22px; padding-bottom:20px; overflow:hidden; }")
            sw.WriteLine(".reply{ float:left; width:690px; margin-left:20px; margin-top:40px; display:inline; padding-bottom:40px; overflow:hidden;}")
            sw.WriteLine(".reply .title{ float:left; width:690px; height:28px; background:#f6f6f6; border-bottom:1px solid #c2d5e3; text-align:left;font-size:14px; overflow:hidden;}")
            sw.WriteLine(".reply .title span{ padding-left:8px; font-weight:bold; color:#2c2c2c; line-height:28px;}")
            sw.WriteLine(".reply .e_info{ float:left; width:690px; margin-top:10px; overflow:hidden;}")
            sw.WriteLine(".reply .e_top{ float:left; width:690px; height:30px; text-align:left; overflow:hidden;}")
            sw.WriteLine(".reply .user{ float:left; width:500px; padding-left:8px; color:#08d; font-weight:bold; font-size:12px; overflow:hidden;}")
            sw.WriteLine(".reply .time{ float:right; width:180px; color:#999; line-height:22px; text-align:right; overflow:hidden;}")
            sw.WriteLine(".reply .word{ float:left; width:682px; padding-left:8px; color:#333; font-size:14px; line-height:22px; text-align:left; overflow:hidden;}")
            sw.WriteLine(".reply .line_d{ float:left; width:690px; height:1px; margin-top:8px; border-top:1px dotted #c2d5e3; overflow:hidden;}")
            sw.WriteLine("</style></head>")

            sw.WriteLine("<body>")
            sw.WriteLine("<div class=""detail_bg"">")
            sw.WriteLine("<div class=""detail_all""> ")
            sw.WriteLine(content)
            sw.WriteLine("</div>")
            sw.WriteLine("</body></html>")

            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Upserts one key=value line in basicset.ini. It reads the whole file, finds the line for
    ''' segmentName, then either replaces that line or appends a new one, and finally rewrites the
    ''' file.
    ''' </summary>
    Public Sub SaveBasicSetINI(ByVal segmentName As String, ByVal segmentValue As String)
        Try
            Dim val As String = ""
            Dim str As String = ""
            Dim sr As System.IO.StreamReader
            Dim vals() As String
            If System.IO.File.Exists("basicset.ini") = True Then
                sr = New System.IO.StreamReader("basicset.ini", System.Text.Encoding.UTF8)
                Try
                    val = sr.ReadToEnd()
                    If val Is Nothing Then
                        val = ""
                    Else
                        ' Splitting on vbCr leaves a leading vbLf on every line after the first,
                        ' which the Trim in the key comparison removes.
                        vals = val.Split(vbCr)
                        For i As Integer = 0 To vals.Length - 1
                            ' Only lines with exactly one "=" are considered. A value that itself
                            ' contains "=" is never matched again, so saving that key a second
                            ' time appends a duplicate line.
                            If vals(i).Split("="c).Length = 2 Then
                                ' The match is case-insensitive and the first match wins;
                                ' segmentName itself is not trimmed.
                                If vals(i).Split("="c)(0).Trim.ToLower = segmentName.ToLower Then
                                    ' str keeps the leading line feed. The Replace below therefore
                                    ' swaps "\nkey=old" for "key=new", leaving a bare CR between
                                    ' lines, which later vbCr splits still separate.
                                    str = vals(i)
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Catch ex As Exception
                    MsgBox(Err.Description)
                End Try
                sr.Close()
            End If

            ' Also reached when the file is missing or empty, in which case the file becomes that
            ' single pair.
            If val = "" Then
                val = segmentName & "=" & segmentValue
            Else
                If str = "" Then
                    val = val & vbCrLf & segmentName & "=" & segmentValue
                Else
                    ' Replace changes every occurrence of the matched line text, not just the
                    ' first one.
                    val = val.Replace(str, segmentName & "=" & segmentValue)
                End If
            End If

            Dim sw As New System.IO.StreamWriter("basicset.ini", False, System.Text.Encoding.UTF8)
            Try
                sw.Write(val)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the value part of the first matching line, untrimmed. It returns "" for a missing
    ''' file, no match or a read error; the inner Catch swallows that error silently and the reader
    ''' is still closed.
    ''' </summary>
    Public Function ReadBasicSetIni(ByVal segmentName As String) As String
        Try
            Dim sr As System.IO.StreamReader
            Dim val As String = ""

            If System.IO.File.Exists("basicset.ini") = False Then
                Return val
            End If
            sr = New System.IO.StreamReader("basicset.ini", System.Text.Encoding.UTF8)
            Try
                Dim tval As String = sr.ReadToEnd()
                If tval.Trim = "" OrElse tval Is Nothing Then
                    val = ""
                Else
                    Dim vals() As String = tval.Split(vbCr)
                    For i As Integer = 0 To vals.Length - 1
                        If vals(i).Split("="c).Length = 2 Then
                            If vals(i).Split("="c)(0).Trim.ToLower = segmentName.ToLower Then
                                ' Example: for a file "A=1\r\nTheme=Blue", the second line is
                                ' "\nTheme=Blue", its trimmed key "theme" matches "Theme", and
                                ' "Blue" is returned.
                                val = vals(i).Split("="c)(1)
                                Exit For
                            End If
                        End If
                    Next
                End If
            Catch ex As Exception
            End Try
            sr.Close()
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Takes the newest row (order by id desc) for the user, typeno '1' and the segment, and caches
    ''' its contents to the INI. With no row it returns "" and leaves the INI unchanged.
    ''' </summary>
    Public Function ReadBasicSetDB(ByVal segmentName As String, ByVal UserNo As String) As String
        Try
            Dim val As String = ""
            Dim bll As New DA_UserBaseInfo
            Dim dt As DataTable = bll.Info("contents", " and UserNo = '" & SqlEscape(UserNo) & "' and typeno = '1' and typeno2='" & SqlEscape(segmentName) & "' ", " order by id desc ")
            If dt.Rows.Count > 0 Then
                val = dt.Rows(0)("contents")
                SaveBasicSetINI(segmentName, val)
            End If
            Return val
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Updates the row if one exists, otherwise inserts it, then mirrors the value to the INI.
    ''' Returns True on success, or False after the message box on an error.
    ''' </summary>
    Public Function SaveBasicSetDB(ByVal UserNo As String, ByVal segmentName As String, ByVal segmentDesc As String, ByVal contents As String) As Boolean
        Try
            Dim bll As New DA_UserBaseInfo
            Dim dt As DataTable = bll.Info("id", " and userNo = '" & SqlEscape(UserNo) & "' and typeno = '1' and typeno2='" & SqlEscape(segmentName) & "' ", " ")
            If dt.Rows.Count > 0 Then
                ' Only rows with isdel = 0 are updated.
                bll.Update(" contents='" & SqlEscape(contents) & "' ", " isdel = 0 and UserNo = '" & SqlEscape(UserNo) & "' and typeno = '1' and typeno2='" & SqlEscape(segmentName) & "' ")
            Else
                ' inptman is set to UserNo. The typeno '1' and the fixed typename match the filter
                ' that ReadBasicSetDB reads with.
                bll.Insert(" UserNo,typeno,typename,typeno2,typename2,contents,inptman ", " '" & SqlEscape(UserNo) & "','1','基础设置','" & SqlEscape(segmentName) & "','" & SqlEscape(segmentDesc) & "','" & SqlEscape(contents) & "','" & SqlEscape(UserNo) & "'")
            End If
            ' Runs only after the database call succeeds, so an error leaves the INI unchanged.
            SaveBasicSetINI(segmentName, contents)
            Return True
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

End Class
