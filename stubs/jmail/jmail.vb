' Stand-in for the w3 JMail COM component (jmail.Message), written from the project's calls
' (004 frmNoticeSupplier.SendMail). It hands the mail to System.Net.Mail.SmtpClient. The SMTP server
' is the program's config, appSettings "SmtpHost" / "SmtpPort"; when SmtpHost is missing the server
' passed to Send ("[user:pass@]host[:port]", as JMail takes it) is used, and 127.0.0.1:2525 when
' neither names one.
Imports System.Configuration
Imports System.Net
Imports System.Net.Mail
Imports System.Text

Namespace jmail
    Public Class Message
        Public Property Charset As String = "US-ASCII"
        Public Property Silent As Boolean
        Public Property Priority As Integer = 3
        Public Property MailServerUserName As String
        Public Property MailServerPassWord As String
        Public Property FromName As String
        Public Property From As String
        Public Property Subject As String
        Public Property HTMLBody As String
        Public ReadOnly Property Recipients As New Recipients

        Public Sub AddRecipient(emailAddress As String, Optional recipientName As String = "", Optional PGPKey As String = "")
            Recipients.Items.Add(New MailAddress(emailAddress, If(recipientName, "")))
        End Sub

        ' True when the server took the mail. A failure throws, or returns False when Silent.
        Public Function Send(mailServer As String, Optional enque As Boolean = False) As Boolean
            Try
                Dim host = "127.0.0.1", port = 2525
                Dim server = If(mailServer, "")
                If server.Contains("@") Then server = server.Substring(server.LastIndexOf("@"c) + 1)
                If server.Contains(":") Then
                    port = CInt(server.Substring(server.IndexOf(":"c) + 1)) : server = server.Substring(0, server.IndexOf(":"c))
                End If
                If server <> "" Then host = server
                Dim s = ConfigurationManager.AppSettings
                If Not String.IsNullOrEmpty(s("SmtpHost")) Then host = s("SmtpHost")
                If Not String.IsNullOrEmpty(s("SmtpPort")) Then port = CInt(s("SmtpPort"))

                Dim enc As Encoding
                Try : enc = Encoding.GetEncoding(Charset) : Catch : enc = Encoding.UTF8 : End Try
                Using m As New MailMessage()
                    m.From = New MailAddress(From, If(FromName, ""), enc)
                    For Each r In Recipients.Items : m.To.Add(r) : Next
                    m.Subject = Subject : m.SubjectEncoding = enc
                    m.Body = HTMLBody : m.BodyEncoding = enc : m.IsBodyHtml = True
                    m.Priority = If(Priority = 0 OrElse Priority = 3, MailPriority.Normal, If(Priority < 3, MailPriority.High, MailPriority.Low))
                    Using c As New SmtpClient(host, port)
                        If Not String.IsNullOrEmpty(MailServerUserName) Then c.Credentials = New NetworkCredential(MailServerUserName, MailServerPassWord)
                        c.Send(m)
                    End Using
                End Using
                Return True
            Catch When Silent
                Return False
            End Try
        End Function
    End Class

    Public Class Recipients
        Friend ReadOnly Items As New List(Of MailAddress)
        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class
End Namespace
