' Stand-in for AxSHDocVw.AxWebBrowser, the Internet Explorer ActiveX control as wrapped by aximp,
' written from the project's calls (004: five forms' designers and their Navigate calls). No renderer:
' it loads the page it is sent to (a local file, "\" taken as "/" where needed, or an http URL) and
' shows its text, tags stripped, in a read-only multi-line TextBox. It is a plain Control: OcxState is
' kept and otherwise unused, so Nothing or any state will do.
' OcxState resource for a form's .resx (its designer does CType(resources.GetObject("x.OcxState"),
' AxHost.State)): see OcxState.resx.txt beside this file.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly view As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical}

        Public Sub New()
            Controls.Add(view)
        End Sub

        ' Mono keeps a docked TextBox at one line's height, so it is sized here.
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            view.Bounds = ClientRectangle
        End Sub

        Public Property OcxState As AxHost.State
        Public Property ContainingControl As ContainerControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            view.BackColor = BackColor
        End Sub

        Public Sub Navigate(URL As String)
            Dim bytes As Byte()
            Try
                If Regex.IsMatch(URL, "^https?://", RegexOptions.IgnoreCase) Then
                    bytes = New ShortWebClient().DownloadData(URL)
                Else
                    Dim path = If(URL.StartsWith("file:", StringComparison.OrdinalIgnoreCase), New Uri(URL).LocalPath, URL)
                    If Not File.Exists(path) Then path = path.Replace("\"c, "/"c)
                    bytes = File.ReadAllBytes(path)
                End If
            Catch ex As Exception
                view.Text = "This page cannot be displayed: " & URL & vbCrLf & ex.Message
                Return
            End Try
            view.Text = ToText(bytes)
        End Sub

        Private Shared Function ToText(bytes As Byte()) As String
            Dim html As String
            Using r As New StreamReader(New MemoryStream(bytes), Encoding.UTF8, True)
                html = r.ReadToEnd()
            End Using
            Dim cs = Regex.Match(html, "charset\s*=\s*[""']?([\w-]+)", RegexOptions.IgnoreCase).Groups(1).Value
            If cs <> "" AndAlso Not cs.Equals("utf-8", StringComparison.OrdinalIgnoreCase) Then
                Try : html = Encoding.GetEncoding(cs).GetString(bytes) : Catch : End Try
            End If
            html = Regex.Replace(html, "<(head|script|style)\b.*?</\1\s*>|<!--.*?-->", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            html = Regex.Replace(html, "\s+", " ")
            html = Regex.Replace(html, "<(br|/p|/div|/tr|/li|/h\d|hr|/title)\b[^>]*>", vbCrLf, RegexOptions.IgnoreCase)
            html = WebUtility.HtmlDecode(Regex.Replace(html, "<[^>]*>", ""))
            Return Regex.Replace(html, "[ \t]*\r\n[ \t\r\n]*", vbCrLf).Trim()
        End Function

        Private Class ShortWebClient
            Inherits WebClient
            Protected Overrides Function GetWebRequest(address As Uri) As WebRequest
                Dim r = MyBase.GetWebRequest(address)
                r.Timeout = 5000
                Return r
            End Function
        End Class
    End Class
End Namespace
