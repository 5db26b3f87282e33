' The tracking records of a parcel, asked of the express companies' tracking service over HTTP: the
' address in the program's config (appSettings "ExpressSearchUrl") with com=<company code>&nu=<parcel
' number> added. The service answers in XML (records as elements with time and context), or, for the
' companies BF_Express.IsXML names, with the HTML table BF_Express.ConvertHtmlToDataTable reads.
Imports System.Configuration
Imports System.Globalization
Imports System.Net
Imports System.Text

Public Class BF_ExpressSearch
    ' The records (columns time and context), newest first. result is True when the service answered
    ' with records; Nothing when the company or the number is missing or the answer cannot be read.
    Public Function Search(ByVal userNo As String, ByVal cpyNo As String, ByVal orderNo As String, ByVal cpyTel As String, ByRef result As Boolean) As DataTable
        result = False
        Dim url As String = ConfigurationManager.AppSettings("ExpressSearchUrl")
        If cpyNo = "" OrElse orderNo = "" OrElse String.IsNullOrEmpty(url) Then Return Nothing
        Dim reply As String
        Try
            Using wc As New WebClient
                wc.Encoding = Encoding.UTF8
                reply = wc.DownloadString(url & If(url.Contains("?"), "&", "?") & "com=" & Uri.EscapeDataString(cpyNo) & "&nu=" & Uri.EscapeDataString(orderNo.Trim))
            End Using
        Catch ex As Exception
            Return Nothing
        End Try

        Dim exp As New BF_Express
        Dim found As DataTable = Nothing
        If exp.IsXML(cpyNo) Then
            Dim ds As DataSet = exp.ConvertXMLToDataSet(reply)
            If ds Is Nothing Then Return Nothing
            For Each t As DataTable In ds.Tables
                If t.Columns.Contains("time") AndAlso t.Columns.Contains("context") Then found = t : Exit For
            Next
        Else
            found = exp.ConvertHtmlToDataTable(reply.Trim)
        End If
        If found Is Nothing OrElse found.Rows.Count = 0 Then Return Nothing

        ' Newest first: by the time when every time reads as a date, else in the order the service gave.
        Dim rows As List(Of DataRow) = found.Rows.Cast(Of DataRow).ToList
        Dim d As Date
        If rows.All(Function(r) Date.TryParse(Convert.ToString(r("time")), CultureInfo.InvariantCulture, DateTimeStyles.None, d)) Then
            rows = rows.OrderByDescending(Function(r) Date.Parse(Convert.ToString(r("time")), CultureInfo.InvariantCulture)).ToList
        End If
        Dim dt As New DataTable
        dt.Columns.Add("time")
        dt.Columns.Add("context")
        For Each r As DataRow In rows
            dt.Rows.Add(Convert.ToString(r("time")), Convert.ToString(r("context")))
        Next
        result = True
        Return dt
    End Function
End Class
