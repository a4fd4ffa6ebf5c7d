' Stands in for the EasyMail POP3 COM component (EMPOP3Lib) and its message objects (EMMESSAGELib): a small POP3
' client over TcpClient that downloads the mails of a box and reads their headers and plain text body.
Imports System.IO
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Namespace EMPOP3Lib

    ''' <summary>Return codes: 0 success, 1 cannot connect, 4 bad user name or password, 8 connection lost,
    ''' 11 cannot resolve host, 1055 invalid response from server.</summary>
    Public Class EasyMailPop3Class
        Public Property Account As String
        Public Property Password As String
        Public Property MailServer As String
        Public Property MailPort As Integer = 110
        Public Property LicenseKey As String
        Public ReadOnly Property Messages As New List(Of EMMESSAGELib.EMMessage)

        Private Client As TcpClient, Reader As StreamReader, Writer As StreamWriter

        Public Function Connect() As Integer
            Try
                Client = New TcpClient(MailServer, MailPort)
            Catch ex As SocketException
                Return If(ex.SocketErrorCode = SocketError.HostNotFound OrElse ex.SocketErrorCode = SocketError.NoData, 11, 1)
            End Try
            ' Latin-1 keeps every byte of the mail as one character; bodies are decoded by their own charset.
            Reader = New StreamReader(Client.GetStream(), Encoding.GetEncoding(28591))
            Writer = New StreamWriter(Client.GetStream(), Encoding.GetEncoding(28591)) With {.NewLine = vbCrLf, .AutoFlush = True}
            If Not Reader.ReadLine().StartsWith("+OK") Then Return 1055
            If Not Command("USER " & Account).StartsWith("+OK") OrElse Not Command("PASS " & Password).StartsWith("+OK") Then Return 4
            Return 0
        End Function

        ''' <summary>Ends the session; the server then deletes the messages marked with DeleteFromServer.</summary>
        Public Function Disconnect() As Integer
            If Client Is Nothing Then Return 0
            Try
                Command("QUIT")
                Return 0
            Catch ex As IOException
                Return 8
            Finally
                Client.Close()
                Client = Nothing
            End Try
        End Function

        ''' <summary>Downloads the first Count messages of the box, all of them when Count is 0.</summary>
        Public Function DownloadMessages(ByVal Count As Integer) As Integer
            If Client Is Nothing Then Return 8
            Try
                Dim Stat As String = Command("STAT")
                If Not Stat.StartsWith("+OK") Then Return 1055
                Dim Total As Integer = CInt(Stat.Split(" "c)(1))
                If Count > 0 AndAlso Count < Total Then Total = Count
                For Number As Integer = 1 To Total
                    If Not Command("RETR " & Number).StartsWith("+OK") Then Return 1055
                    Dim Text As New StringBuilder
                    Dim Line As String = Reader.ReadLine()
                    Do Until Line = "."
                        If Line.StartsWith("..") Then Line = Line.Substring(1)
                        Text.Append(Line).Append(vbCrLf)
                        Line = Reader.ReadLine()
                    Loop
                    Dim Uid As String = Command("UIDL " & Number)
                    Messages.Add(New EMMESSAGELib.EMMessage(Text.ToString(), Me, Number, If(Uid.StartsWith("+OK"), Uid.Split(" "c).Last(), "")))
                Next
                Return 0
            Catch ex As IOException
                Return 8
            End Try
        End Function

        Friend Function Command(ByVal Line As String) As String
            Writer.WriteLine(Line)
            Command = Reader.ReadLine()
            If Command Is Nothing Then Throw New IOException("Connection lost")
        End Function
    End Class

End Namespace

Namespace EMMESSAGELib

    Public Class EMMSGRecipient
        ''' <summary>1 To, 2 Cc.</summary>
        Public Property Type As Integer
        Public Property Name As String
        Public Property Address As String
    End Class

    ''' <summary>One downloaded mail: its RFC 5322 headers and the text of its first text/plain part.</summary>
    Public Class EMMessage
        Private ReadOnly Box As EMPOP3Lib.EasyMailPop3Class, Number As Integer
        Public ReadOnly Property MessageID As String
        Public ReadOnly Property From As String
        Public ReadOnly Property FromAddr As String
        Public ReadOnly Property [Date] As String
        Public ReadOnly Property ReplyTo As String
        Public ReadOnly Property ReplyToAddr As String
        Public ReadOnly Property Subject As String
        Public ReadOnly Property BodyText As String
        Public ReadOnly Property Recipients As New List(Of EMMSGRecipient)

        Friend Sub New(ByVal Text As String, ByVal Box As EMPOP3Lib.EasyMailPop3Class, ByVal Number As Integer, ByVal Uid As String)
            Me.Box = Box
            Me.Number = Number
            Dim Headers As Dictionary(Of String, String) = Nothing, Body As String = Nothing
            Split(Text, Headers, Body)
            MessageID = If(Header(Headers, "Message-ID") = "", Uid, Header(Headers, "Message-ID"))
            Subject = Header(Headers, "Subject")
            [Date] = Header(Headers, "Date")
            Dim Sender As MailAddress = Addresses(Header(Headers, "From")).FirstOrDefault()
            If Sender IsNot Nothing Then
                From = Sender.DisplayName
                FromAddr = Sender.Address
            End If
            Dim Reply As MailAddress = If(Addresses(Header(Headers, "Reply-To")).FirstOrDefault(), Sender)
            If Reply IsNot Nothing Then
                ReplyTo = Reply.DisplayName
                ReplyToAddr = Reply.Address
            End If
            For Each Kind As String In {"To", "Cc"}
                For Each Address As MailAddress In Addresses(Header(Headers, Kind))
                    Recipients.Add(New EMMSGRecipient With {.Type = If(Kind = "To", 1, 2), .Name = Address.DisplayName, .Address = Address.Address})
                Next
            Next
            BodyText = PlainText(Headers, Body)
        End Sub

        ''' <summary>Marks the mail for deletion; the server deletes it when the session ends.</summary>
        Public Sub DeleteFromServer()
            Box.Command("DELE " & Number)
        End Sub

        ''' <summary>Headers (unfolded, names in lower case) and body of a message or of a MIME part.</summary>
        Private Shared Sub Split(ByVal Text As String, ByRef Headers As Dictionary(Of String, String), ByRef Body As String)
            Dim Cut As Integer = Text.IndexOf(vbCrLf & vbCrLf)
            If Cut < 0 Then Cut = Text.Length
            Body = If(Cut + 4 <= Text.Length, Text.Substring(Cut + 4), "")
            Headers = New Dictionary(Of String, String)
            For Each Line As String In Regex.Replace(Text.Substring(0, Cut), "\r\n(?=[ \t])", "").Split({vbCrLf}, StringSplitOptions.None)
                Dim Colon As Integer = Line.IndexOf(":"c)
                If Colon > 0 AndAlso Not Headers.ContainsKey(Line.Substring(0, Colon).Trim().ToLower()) Then Headers.Add(Line.Substring(0, Colon).Trim().ToLower(), Line.Substring(Colon + 1).Trim())
            Next
        End Sub

        Private Shared Function Header(ByVal Headers As Dictionary(Of String, String), ByVal Name As String) As String
            Dim Value As String = Nothing
            If Not Headers.TryGetValue(Name.ToLower(), Value) Then Return ""
            Return Regex.Replace(Value, "=\?([^?]+)\?([BbQq])\?([^?]*)\?=\s*",
                                 Function(W) Charset(W.Groups(1).Value).GetString(If(W.Groups(2).Value.ToUpper() = "B", Convert.FromBase64String(W.Groups(3).Value), QuotedPrintable(W.Groups(3).Value.Replace("_", " ")))))
        End Function

        Private Shared Function Addresses(ByVal List As String) As List(Of MailAddress)
            Addresses = New List(Of MailAddress)
            For Each Part As String In Regex.Split(List, ",(?=(?:[^""]*""[^""]*"")*[^""]*$)")
                Try
                    If Part.Trim() <> "" Then Addresses.Add(New MailAddress(Part.Trim()))
                Catch ex As FormatException
                End Try
            Next
        End Function

        ''' <summary>The decoded text of the first text/plain part ("" when there is none).</summary>
        Private Shared Function PlainText(ByVal Headers As Dictionary(Of String, String), ByVal Body As String) As String
            Dim ContentType As String = Header(Headers, "Content-Type")
            If ContentType.ToLower().StartsWith("multipart/") Then
                Dim Boundary As String = Regex.Match(ContentType, "boundary=""?([^"";]+)""?", RegexOptions.IgnoreCase).Groups(1).Value
                For Each Part As String In Body.Split({"--" & Boundary}, StringSplitOptions.None).Skip(1)
                    If Part.StartsWith("--") Then Exit For
                    Dim PartHeaders As Dictionary(Of String, String) = Nothing, PartBody As String = Nothing
                    ' The line break before the next boundary belongs to that boundary.
                    Split(If(Part.EndsWith(vbCrLf), Part.Remove(Part.Length - 2), Part), PartHeaders, PartBody)
                    Dim Found As String = PlainText(PartHeaders, PartBody)
                    If Found <> "" Then Return Found
                Next
                Return ""
            End If
            If ContentType <> "" AndAlso Not ContentType.ToLower().StartsWith("text/plain") Then Return ""
            Dim Bytes As Byte()
            Select Case Header(Headers, "Content-Transfer-Encoding").ToLower()
                Case "base64" : Bytes = Convert.FromBase64String(Body)
                Case "quoted-printable" : Bytes = QuotedPrintable(Body)
                Case Else : Bytes = Encoding.GetEncoding(28591).GetBytes(Body)
            End Select
            Return Charset(Regex.Match(ContentType, "charset=""?([^"";\s]+)", RegexOptions.IgnoreCase).Groups(1).Value).GetString(Bytes)
        End Function

        Private Shared Function QuotedPrintable(ByVal Text As String) As Byte()
            Text = Regex.Replace(Text, "=\r\n", "")
            Dim Bytes As New List(Of Byte)
            Dim I As Integer = 0
            Do While I < Text.Length
                If Text(I) = "="c AndAlso I + 2 < Text.Length AndAlso Uri.IsHexDigit(Text(I + 1)) AndAlso Uri.IsHexDigit(Text(I + 2)) Then
                    Bytes.Add(Convert.ToByte(Text.Substring(I + 1, 2), 16))
                    I += 3
                Else
                    Bytes.Add(CByte(AscW(Text(I)) And 255))
                    I += 1
                End If
            Loop
            Return Bytes.ToArray()
        End Function

        Private Shared Function Charset(ByVal Name As String) As Encoding
            Try
                Return Encoding.GetEncoding(Name)
            Catch ex As ArgumentException
                Return Encoding.UTF8
            End Try
        End Function
    End Class

End Namespace
