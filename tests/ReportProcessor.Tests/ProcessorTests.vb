' The Report Processor's jobs on a fresh RPData.mdb and my_reports.rdb: mail requests become queue
' rows, REPORT LIST is answered, a due queue timing starts the Reporter, POP3 mail is stored.
Imports Mono.Data.Sqlite
Imports ReportProcessor

''' <summary>
''' Each test gets its own temp folder holding copies of RPData.mdb and my_reports.rdb, which are
''' the files found beside the test assembly; Dispose deletes the folder and everything in it. The
''' constructor seeds the copied rdb with two report definitions, one category and the repository
''' preferences. It then points the processor's Jet connection string at the copied RPData.mdb,
''' which OleDbConnection opens as a SQLite file, and only after that calls InitializeSettings. Each
''' test writes its input rows straight into the files through Query, drives mod_Email, and reads
''' the results back through Query.
''' </summary>
Public Class ProcessorTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the GUID gives every test a folder of its own.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "rp" & Guid.NewGuid().ToString("N"))
    Private ReadOnly RPData As String = Path.Combine(Folder, "RPData.mdb")
    Private ReadOnly Rdb As String = Path.Combine(Folder, "my_reports.rdb")

    Public Sub New()
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RPData.mdb"), RPData)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "my_reports.rdb"), Rdb)
        Query(Rdb, "INSERT INTO tbl_RptDef (RptDefID, RptDefName) VALUES (1, 'Sales'), (2, 'Stock')")
        Query(Rdb, "INSERT INTO tbl_RptCategory (CategoryID, CategoryName) VALUES (5, 'Finance')")
        Query(Rdb, "INSERT INTO tbl_RptDefCategory (RptDefID, CategoryID) VALUES (1, 5)")
        ' DestinationFolder in the queue rows is later matched against this Repository Location,
        ' and requests that name no format take the Default Format RTF, as in the row
        ' "1|RTF|Sales|".
        Query(Rdb, "INSERT INTO tbl_rptPreferences (PrefName, PrefData) VALUES ('Repository Location', ?), ('Default Format', 'RTF')", Folder)
        ReportProcessor.My.MySettings.Default.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RPData
        mod_Email.InitializeSettings()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Binds the values in order to the ? placeholders and returns each row as a string. A null or
    ''' empty value leaves an empty field, which is why "1|RTF|Sales|" ends in "|". It opens the
    ''' file in WAL mode, as OleDbConnection does.
    ''' </summary>
    Private Shared Function Query(ByVal file As String, ByVal sql As String, ParamArray values() As Object) As List(Of String)
        ' Each row as its values joined by "|"
        Dim rows As New List(Of String)
        Using c As New SqliteConnection("Data Source=" & file & ";Journal Mode=WAL"), cmd = c.CreateCommand()
            c.Open()
            cmd.CommandText = sql
            For Each v In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Using r = cmd.ExecuteReader()
                While r.Read()
                    rows.Add(String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) r(i).ToString())))
                End While
            End Using
        End Using
        Return rows
    End Function

    <Fact>
    Public Sub ProcessEmail_QueuesRequestsAndAnswersReportList()
        Using sink As New SmtpSink
            ' Sends the processor's mail to the sink on the loopback address.
            Query(Rdb, "INSERT INTO tbl_rptPreferences (PrefName, PrefData) VALUES ('SMTP Server', '127.0.0.1'), ('SMTP Server Port', ?)", sink.Port)
            Dim n = 0
            ' Each pair is (subject, body), stored in order as m1 to m12. By the expected rows
            ' below, "!" asks for XLS and takes the text after "|" as the description, "$" asks
            ' for PDF, "*" for JPG and "%" for TIFF. A "?Sales" line that comes after a quoted
            ' reply line is still read, and a bare subject can name the report.
            For Each m In {("x", "RPTDEFID:ABC"), ("x", "RPTDEFID:1"), ("x", "RPTDEFNAME:Stock"), ("x", "!Sales|Q1"), ("x", "$Stock"), ("x", "*Sales"), ("x", "%Stock"), ("x", "Reply to this email" & vbCrLf & "?Sales"), ("Stock", "please"), ("Report List", ""), ("Report List", "finance"), ("Report List", "Nothing")}
                n += 1
                Query(RPData, "INSERT INTO tbl_EmailsReceived (RcvdEmailMessageID, OriginatorAddr, EmailSubject, EmailMessage, RDBFile) VALUES (?, 'ann@example.com', ?, ?, ?)", "m" & n, m.Item1, m.Item2, Rdb)
            Next

            ' ProcessEmail is private and Shared, so the test reaches it by reflection with no
            ' target.
            GetType(mod_Email).GetMethod("ProcessEmail", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)

            ' m1 ("ABC") queues nothing. Each of the other eight requests gives one row, in the
            ' order the mails were sent, because UniqueID follows insertion.
            Assert.Equal({"1|RTF|Sales|", "2|RTF|STOCK|", "1|XLS|SALES|Q1", "2|PDF|STOCK|", "1|JPG|SALES|", "2|TIFF|STOCK|", "1|RTF|SALES|", "2|RTF|Stock|"},
                         Query(Rdb, "SELECT RptDefID, Format, Subject, Description FROM tbl_RptQueue WHERE EmailTo = 'ann@example.com' AND DestinationFolder = ? ORDER BY UniqueID", Folder))
            ' The check goes only as far as the hour, so the minutes at which the row was written
            ' do not matter.
            Assert.Contains("AlertTime=""" & Now.ToString("MM/dd/yyyy HH:"), Query(Rdb, "SELECT ReminderInfo FROM tbl_RptQueue")(0))
            ' A request that fails is marked processed with its error; the requests after it are still queued.
            Assert.Matches("^Error: .*ABC", Query(RPData, "SELECT Status FROM tbl_EmailsReceived WHERE RcvdEmailMessageID = 'm1' AND DateTimeProcessed IS NOT NULL")(0))
            Assert.Equal("Sent successfully!", Query(RPData, "SELECT Status FROM tbl_EmailsReceived WHERE EmailSubject = 'Report List' AND DateTimeProcessed IS NOT NULL")(0))
            Dim replies = sink.Mails
            ' There is one reply for each Report List mail, in the order they were stored. An
            ' empty body lists every report. "finance" matches the category Finance, which holds
            ' only Sales (RptDefID 1).
            Assert.Equal(3, replies.Count)
            Assert.Contains("ann@example.com", replies(0))
            Assert.Contains("Report List", replies(0))
            Assert.Matches("(?s)Sales.*Stock", replies(0))
            ' A category lists its reports; an unknown one is answered with the categories.
            Assert.Matches("(?s)Sales", replies(1))
            Assert.DoesNotContain("Stock", replies(1))
            Assert.Matches("(?s)Invalid category.*Finance", replies(2))
        End Using
    End Sub

    <Fact>
    Public Sub CheckRPData_DueQueueTimingStartsOneBatchRunAtATime()
        ' A QueueTiming of '1 min' gives the 60000 ms timer interval asserted below.
        Query(RPData, "INSERT INTO tbl_RDBs (RDBFile, QueueTiming, EmailTiming) VALUES (?, '1 min', 'Disable')", Rdb)
        ' Stands in for Reporter.exe beside the service: notes the arguments it is started with, then runs two seconds.
        Dim exe = Path.Combine(Path.GetDirectoryName(GetType(mod_Email).Assembly.Location), "Reporter.exe")
        Dim args = Path.Combine(Folder, "args")
        ' The script appends its arguments to the args file, then stays alive for two seconds, so
        ' a second tick made during that time finds it still running.
        File.WriteAllText(exe, "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & args & """" & vbLf & "sleep 2" & vbLf)
        ' The executable bit lets the processor start the script directly.
        Process.Start("chmod", "+x """ & exe & """").WaitForExit()
        Try
            Assert.Equal(60000.0, mod_Email.GetTimerInterval())
            mod_Email.CheckRPData()
            mod_Email.CheckRPData() ' due again while the first run lives: no second run on the same file
            ' Three seconds outlasts the script's two-second sleep, so the first run has ended by
            ' now.
            Threading.Thread.Sleep(3000)
            ' The Reporter is started with the rdb path and "1".
            Assert.Equal({Rdb & " 1"}, File.ReadAllLines(args))
            mod_Email.CheckRPData() ' the run has ended: the next due tick starts it again
            ' Polls for up to 100 × 100 ms = 10 s until the second run has written its line.
            For i = 1 To 100
                If File.ReadAllLines(args).Length > 1 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal({Rdb & " 1", Rdb & " 1"}, File.ReadAllLines(args))
        Finally
            ' Removes the fake Reporter.exe so that it is not left beside the assembly for other
            ' tests.
            File.Delete(exe)
        End Try
    End Sub

    <Fact>
    Public Sub GetEMail_StoresPop3MailsAndProcessesThem()
        ' The template takes {0} as the Message-ID, {1} as the subject and {2} as the body; the
        ' blank line ends the headers.
        Dim mail = "Message-ID: <{0}@example.com>" & vbCrLf & "From: Ann <ann@example.com>" & vbCrLf & "To: Reports <reports@example.com>" & vbCrLf &
                   "Date: Tue, 15 Dec 2026 10:00:00 +0000" & vbCrLf & "Subject: {1}" & vbCrLf & vbCrLf & "{2}"
        ' Pop3Box numbers these mails 1 and 2 and gives them the UIDLs m1 and m2.
        Using box As New Pop3Box(String.Format(mail, "a1", "Sales please", "RPTDEFID:1"), String.Format(mail, "a2", "Stock", "hello"))
            ReportProcessor.My.MySettings.Default.RDBFile = Rdb
            ' On success the call must return Nothing.
            Assert.Null(mod_Email.sfp_GetEMail("reports", "secret", "127.0.0.1", box.Port))
            ' Both mails are deleted from the box after they are stored.
            Assert.Equal({1, 2}, box.Deleted)
            ' RDBFile comes from the RDBFile setting, and RecipientAddr holds only the address
            ' from the To header, without its display name.
            Assert.Equal({"ann@example.com|Sales please|reports@example.com|" & Rdb & "|Queue entry added", "ann@example.com|Stock|reports@example.com|" & Rdb & "|Queue entry added"},
                         Query(RPData, "SELECT OriginatorAddr, EmailSubject, RecipientAddr, RDBFile, Status FROM tbl_EmailsReceived ORDER BY RcvdEmailMessageID"))
            ' The second mail's body "hello" asks for nothing, yet it is still queued for report 2
            ' because its subject is "Stock".
            Assert.Equal({"1", "2"}, Query(Rdb, "SELECT RptDefID FROM tbl_RptQueue ORDER BY UniqueID"))
        End Using
    End Sub
End Class
