' Supports display of express tracking data: it tells whether a carrier code's data is XML, looks
' up a carrier's contact number, converts between XML strings and DataSets, and parses or writes
' tracking HTML. ConvertHtmlToDataTable checks a fixed table markup and passes each row to LeftStr
' and RightStr, which split the row at the same cell separator to give the time and context
' columns. ExpressCompanyInfo builds a fragment whose class names (about2, title2, info_t2, sp,
' contact) are styled by the stylesheet that SaveTrackExpressInfo writes around its content. The
' class has no fields, so its methods share no state and need no call order.
Imports System
Imports System.Data
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Xml

Public Class BF_Express

    '是否为XML格式数据
    Public Function IsXML(ByVal type As String) As Boolean
        ' Only the five codes listed here give False; any other value, including an empty or
        ' unknown code, falls to Case Else and gives True.
        Select Case type
            Case "youzhengguonei", "ems", "emsen", "shentong", "shunfeng"
                Return False
            Case Else
                Return True
        End Select
    End Function

    '查询快递公司联系电话
    Public Function GetTel(ByVal type As String) As String
        ' A plain lookup from carrier code to a display number string; some entries hold two
        ' numbers separated by a comma, so callers should treat the result as text, not as one
        ' dialable number.
        Select Case type
            ' An empty code gets the same number as the youzhengguonei entry instead of falling
            ' through to the empty result.
            Case "" : Return "11185"
            Case "anxindakuaixi" : Return "021-54224681"
            Case "youzhengguonei" : Return "11185"
            Case "bangsongwuliu" : Return "021-20965696"
            Case "chuanxiwuliu" : Return "400-777-5656"
            Case "dhl" : Return "800-810-8000"
            Case "datianwuliu" : Return "400-626-1166"
            Case "debangwuliu" : Return "400-830-5555"
            Case "ems" : Return "11183"
            Case "emsen" : Return "11183"
            Case "feikangda" : Return "010-84223376,84223378"
            Case "fedex" : Return "400-886-1888"
            Case "rufengda" : Return "400-010-6660"
            Case "ganzhongnengda" : Return "400-620-1111"
            Case "gongsuda" : Return "400-111-0005"
            Case "huitongkuaidi" : Return "021-62963636"
            Case "tiandihuayu" : Return "400-808-6666"
            Case "jiajiwuliu" : Return "400-820-5566"
            Case "jiayiwuliu" : Return "400-660-5656"
            Case "jixianda" : Return "400-694-1256"
            Case "kuaijiesudi" : Return "400-830-4888"
            Case "longbanwuliu" : Return "021-39283333"
            Case "lianbangkuaidi" : Return "400-889-1888"
            Case "lianhaowuliu" : Return "0769-88620000"
            Case "quanyikuaidi" : Return "400-663-1111"
            Case "quanfengkuaidi" : Return "400-100-0001"
            Case "quanritongkuaidi" : Return "020-86298999"
            Case "shentong" : Return "400-889-5543"
            Case "shunfeng" : Return "400-811-1111"
            Case "suer" : Return "400-882-2168"
            Case "tnt" : Return "800-820-9868"
            Case "tiantian" : Return "400-820-8198"
            Case "ups" : Return "400-820-8388"
            Case "usps" : Return "800-275-8777"
            Case "xinbangwuliu" : Return "4008-000-222"
            Case "neweggozzo" : Return "400-820-4400"
            Case "yuantong" : Return "021-69777888"
            Case "yunda" : Return "400-821-6789"
            Case "youshuwuliu" : Return "400-1111-119"
            Case "zhongtong" : Return "021-39777777"
            Case "zhongtiewuliu" : Return "95572"
            Case "zhaijisong" : Return "400-6789-000"
            Case "zhongyouwuliu" : Return "11183"
            ' Unknown codes give an empty string, so a caller can test for "" to see that no
            ' number is known.
            Case Else : Return ""
        End Select
    End Function

    '解析XML文件
    Public Function ConvertXMLToDataSet(ByVal xmlData As String) As DataSet
        ' Both are declared before the Try so that the Finally block can see the reader even when
        ' construction fails partway.
        Dim stream As StringReader = Nothing
        Dim reader As XmlTextReader = Nothing
        Try
            Dim ds As New DataSet()
            stream = New StringReader(xmlData)
            reader = New XmlTextReader(stream)
            ' Setting no resolver stops the reader from fetching external DTDs or entities named
            ' in the input, so parsing uses only the given string.
            reader.XmlResolver = Nothing
            ' ReadXml infers tables and columns from the element structure when the DataSet has no
            ' schema, so the shape of the result depends on the incoming XML.
            ds.ReadXml(reader)
            Return ds
        Catch e As Exception
            ' Any parse failure, including a Nothing or malformed input, gives Nothing instead of
            ' an exception, so callers must check for Nothing.
            Return Nothing
        Finally
            If Not (reader Is Nothing) Then reader.Close()
        End Try
    End Function

    '将DataSet转换为XML字符串
    Public Function ConvertDataSetToXML(ByVal xmlDs As DataSet) As String
        Dim stream As MemoryStream = Nothing
        Dim writer As XmlTextWriter = Nothing
        Try
            stream = New MemoryStream()
            ' Passing False to UTF8Encoding leaves out the byte order mark, so the bytes read back
            ' start directly with the XML text.
            writer = New XmlTextWriter(stream, New System.Text.UTF8Encoding(False))
            xmlDs.WriteXml(writer)
            Dim len As Integer
            ' The whole stream length is taken as the byte count; it is read from position 0 after
            ' the Seek below, so the write position at the end of writing does not matter.
            len = CInt(stream.Length)
            Dim bytes As Byte()
            bytes = New Byte(len - 1) {}
            stream.Seek(0, SeekOrigin.Begin)
            stream.Read(bytes, 0, len)
            Dim encoding As New System.Text.UTF8Encoding
            ' Trim removes leading and trailing whitespace from the decoded XML before it is
            ' returned.
            Return encoding.GetString(bytes).Trim()
        Catch ex As Exception
            ' Any failure, such as a Nothing DataSet, gives an empty string instead of an
            ' exception.
            Return String.Empty
        Finally
            If Not writer Is Nothing Then
                writer.Close()
            End If
        End Try
    End Function

    Public Sub SaveTrackExpressInfo(ByVal filename As String, ByVal content As String)
        Dim fs As StreamWriter = Nothing
        Try
            ' False means any existing file at this path is overwritten, not appended to;
            ' Encoding.UTF8 writes a byte order mark at the start of the file.
            fs = New StreamWriter(filename, False, System.Text.Encoding.UTF8)
            ' The lines up to the closing head tag are a fixed page header and stylesheet; only
            ' the content argument below changes between calls.
            fs.WriteLine("<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            fs.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            fs.WriteLine("<head><meta http-equiv=""x-ua-compatible"" content=""ie=7"" />")
            fs.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            fs.WriteLine("<style>")
            fs.WriteLine("*{ margin:0; padding:0;}")
            fs.WriteLine("body,div,p,img{margin:0 auto;padding:0;border:0;}")
            fs.WriteLine("body{ font:12px/1.5 ""宋体"",""Lucida Grande"",Helvetica,Tahoma,Arial,sans-serif; color:#1f3a87; text-align:center;}")
            fs.WriteLine("img{list-style:none;list-style-type:none; border:none; text-align:center;}")
            ' The classes from here on style both the outer wrappers written below and markup
            ' inside content, such as the fragment from ExpressCompanyInfo.
            fs.WriteLine(".detail_bg{ float:left; width:730px;overflow:hidden;}")
            fs.WriteLine(".detail_bg .detail_all{ float:left; width:700px; margin-left:15px; margin-top:15px; display:inline; text-align:left; font-size:14px; color:#333; line-height:22px; padding-bottom:20px; overflow:hidden; }")
            fs.WriteLine(".word_title{float:left; width:698px; border:1px solid #c2d5e3; padding-bottom:10px; overflow:hidden;}")
            fs.WriteLine(".word_title_t{float:left; width:698px; height:30px; text-align:left; font-size:14px; font-weight:bold; line-height:30px; color:#000; padding-left:10px; background-color:#64aadb; border-bottom:1px solid #e3e3e3;}")
            fs.WriteLine(".word_title_t span{color:#fff; padding:0 10px 0 60px; font-size:12px; line-height:22px;}")
            fs.WriteLine(".word_w{ float:left; width:696px; margin-left:1px; display:inline; background:url(http://www.logistics.example/images/company/word_bg.gif) 20px 0 repeat-y; overflow:hidden;}")
            fs.WriteLine(".word_top{ float:left; width:696px; margin-top:10px; overflow:hidden;}")
            fs.WriteLine(".word_w .dot_l{ float:left; width:30px; margin-left:20px; display:inline; text-align:left; overflow:hidden;}")
            fs.WriteLine(".word_w .info_r{ float:left; width:646px; color:#333; text-align:left; line-height:22px;}")
            fs.WriteLine(".word_w .info_r span{ color:#666; padding:0 40px 0 0; line-height:22px;}")
            fs.WriteLine(".noinfo{ float:left; width:600px; margin-left:20px; display:inline; font-size:14px; color:#c00; line-height:36px; text-align:left;}")
            fs.WriteLine(".html_w{ float:left; width:520px; margin-left:20px; display:inline; overflow:hidden;}")
            fs.WriteLine(".about2{ float:left; width:700px; margin-top:10px; overflow:hidden;}")
            fs.WriteLine(".about2 .title2{ float:left; width:700px; height:40px; background:url(http://www.logistics.example/images/company/about_top.gif) 0 0 no-repeat; overflow:hidden;}")
            fs.WriteLine(".about2 .title2 .info_t2{ float:left; width:120px; margin-left:30px; display:inline; color:#369; font-weight:bold; font-size:14px; line-height:40px; *line-height:42px;}")
            fs.WriteLine(".about2 .title2 .sp{ float:left; color:#444; font-size:12px; padding-right:10px; font-weight:normal;line-height:45px; overflow:hidden;}")
            fs.WriteLine(".contact{ float:left; width:698px; padding-top:15px; padding-bottom:15px; border-left:1px solid #d9d9d9;border-right:1px solid #d9d9d9;border-bottom:1px solid #d9d9d9; overflow:hidden; }")
            fs.WriteLine(".contact p{ text-align:left; padding-left:60px;  color:#444; line-height:28px; font-size:14px;}")
            fs.WriteLine("</style></head>")
            fs.WriteLine("<body>")
            fs.WriteLine("<div class=""detail_bg"">")
            fs.WriteLine("<div class=""detail_all""> ")
            ' Content is written as is, with no escaping, so it must already be valid HTML for the
            ' page to render.
            fs.WriteLine(content)
            fs.WriteLine("</div>")
            fs.WriteLine("</div>")
            fs.WriteLine("</body></html>")
            fs.Close()
        Catch ex As Exception
            ' Errors are not rethrown; they are shown in a message box, so the caller cannot tell
            ' from the return whether the file was written.
            MsgBox(Err.Description)
        Finally
            ' fs stays Nothing if the StreamWriter constructor failed, so this check avoids
            ' calling Close on a writer that was never created.
            If Not fs Is Nothing Then
                fs.Close()
            End If
        End Try
    End Sub

    '生成尚未和系统关联的物流公司基本资料
    Public Function ExpressCompanyInfo(ByVal cpyno As String, ByVal cpyname As String, ByVal cpytel As String) As String
        ' Builds the block by string concatenation; the name and phone values are inserted without
        ' HTML encoding, and cpyno does not appear in the output.
        Dim llinfo As String = ""
        llinfo += "<div class=""about2"">"
        llinfo += "<div class=""title2"">"
        llinfo += "<div class=""info_t2"">公司基本资料</div>"
        llinfo += "<span class=""sp"">(致电时如说明是56云平台获取信息，或能获得更优质的服务)</span>"
        llinfo += "</div></div>"
        llinfo += "<div class=""contact"">"
        llinfo += "<p>公司名称：" & cpyname & "</p>"
        ' The phone number is shown in red bold so it stands out in the contact block.
        llinfo += "<p>客服电话：<font color='#ff0000'><b>" & cpytel & "</b></font></p>"
        llinfo += "</div>"
        Return llinfo
    End Function

    '解析HTML为DataTble
    Public Function ConvertHtmlToDataTable(ByVal htmlData As String) As DataTable
        Try
            ' An empty string returns Nothing here; a Nothing argument throws on .Length and also
            ' ends as Nothing through the Catch.
            If htmlData.Length = 0 Then
                Return Nothing
            End If
            Dim dtResult As New DataTable
            dtResult.Columns.Add("time")
            dtResult.Columns.Add("context")
            ' The input must begin with this exact header markup, character for character; any
            ' difference in spacing, quotes or styles makes the parse return Nothing.
            Dim startTable As String = "<table width='520px' border='0' cellspacing='0' cellpadding='0' id='showtablecontext' style='border-collapse:collapse;border-spacing:0;'><tr><td width='163' style='background:#64AADB;border:1px solid #75C2EF;color:#FFFFFF;font-size:14px;font-weight:bold;height:28px;line-height:28px;text-indent:15px;'>时间</td><td width='354' style='background:#64AADB;border:1px solid #75C2EF;color:#FFFFFF;font-size:14px;font-weight:bold;height:28px;line-height:28px;text-indent:15px;'>地点和跟踪进度</td></tr><tr>"               'table开标记
            If htmlData.StartsWith(startTable) Then
                htmlData = Strings.Right(htmlData, htmlData.Length - startTable.Length)
            Else
                Return Nothing
            End If
            ' The 13 characters removed below are exactly the length of "</tr></table>".
            If htmlData.EndsWith("</tr></table>") Then                                                                    'table闭标记
                htmlData = Strings.Left(htmlData, htmlData.Length - 13)
            Else
                Return Nothing
            End If
            ' After both ends are stripped, rows are joined by "</tr><tr>", so splitting there
            ' gives one string per table row, each still wrapped in its td tags.
            Dim splitstr() As String = Regex.Split(htmlData, "</tr><tr>")                                                 '分行
            Dim starttd As String = "<td width='163' style='border:1px solid #DDDDDD;font-size:12px;line-height:22px;padding:3px 5px;'>"                               'td开标记
            ' A single row that does not fit the expected markup makes the whole result Nothing,
            ' not a table with the valid rows only.
            For Each tempStr As String In splitstr
                If tempStr.StartsWith(starttd) Then
                    tempStr = Strings.Right(tempStr, tempStr.Length - starttd.Length)
                Else
                    Return Nothing
                End If
                If tempStr.EndsWith("</td>") Then                                             'td闭标记
                    ' Removing 5 characters drops the final "</td>" so only the two cell bodies
                    ' and the separator between them remain.
                    tempStr = Strings.Left(tempStr, tempStr.Length - 5)
                Else
                    Return Nothing
                End If

                Dim dtRow As DataRow = dtResult.NewRow()
                ' Example: a row reduced to "T</td><td width='354' ...>C" gives "T" as time and
                ' "C" as context.
                dtRow("time") = LeftStr(tempStr)
                dtRow("context") = RightStr(tempStr)
                dtResult.Rows.Add(dtRow)
            Next
            Return dtResult
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function LeftStr(ByVal str As String) As String
        ' InStr is 1-based and returns 0 when the separator is missing; the separator must match
        ' the one in RightStr for the two halves to line up.
        Dim endPoint As Double = InStr(str, "</td><td width='354' style='border:1px solid #DDDDDD;font-size:12px;line-height:22px;padding:3px 5px;'>")
        If endPoint > 0 Then
            ' Keeping endPoint - 1 characters keeps everything before the separator; for "ab"
            ' followed by the separator, InStr gives 3 and Left keeps "ab".
            str = Strings.Left(str, CInt(endPoint - 1))
        Else
            ' With no separator the whole string is returned as the time, and a Nothing input
            ' becomes an empty string.
            If str Is Nothing Then
                str = ""
            Else
                str = str
            End If
        End If
        Return str
    End Function
    Public Function RightStr(ByVal str As String) As String
        Dim startPoint As Double = InStr(str, "</td><td width='354' style='border:1px solid #DDDDDD;font-size:12px;line-height:22px;padding:3px 5px;'>")
        If startPoint > 0 Then
            ' The count is the length minus the text before the separator minus the separator
            ' itself; for "ab" + separator (length L) + "cd", the total is 4 + L, InStr gives 3,
            ' and 4 + L - 3 + 1 - L = 2, so "cd" is kept.
            str = Strings.Right(str, CInt(str.Length - startPoint + 1 - "</td><td width='354' style='border:1px solid #DDDDDD;font-size:12px;line-height:22px;padding:3px 5px;'>".Length))
        Else
            ' With no separator there is no context part, so an empty string is returned; InStr
            ' also gives 0 for a Nothing input, which leads here.
            str = ""
        End If
        Return str
    End Function

End Class
