' Shows tracking results for one parcel order from a chosen express company, and lets a logged-in
' user save them to a text file. On load, the form queries BF_ExpressSearch with the caller-set
' company and order fields. It renders the rows as HTML into expressinfo.html under the startup
' folder and points the embedded browser at that file. The save button repeats the same query
' rather than reusing the loaded table, then writes one line per row. Both handlers report any
' exception only through a message box.
#Region "Imports"
Imports _lanteFen
Imports _56BusinessFacade
Imports _tortaRel
#End Region

Public Class frmTrackSearOtherExpress
    Inherits _lanteFen.FormCss

#Region "声明变量"
    Private bf_exp As New BF_Express
    Private bf_track As New BF_TrackInfo
    Private code As New BF_Code
    Private PI As PublicInfo
    ''' <summary>
    ''' The opening code sets these before the form is shown; Load reads cpyno, cpytel and orderno
    ''' to run the query, and cpyname only for the company info block.
    ''' </summary>
    Public cpyno, cpyname, cpytel, orderno As String
    ''' <summary>
    ''' Passed to each Search call; nothing in this form reads it afterwards.
    ''' </summary>
    Private result As Boolean
#End Region

#Region "窗体载入"
    Private Sub frmTrackSearOtherExpress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        l_title.Text = bf_track.UpdateTitle(0)
        l_ordertitle.Text = "订单编号 " & orderno & " 的详细跟踪信息"

        Try
            Dim search As New BF_ExpressSearch
            ' The query runs before the empty-field check, so it happens even when only company
            ' info will be shown.
            Dim dt As DataTable = search.Search(PublicInfo.UserNo, cpyno, orderno, cpytel, result)
            Dim context As String = ""
            '判断没有选择快递公司，没有填写订单编号，则仅显示快递公司信息
            If (cpyno = "") Or (orderno = "") Then
                '显示快递公司信息
                context = bf_exp.ExpressCompanyInfo(cpyno, cpyname, cpytel)
                ' Both branches hand their HTML to the browser the same way, by saving it to this
                ' fixed path and navigating there.
                bf_exp.SaveTrackExpressInfo(Application.StartupPath & "\expressinfo.html", context)
                web_knowinfo.Navigate(Application.StartupPath & "\expressinfo.html")
                Return
            End If
            context &= "<div class=""word_title"">"
            context &= "<div class=""word_title_t"">"
            context += "<span>时间从新到旧</span><span>跟踪进度</span> "
            context += "</div>"
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim dr As DataRow
                Dim i As Integer
                For i = 0 To dt.Rows.Count - 1
                    dr = dt.Rows(i)
                    context &= "<div class=""word_w""><div class=""word_top"">"
                    context &= "<div class=""dot_l""><img src=""http://www.tracking.example/images/company/dot_l.gif"" width=""11"" height=""19"" /></div>"
                    ' Time and text are HTML-encoded so tracking text cannot add markup to the
                    ' page; a DBNull context fails the String cast and ends in the Catch message
                    ' box.
                    context += "<div class=""info_r""><span>" & System.Net.WebUtility.HtmlEncode(Convert.ToString(dr("time"))) & "</span>" & System.Net.WebUtility.HtmlEncode(CType(dr("context"), String).Trim) & "</div>"
                    context += "</div></div>"
                    dr = Nothing
                Next i
            Else
                context += "<div class=""noinfo"">很抱歉，您的快递单号暂时没有查询结果！</div>"
            End If
            context += "</div>"
            '获取快递公司信息
            context &= bf_exp.ExpressCompanyInfo(cpyno, cpyname, cpytel)
            bf_exp.SaveTrackExpressInfo(Application.StartupPath & "\expressinfo.html", context)

            web_knowinfo.Navigate(Application.StartupPath & "\expressinfo.html")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "页面点击事件"
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    Private Sub b_SaveOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SaveOrder.Click
        If PublicInfo.UserName = "" Then
            MsgBox("登录用户才可保存查询的订单信息！", MsgBoxStyle.OkOnly, "56云提示")
            Return
        End If

        Dim search As New BF_ExpressSearch
        ' Re-queries instead of reusing the table from Load, so the saved lines come from a fresh
        ' query at the moment of saving.
        Dim dt As DataTable = search.Search(PublicInfo.UserNo, cpyno, orderno, cpytel, result)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Try
                Dim s As IO.StreamWriter
                Dim filename As String
                SaveFileDialog1.Filter = "文本(*.txt)|*.txt"
                If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    ' False replaces any existing file rather than appending; Encoding.Default
                    ' writes with the system default code page.
                    s = New IO.StreamWriter(filename, False, System.Text.Encoding.Default)
                    Try
                    Dim dr As DataRow
                    For i As Integer = 0 To dt.Rows.Count - 1
                        dr = dt.Rows(i)
                        ' Example: order 123 with context 已签收 and time 10:00 writes "123  已签收
                        ' 10:00", with two spaces between fields.
                        s.WriteLine(orderno & "  " & dr("context") & "  " & dr("time"))
                        dr = Nothing
                    Next
                    s.Flush()
                    Finally
                        ' Closing in Finally releases the file even if a write throws, before the
                        ' outer Catch shows the error.
                        s.Close()
                    End Try
                    MsgBox("已成功保存订单信息！", MsgBoxStyle.OkOnly, "56云提示")
                End If
                SaveFileDialog1.Dispose()
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        End If
    End Sub

    Private Sub b_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_back.Click
        Me.Close()
    End Sub
#End Region

End Class
