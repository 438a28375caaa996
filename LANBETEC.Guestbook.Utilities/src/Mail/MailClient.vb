Imports System.Net
Imports System.Net.Mail

Namespace Mail
    ''' <summary>
    ''' One e-mail (to, from, subject, body) and the SMTP server it goes through. SendMail and
    ''' SendMailWithAttachment throw when the server refuses it.
    ''' </summary>
    Public Class MailClient

        ''' <summary>
        ''' Set only by the constructor and read only by Send; no member changes them afterwards.
        ''' </summary>
        Private sTo, sFrom, sSubject, sBody, sSmtpServer As String

        Public Property Username As String = ""
        Public Property Password As String = ""
        Public Property Domain As String = ""
        Public Property EnableSSL As Boolean
        Public Property AttachmentPath As String = ""

        Sub New(ByVal mailTo As String, ByVal mailFrom As String, ByVal subject As String, ByVal body As String, ByVal smtpServer As String)
            sTo = mailTo
            sFrom = mailFrom
            sSubject = subject
            sBody = body
            sSmtpServer = smtpServer
        End Sub

        Public Shared Sub SendMail(ByVal mc As MailClient)
            Send(mc, False)
        End Sub

        Public Shared Sub SendMailWithAttachment(ByVal mc As MailClient)
            Send(mc, True)
        End Sub

        ''' <summary>
        ''' Both public senders funnel here; an empty AttachmentPath sends no attachment even when
        ''' bAttach is True.
        ''' </summary>
        Private Shared Sub Send(ByVal mc As MailClient, ByVal bAttach As Boolean)
            ' Disposing the message at the end of the Using block also disposes its attachments.
            Using oMessage As New MailMessage(mc.sFrom, mc.sTo, mc.sSubject, mc.sBody)
                If bAttach AndAlso mc.AttachmentPath <> "" Then oMessage.Attachments.Add(New Attachment(mc.AttachmentPath))
                ' Only the host is given, so the client uses the default SMTP port.
                Dim oSmtp As New SmtpClient(mc.sSmtpServer)
                oSmtp.EnableSsl = mc.EnableSSL
                ' Credentials are set only when Username is non-empty; otherwise the client sends
                ' none, and Password and Domain go unused.
                If mc.Username <> "" Then oSmtp.Credentials = New NetworkCredential(mc.Username, mc.Password, mc.Domain)
                oSmtp.Send(oMessage)
            End Using
        End Sub

    End Class
End Namespace
