' Loopback servers for the tests: an SMTP sink that keeps the mails it is sent, and a POP3 box that
' serves given mails and notes which ones the client deletes.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Listens on the loopback address at a port the system picks, and serves one client at a time on a
''' background thread. For each client it sends the greeting, then hands every line it reads to the
''' subclass's Answer until the client sends QUIT or closes the connection. SmtpSink and Pop3Box
''' fill in Answer and keep what they see in lists that tests read. Dispose stops the listener,
''' which makes the blocked accept throw and so ends the thread.
''' </summary>
Public MustInherit Class LoopbackServer
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system pick a free port, which Port reads back once the listener has
    ''' started.
    ''' </summary>
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)

    Public Sub New(ByVal greeting As String)
        Listener.Start()
        ' As a background thread it does not keep the test process alive while it waits in
        ' AcceptTcpClient.
        Dim t As New Thread(Sub() Serve(greeting)) With {.IsBackground = True}
        t.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Private Sub Serve(ByVal greeting As String)
        Try
            Do
                ' Replies end in CRLF, as SMTP and POP3 require, and AutoFlush sends each one as
                ' soon as it is written.
                Using c = Listener.AcceptTcpClient(), r As New StreamReader(c.GetStream()), w As New StreamWriter(c.GetStream()) With {.NewLine = vbCrLf, .AutoFlush = True}
                    w.WriteLine(greeting)
                    Dim line = r.ReadLine()
                    Do Until line Is Nothing
                        Answer(line, r, w)
                        ' Answer replies to QUIT first; after that the connection closes and the
                        ' next client is accepted.
                        If line.ToUpper() = "QUIT" Then Exit Do
                        line = r.ReadLine()
                    Loop
                End Using
            Loop
        Catch ex As Exception ' the listener was stopped
        End Try
    End Sub

    ''' <summary>
    ''' Writes the reply to one command line. It may also read further lines from r, as SMTP DATA
    ''' does.
    ''' </summary>
    Protected MustOverride Sub Answer(ByVal line As String, ByVal r As StreamReader, ByVal w As StreamWriter)

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class

Public Class SmtpSink
    Inherits LoopbackServer

    Public ReadOnly Mails As New List(Of String)

    Public Sub New()
        MyBase.New("220 sink")
    End Sub

    Protected Overrides Sub Answer(ByVal line As String, ByVal r As StreamReader, ByVal w As StreamWriter)
        ' The command is the first word of the line, matched without regard to case.
        Select Case line.Split(" "c)(0).ToUpper()
            Case "DATA"
                w.WriteLine("354 go on")
                Dim mail As New List(Of String), l = r.ReadLine()
                Do Until l = "."
                    mail.Add(l)
                    l = r.ReadLine()
                Loop
                SyncLock Mails
                    Mails.Add(String.Join(vbCrLf, mail))
                End SyncLock
                w.WriteLine("250 kept")
            Case "QUIT"
                w.WriteLine("221 bye")
            Case Else
                ' Every other command, such as HELO, MAIL FROM or RCPT TO, is accepted with 250.
                w.WriteLine("250 ok")
        End Select
    End Sub
End Class

Public Class Pop3Box
    Inherits LoopbackServer

    Private ReadOnly Box As String()
    Public ReadOnly Deleted As New List(Of Integer)

    Public Sub New(ParamArray mails As String())
        MyBase.New("+OK box")
        Box = mails
    End Sub

    Protected Overrides Sub Answer(ByVal line As String, ByVal r As StreamReader, ByVal w As StreamWriter)
        ' n is the message number given after the command, or 0 when there is none. Val reads only
        ' leading digits, so "x" also gives 0.
        Dim a = line.Split(" "c), n As Integer = If(a.Length > 1, Val(a(1)), 0)
        Select Case a(0).ToUpper()
            Case "USER", "PASS", "NOOP", "RSET", "QUIT"
                w.WriteLine("+OK")
            Case "STAT"
                ' Gives the count and total length in characters; for example, mails of 200 and
                ' 150 characters give "+OK 2 350".
                w.WriteLine("+OK " & Box.Length & " " & Box.Sum(Function(m) m.Length))
            Case "LIST", "UIDL"
                ' With a number the reply is one line. Without one it lists every mail and ends
                ' with a "." line. The UIDL of mail n is "m" & n.
                If n > 0 Then
                    w.WriteLine("+OK " & n & " " & If(a(0).ToUpper() = "LIST", Box(n - 1).Length.ToString(), "m" & n))
                Else
                    w.WriteLine("+OK")
                    For i = 1 To Box.Length
                        w.WriteLine(i & " " & If(a(0).ToUpper() = "LIST", Box(i - 1).Length.ToString(), "m" & i))
                    Next
                    w.WriteLine(".")
                End If
            Case "RETR", "TOP"
                w.WriteLine("+OK")
                ' Puts an extra dot before each line that starts with ".", so the client does not
                ' take that line as the end. TOP gets the whole mail, whatever line count it asks
                ' for.
                w.WriteLine(Box(n - 1).Replace(vbCrLf & ".", vbCrLf & ".."))
                w.WriteLine(".")
            Case "DELE"
                SyncLock Deleted
                    ' Only records the number. The mail stays in Box, so STAT and LIST still count
                    ' it.
                    Deleted.Add(n)
                End SyncLock
                w.WriteLine("+OK")
            Case Else
                ' Any unknown command gets -ERR.
                w.WriteLine("-ERR")
        End Select
    End Sub
End Class
