' Stands in for the AddEmailLib SMTP COM component: sends one mail with an attachment through System.Net.Mail.
Imports System.Net
Imports System.Net.Mail

Namespace AddEmailLib

    Public Class SmtpMailClass
        Public Property SerialNumber As String
        Public Property SmtpServer As String
        Public Property SmtpPort As Integer = 25
        Public Property SmtpUsername As String = ""
        Public Property SmtpPassword As String = ""
        Public Property SmtpSSL As Boolean
        ''' <summary>Secure Password Authentication: with no user name set, the logged-on user's credentials.</summary>
        Public Property SmtpSPA As Boolean
        ''' <summary>Copy and blind copy addresses for the next mail (split by ";" or ","); "" for none.</summary>
        Public Property CC As String = ""
        Public Property BCC As String = ""

        ''' <summary>
        ''' Sends Body to the addresses in SendTo (split by ";" or ","), with the file at AttachmentPath attached unless
        ''' it is "". Returns 0 when the server took the mail, else 1; StatusText tells the outcome.
        ''' </summary>
        Public Function SimpleSendAttachment(ByVal From As String, ByVal SendTo As String, ByVal Subject As String, ByVal Body As String, ByVal AttachmentPath As String, ByRef StatusText As String) As Integer
            Try
                ' The attachments are disposed by name: Mono's MailMessage.Dispose leaves the attached file open.
                Using Mail As New MailMessage(From, SendTo.Replace(";", ","), Subject, Body), Files As AttachmentCollection = Mail.Attachments, Client As New SmtpClient(SmtpServer, SmtpPort)
                    If AttachmentPath <> "" Then Mail.Attachments.Add(New Attachment(AttachmentPath))
                    If CC <> "" Then Mail.CC.Add(CC.Replace(";", ","))
                    If BCC <> "" Then Mail.Bcc.Add(BCC.Replace(";", ","))
                    Client.EnableSsl = SmtpSSL
                    If SmtpUsername <> "" Then
                        Client.Credentials = New NetworkCredential(SmtpUsername, SmtpPassword)
                    ElseIf SmtpSPA Then
                        Client.Credentials = CredentialCache.DefaultNetworkCredentials
                    End If
                    Client.Send(Mail)
                End Using
                StatusText = "Sent"
                Return 0
            Catch ex As Exception
                StatusText = ex.Message
                If ex.InnerException IsNot Nothing Then StatusText &= " " & ex.GetBaseException().Message
                Return 1
            End Try
        End Function
    End Class

End Namespace
