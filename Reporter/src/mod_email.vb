''' <summary>
''' Sends one report file by email using SMTP settings and default texts read through GetPref, and
''' reports the outcome as a returned string rather than an exception. SendMailOneAttachment drives
''' the AddEmailLib SMTP component. SendMailOneAttachmentx builds the message with System.Net.Mail
''' and reads its SSL setting from a different preference key. Both stop early with a message when
''' no SMTP server is set, and both fill a blank subject or body from preferences.
''' </summary>
Module mod_email

    ''' <summary>
    ''' Returns the fixed success text only when the component reports status 0; component failures
    ''' and thrown exceptions come back as their message text.
    ''' </summary>
    Public Function SendMailOneAttachment(ByVal sendTo As String, ByVal AttachmentFile As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "", Optional ByVal CC As String = "", Optional ByVal BCC As String = "") As String


        Try

            Dim SmtpServer As String
            Dim From As String

            SmtpServer = GetPref("SMTP Server")

            If SmtpServer = "" Then
                Return "No SMTP Server specified"
            End If

            ' Creating the MailMessage class instance

            Dim Mailer As New AddEmailLib.SmtpMailClass
            'The Email Mailer comes on DEMO mode, unless you buy it, all the emails you send will start with DEMO-MAIL: in their subject line. You will still be able to send the emails you want to that mailbox.

            Mailer.SerialNumber = "YOUR-SERIAL-NUMBER"
            Mailer.SmtpServer = SmtpServer
            Mailer.SmtpPort = GetPref("SMTP Server Port", "25")
            Mailer.SmtpUsername = GetPref("SMTP Username")
            Mailer.SmtpPassword = GetPref("SMTP Password")

            ' SSL, and SPA below, are turned on only when their preference is exactly Yes; any
            ' other value, including an unset one, leaves them off.
            If GetPref("SMTP SSL", "no") = "Yes" Then
                Mailer.SmtpSSL = True
            Else
                Mailer.SmtpSSL = False
            End If

            'Security Package
            If GetPref("SMTP SPA", "no") = "Yes" Then
                Mailer.SmtpSPA = True
            Else
                Mailer.SmtpSPA = False
            End If

            From = GetPref("Default FROM Email address", "queue@mail.example")
            Mailer.CC = CC
            Mailer.BCC = BCC

            If Subject = "" Then
                Subject = GetPref("Default Email Subject", My.Settings.Item("ApplicationName"))
            End If

            If Body = "" Then
                Body = GetPref("Default Email message", "See attached report.")
            End If


            Dim statusText As String = ""
            ' statusText receives the component's own description; for example, status 5 with text
            ' X becomes the message Error 5. X.
            Dim statusCode As Integer = Mailer.SimpleSendAttachment(From, sendTo, Subject, Body, AttachmentFile, statusText)

            If statusCode = 0 Then
                Return "Sent successfully!"
            Else
                Return "Error " & statusCode.ToString & ". " & statusText
            End If

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Unlike the first sender, the body is marked as HTML and the attachment is added only when
    ''' the file exists, so a missing file still sends the mail without it.
    ''' </summary>
    Public Function SendMailOneAttachmentx(ByVal sendTo As String, ByVal AttachmentFile As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "", Optional ByVal CC As String = "", Optional ByVal BCC As String = "") As String

        Dim SmtpServer As String
        Dim SmtpUsername As String
        Dim SmtpPassword As String
        Dim From As String

        ' Every failure jumps to SendMail_Err, which disposes whatever was created and returns the
        ' error text as the result.
        On Error GoTo SendMail_Err

        SmtpServer = GetPref("SMTP Server")

        If SmtpServer = "" Then
            Return "No SMTP Server specified"
        End If

        SmtpUsername = GetPref("SMTP Username")
        SmtpPassword = GetPref("SMTP Password")
        From = GetPref("Default FROM Email address", "queue@mail.example")

        If Subject = "" Then Subject = GetPref("Default Email Subject", My.Settings.Item("ApplicationName"))
        If Body = "" Then Body = GetPref("Default Email message", "See attached report.")

        Dim client As New System.Net.Mail.SmtpClient
        Dim data As System.Net.Mail.Attachment
        Dim sender As New System.Net.Mail.MailAddress(From)
        Dim mail As New System.Net.Mail.MailMessage

        With mail
            ' MailAddressCollection.Add accepts a comma-separated list, so sendTo, CC and BCC may
            ' each name several recipients.
            .To.Add(sendTo)
            .From = sender
            .Subject = Subject
            .Body = Body
            .IsBodyHtml = True

            If Not CC = "" Then .CC.Add(CC)
            If Not BCC = "" Then .Bcc.Add(BCC)

            If System.IO.File.Exists(AttachmentFile) Then
                data = New System.Net.Mail.Attachment(AttachmentFile)
                .Attachments.Add(data)
            End If
        End With

        client.Host = SmtpServer
        ' Credentials are attached only when a username is set; otherwise none are set on the
        ' client.
        If Not SmtpUsername = "" Then client.Credentials = New System.Net.NetworkCredential(SmtpUsername, SmtpPassword)
        ' The port is set only when the preference is non-empty; otherwise the client keeps its
        ' default.
        If Not GetPref("SMTP Server Port", "") = "" Then client.Port = GetPref("SMTP Server Port", "")
        If GetPref("SMTP Enable SSL", "No") = "Yes" Then client.EnableSsl = True Else client.EnableSsl = False

        client.Send(mail)

        mail.Dispose()
        client.Dispose()

        Return "Email successfully sent"

SendMail_Err:
        ' mail is still Nothing here if the failure came earlier, for example a malformed From
        ' address rejected by MailAddress before the message was created.
        If mail IsNot Nothing Then mail.Dispose()
        If client IsNot Nothing Then client.Dispose()
        Return Err.Description
    End Function

End Module
