Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms
Imports ClosedXML.Excel

' Delivery and the processor screen: mail through an SMTP sink and files through an FTP server, both Debian's
' (python3-aiosmtpd, python3-pyftpdlib) run by the test on 127.0.0.1; Excel sheets as OleDb tables; RPData.mdb.
Public Class DeliveryTests
    ''' <summary>
    ''' Each test gets the storage file that TestDb.Fresh returns, and that file's folder holds the
    ''' other files the tests write.
    ''' </summary>
    Private ReadOnly rdb As String = TestDb.Fresh()
    Private ReadOnly dir As String = Path.GetDirectoryName(rdb)

    ''' <summary>
    ''' Points the application's settings at this test's storage file and at a copy of RPData.mdb
    ''' beside it, so mail records go to a file the test owns.
    ''' </summary>
    Public Sub New()
        Reporter.My.MySettings.Default.RDBFile = rdb
        Reporter.My.MySettings.Default.RPDataFile = Path.Combine(dir, "RPData.mdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RPData.mdb"), Reporter.My.MySettings.Default.RPDataFile)
    End Sub

    ''' <summary>A Python server module of Debian's on a free loopback port, serving a folder of its own.</summary>
    Private Class LocalServer
        Implements IDisposable
        ''' <summary>
        ''' Both are set once in the constructor; Folder is the server's own working folder.
        ''' </summary>
        Public ReadOnly Port As Integer, Folder As String
        Private ReadOnly P As Process

        ''' <summary>
        ''' args is a format string: {0} takes the chosen port and {1} the folder.
        ''' </summary>
        Public Sub New(ByVal args As String)
            ' Port 0 lets the system choose a free port, and the listener stops so the server can
            ' bind it.
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Port = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            ' A new GUID keeps the servers of different tests apart.
            Folder = Path.Combine(Path.GetTempPath(), "rpt-tests", Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Folder)
            P = Process.Start(New ProcessStartInfo("/usr/bin/python3", String.Format(args, Port, Folder)) With {.UseShellExecute = False})
            ' Polls until a TCP connection succeeds, up to 100 tries 100 ms apart; if none does,
            ' the constructor returns anyway and the test fails when it uses the server.
            For i As Integer = 1 To 100
                Try
                    Using c As New TcpClient("127.0.0.1", Port)
                    End Using
                    Exit Sub
                Catch ex As SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Waiting for exit lets the process end before the next test starts.
            P.Kill()
            P.WaitForExit()
        End Sub
    End Class

    Private Shared Function SmtpSink() As LocalServer
        ' -n skips the change of user, and the Mailbox handler stores each message as a file under
        ' {1}/mail, which the mail test reads from its "new" folder.
        Return New LocalServer("-m aiosmtpd -n -l 127.0.0.1:{0} -c aiosmtpd.handlers.Mailbox {1}/mail")
    End Function

    ''' <summary>Message boxes show (not logged as in batch mode); the next one is answered with the button named.</summary>
    Private Shared Sub Answer(ByVal button As String)
        Reporter.My.MySettings.Default.RunningBatch = False
        ' Stops itself before clicking, so only one box is answered; a box raised by that click
        ' needs another call.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms
                                   For Each b As Control In box.Controls
                                       ' Only direct children of each open form are searched, and
                                       ' "&" is stripped so mnemonic captions match.
                                       If TypeOf b Is Button AndAlso b.Text.Replace("&", "") = button Then t.Stop() : CType(b, Button).PerformClick() : Exit Sub
                                   Next
                               Next
                           End Sub
        t.Start()
    End Sub

    Private Function Report() As String
        ' Returns the same path on each call, so a second call rewrites the file; its 14 bytes are
        ' what the FTP check waits for.
        Dim f As String = Path.Combine(dir, "Sales-20261215.pdf")
        File.WriteAllText(f, "%PDF-1.4 sales")
        Return f
    End Function

    ''' <summary>
    ''' Queues a definition with no design whose Filename parameter names the test's own file (the path that sends
    ''' a file without rendering), processes the entry and returns its StatusMessage.
    ''' </summary>
    Private Function ProcessFileEntry(ByVal ParamArray queueFields As Object()) As String
        ' The highest RptDefID is taken to be the row just added.
        AddRow("tbl_RptDef", "RptDefName", "Sales file")
        Dim def As Long = dmax("RptDefID", "tbl_RptDef")
        ' Filename's default value is the path of the file to send.
        AddRow("tbl_RptDefParam", "RptDefID", def, "ParamName", "Filename", "FieldType", "text", "DefaultValue", Report())
        ' queueFields are alternating field names and values appended after RptDefID and Format.
        AddRow("tbl_RptQueue", New Object() {"RptDefID", def, "Format", "PDF"}.Concat(queueFields).ToArray())
        Dim id As Long = dmax("UniqueID", "tbl_RptQueue")
        ' The entry is processed before its status is read back.
        veltenor_ProcessReport(id)
        Return dlookup("StatusMessage", "tbl_RptQueue", "UniqueID = " & id)
    End Function

    ' A processed entry's file goes out by mail with its subject and by FTP into its folder.
    <Fact>
    Public Sub QueuedFileIsMailedAndSentByFtp()
        ' The FTP server allows writing for user rpt with the password the preferences give,
        ' rooted at its own folder.
        Using sink = SmtpSink(), ftp As New LocalServer("-m pyftpdlib -i 127.0.0.1 -p {0} -d {1} -w -u rpt -P secret")
            SetPref("SMTP Server", "127.0.0.1")
            SetPref("SMTP Server Port", sink.Port.ToString)
            SetPref("FTP Host", "ftp://127.0.0.1:" & ftp.Port)
            SetPref("FTP User", "rpt")
            SetPref("FTP Password", "secret")
            ' The destination folder must exist on the server before the upload.
            Directory.CreateDirectory(Path.Combine(ftp.Folder, "out"))
            ' This is the same path that ProcessFileEntry writes, so the status can be compared
            ' against it.
            Dim sending As String = Report()
            Dim status As String = ProcessFileEntry("EmailTo", "boss@mail.example", "EmailCC", "ann@mail.example", "EmailSubject", "Monthly sales", "FTP", True, "DestinationFolder", "out")
            ' Three status lines, each ending in a line break: the file, the mail result and the
            ' FTP address.
            Assert.Equal("File to send: " & sending & vbNewLine & "Sent successfully!" & vbNewLine & "File sent to ftp://127.0.0.1:" & ftp.Port & "/out/Sales-20261215.pdf" & vbNewLine, status)
            ' Single requires exactly one delivered mail.
            Dim mail As String = File.ReadAllText(Directory.GetFiles(Path.Combine(sink.Folder, "mail", "new")).Single())
            Assert.Contains("Subject: Monthly sales", mail)
            Assert.Contains("Cc: ann@mail.example", mail)
            Assert.Contains("Sales-20261215.pdf", mail)
            Dim sent As String = Path.Combine(ftp.Folder, "out", "Sales-20261215.pdf")
            ' The upload may land after processing returns, so the test waits up to about 5
            ' seconds for all 14 bytes.
            For i As Integer = 1 To 50
                If File.Exists(sent) AndAlso New FileInfo(sent).Length = 14 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("%PDF-1.4 sales", File.ReadAllText(sent))
            File.WriteAllText(sending, "again") ' the mail left the file free for the next run
        End Using
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub WrongSmtpPortGivesTheFailureInTheStatus()
        ' A port freed at once has no listener, so the mail connection is refused.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        SetPref("SMTP Server", "127.0.0.1")
        SetPref("SMTP Server Port", port.ToString)
        ' The failure text is the last line of the status.
        Assert.EndsWith(vbNewLine & "Error 1. Message could not be sent. Connection refused" & vbNewLine, ProcessFileEntry("EmailTo", "boss@mail.example"))
    End Sub

    ' An .xlsx workbook as the SDC, its sheets as tables.
    <Fact>
    Public Sub WorkbookSheetsReadAsTables()
        Dim xlsx As String = Path.Combine(dir, "sample.xlsx")
        Using wb As New XLWorkbook
            Dim ws = wb.AddWorksheet("Sales")
            ' Three data rows under the headers; North's amounts are 10.5 and 1.
            ws.Cell(1, 1).Value = "Region"
            ws.Cell(1, 2).Value = "Amount"
            ws.Cell(2, 1).Value = "North"
            ws.Cell(2, 2).Value = 10.5
            ws.Cell(3, 1).Value = "South"
            ws.Cell(3, 2).Value = 7
            ws.Cell(4, 1).Value = "North"
            ws.Cell(4, 2).Value = 1
            wb.AddWorksheet("Staff").Cell(1, 1).Value = "Name"
            wb.SaveAs(xlsx)
        End Using
        ' HDR=YES makes the first row the column names.
        SetPref("SDC", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & xlsx & ";Extended Properties=""Excel 12.0;HDR=YES"";Persist Security Info=False")
        ' Sheets are listed as tables with a trailing $, Sales before Staff.
        Assert.Equal(New Object() {"Sales$", "Staff$"}, GetSDCTables().ToArray())
        ' Fields come back in name order, Amount before Region.
        Assert.Equal(New Object() {"Amount", "Region"}, GetSDCFields("[Sales$]").ToArray())
        ' Distinct values only: North appears once although it is in two rows.
        Assert.Equal(New Object() {"North", "South"}, GetSDCList("[Sales$]", "Region").ToArray())
        Dim rs As New KARecordset With {.ConnectionString = GetPref("SDC"), .SQLFrom = "[Sales$]", .SQLWhere = "Region = 'North'"}
        rs.Open()
        Dim sum As Double = 0
        Do Until rs.EOF
            sum += rs.GetField("Amount")
            rs.MoveNext()
        Loop
        rs.Close()
        ' 10.5 + 1 = 11.5, with South's 7 left out by the filter.
        Assert.Equal(11.5, sum)
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    ' The Excel import lists the workbook's named ranges and hands the chosen one to the designer.
    <Fact>
    Public Sub ExcelImportOffersNamedRanges()
        Dim xlsx As String = Path.Combine(dir, "budget.xlsx")
        Using wb As New XLWorkbook
            Dim ws = wb.AddWorksheet("Budget")
            ws.Cell(1, 1).Value = "Item"
            ws.Cell(2, 1).Value = "Rent"
            ' A named range over the header and one value, the only range the import should offer.
            wb.DefinedNames.Add("Costs", ws.Range("A1:A2"))
            wb.SaveAs(xlsx)
        End Using
        Using f As New frm_ImportExcel
            f.dispFile.Text = xlsx
            f.Show()
            Assert.Equal(New Object() {"Costs"}, f.ChooseRange.Items.Cast(Of Object).ToArray())
            f.ChooseRange.SelectedIndex = 0
            ' The import reports its choice through two settings, which are checked after the form
            ' is disposed.
            Run(f, "cmdImport_Click")
        End Using
        Assert.Equal(xlsx, Reporter.My.MySettings.Default.ReturnString)
        Assert.Equal("Costs", Reporter.My.MySettings.Default.ReturnString2)
    End Sub

    ' The processor screen keeps its settings in tbl_RDBs.
    <Fact>
    Public Sub ProcessorSettingsAreSaved()
        Using f As New frm_Processor
            f.Show()
            f.xPOP3Server.Text = "127.0.0.1"
            f.xQueueTiming.Text = "5"
            ' OK saves the values, and a new form shows them again only if they were stored.
            Run(f, "btnOK_Click")
        End Using
        Using f As New frm_Processor
            f.Show()
            Assert.Equal("127.0.0.1", f.xPOP3Server.Text)
            Assert.Equal("5", f.xQueueTiming.Text)
        End Using
    End Sub

    ' Start brings the Report Processor service (mono-service) to Running, Stop back to Stopped.
    <Fact>
    Public Sub ProcessorServiceStartsAndStops()
        Using f As New frm_Processor
            f.Show()
            ' The service must be stopped when the test begins.
            Assert.Equal("Stopped", f.xStatus.Text)
            Run(f, "btnStart_Click")
            Assert.Equal("Running", f.xStatus.Text)
            Run(f, "btnStop_Click")
            Assert.Equal("Stopped", f.xStatus.Text)
        End Using
        Assert.Equal("", TestDb.Log(rdb))
        ' A service that stops again during its start is reported once the wait for Running times out.
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ReportProcessor.exe")
        ' The real program is moved aside and replaced by an empty file, and the Finally puts it
        ' back.
        File.Move(exe, exe & ".kept")
        File.WriteAllText(exe, "")
        Try
            Using f As New frm_Processor
                f.Show()
                Run(f, "btnStart_Click")
                Assert.Equal("Stopped", f.xStatus.Text)
            End Using
        Finally
            File.Delete(exe)
            File.Move(exe & ".kept", exe)
        End Try
        ' The timeout is logged, not thrown.
        Assert.Contains("Time out has expired", TestDb.Log(rdb))
    End Sub

    ' The inbox lists this storage file's mails, and Purge deletes them.
    <Fact>
    Public Sub InboxListsAndPurges()
        ' Opened read-write to add three mails: two for this storage file and one for another.
        Dim rs As New KARecordset With {.MDB = Reporter.My.MySettings.Default.RPDataFile, .SQLFrom = "tbl_EmailsReceived"}
        rs.Open(KARecordset.DataMode.ReadWrite)
        For Each owner In {rdb, rdb, "other.rdb"}
            rs.AddNew()
            rs("RcvdEmailMessageID") = Guid.NewGuid().ToString()
            rs("RDBFile") = owner
            rs("EmailSubject") = "REPORT LIST"
            rs("DateReceived") = Now
            rs.Update()
        Next
        rs.Close()
        Dim f As New frm_ViewEmailInbox
        f.Show()
        ' Only the two mails of this storage file are listed.
        Assert.Equal(2, CType(f.GridControl1.DataSource, DataTable).Rows.Count)
        ' Armed before Purge so that its confirmation box gets Yes.
        Answer("Yes")
        Run(f, "cmdPurge_Click")
        rs = New KARecordset With {.MDB = Reporter.My.MySettings.Default.RPDataFile, .SQLFrom = "tbl_EmailsReceived"}
        rs.Open()
        ' Only the other file's mail survives the purge.
        Assert.Equal("other.rdb", rs.GetField("RDBFile"))
        rs.MoveNext()
        Assert.True(rs.EOF)
        rs.Close()
    End Sub

    ' The definition catalogue as CSV beside the storage file.
    <Fact>
    Public Sub CatalogueIsWrittenAsCsv()
        ' The doubled quotes store the title as Monthly "net".
        DoCmd.RunSQL("INSERT INTO tbl_RptDef (RptDefName, Title1, RptDefDescription) VALUES ('Sales', 'Monthly ""net""', 'By region')")
        Using f As New frm_Processor
            Run(f, "btnCreateRptDefDatabase_Click")
        End Using
        ' The CSV takes the storage file's name with the .csv extension.
        Dim lines As String() = File.ReadAllLines(Path.ChangeExtension(rdb, ".csv"))
        Assert.Equal("""RptDefID"",""RptDefName"",""Title1"",""RptDefDescription""", lines(0))
        ' The ID is unquoted, text fields are quoted, and the title's double quotes are written as
        ' single quotes.
        Assert.Matches("^\d+,""Sales"",""Monthly 'net'"",""By region""$", lines.Last())
        ' A storage file named in capitals is kept; the CSV goes beside it.
        Dim upper As String = Path.Combine(dir, "Upper.RDB")
        File.Copy(rdb, upper)
        Reporter.My.MySettings.Default.RDBFile = upper
        Using f As New frm_Processor
            Run(f, "btnCreateRptDefDatabase_Click")
        End Using
        ' Equal length shows that the capitalised storage file was not overwritten.
        Assert.Equal(New FileInfo(rdb).Length, New FileInfo(upper).Length)
        Assert.True(File.Exists(Path.Combine(dir, "Upper.csv")))
    End Sub

    ' Choosing a sample storage file points the PDC at its SQLite file and the SDC at its workbook.
    <Fact>
    Public Sub SampleReportsUseTheirDataFiles()
        ' Sample data files are looked for in the user's documents, under the application's name.
        Dim docs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), Reporter.My.MySettings.Default.ApplicationName)
        ' A GUID in the name keeps these files apart from anything else in that folder.
        Dim name As String = "sample-" & Guid.NewGuid().ToString("N")
        Directory.CreateDirectory(docs)
        File.Copy(rdb, Path.Combine(docs, name & ".db"))
        Using wb As New XLWorkbook
            wb.AddWorksheet("Orders").Cell(1, 1).Value = "OrderID"
            wb.SaveAs(Path.Combine(docs, name & ".xlsx"))
        End Using
        Dim sample As String = Path.Combine(dir, name & ".rdb")
        File.Copy(rdb, sample)
        ' The connection setting points at the sample storage file.
        Reporter.My.MySettings.Default.Item("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sample
        ' The preferences name the sample's data files by file name only.
        SetPref("sampleMDB", name & ".db", "Sample")
        SetPref("sampleXLS", name & ".xlsx", "Sample")
        Try
            Using f As New MDIParent1
                f.OpenFileDialog1.FileName = sample
                ' Answers the first box that opening the file shows with OK.
                Answer("OK")
                ' The FileOk handler is private, so it is called by reflection with no sender.
                f.GetType().GetMethod("OpenFileDialog1_FileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {Nothing, New System.ComponentModel.CancelEventArgs})
            End Using
            Assert.Equal(sample, Reporter.My.MySettings.Default.RDBFile)
            ' The PDC now reads the SQLite copy, whose tables include tbl_RptDef.
            Assert.Contains("tbl_RptDef", GetPDCTables().ToArray())
            ' The SDC now reads the sample workbook, whose one sheet is Orders.
            Assert.Equal(New Object() {"Orders$"}, GetSDCTables().ToArray())
            ' A storage file with no sample files named: Cancel at both prompts saves no name and keeps its connections.
            Dim other As String = Path.Combine(dir, "other.rdb")
            File.Copy(rdb, other)
            ' The other file's PDC is set inside that file, so the assert below can see whether
            ' opening it changed the value.
            InFile(other, Sub() SetPref("PDC", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & rdb))
            Reporter.My.MySettings.Default.RunningBatch = False
            Using f As New MDIParent1
                f.OpenFileDialog1.FileName = other
                ' Each answer arms the next one: OK on the first box, then Cancel on the two
                ' prompts that follow.
                Ui.Answer("OK", Sub(box) Ui.Answer("Cancel", Sub(prompt) Ui.Answer("Cancel")))
                f.GetType().GetMethod("OpenFileDialog1_FileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {Nothing, New System.ComponentModel.CancelEventArgs})
            End Using
            Assert.Equal(0, Count("tbl_rptPreferences", "PrefName IN ('sampleMDB', 'sampleXLS')"))
            Assert.Equal("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & rdb, GetPref("PDC"))
        Finally
            ' The files sit outside the test folder, in the user's documents, so they are removed
            ' even if an assert fails.
            File.Delete(Path.Combine(docs, name & ".db"))
            File.Delete(Path.Combine(docs, name & ".xlsx"))
        End Try
    End Sub

    ' The repository's home page lists its reports and subfolders.
    <Fact>
    Public Sub RepositoryHomePageListsReports()
        Dim repo As String = Path.Combine(dir, "repo")
        Directory.CreateDirectory(Path.Combine(repo, "2026"))
        File.WriteAllText(Path.Combine(repo, "Sales.pdf"), "x")
        File.WriteAllText(Path.Combine(repo, "2026", "Stock.mht"), "x")
        ' A folder with a dot in its name, and one holding only a subfolder of reports, get their pages too.
        Directory.CreateDirectory(Path.Combine(repo, "Q1.2026"))
        File.WriteAllText(Path.Combine(repo, "Q1.2026", "Stock.pdf"), "x")
        Directory.CreateDirectory(Path.Combine(repo, "Archive", "2025"))
        File.WriteAllText(Path.Combine(repo, "Archive", "2025", "Old.pdf"), "x")
        ' The repository is a folder inside this test's own directory.
        SetPref("Repository Location", repo)
        mod_AutoHomePage.CreateHomePage()
        Dim home As String = File.ReadAllText(Path.Combine(repo, "index.htm"))
        Assert.Contains("href=""Sales.pdf""", home)
        ' Subfolder pages are linked by a relative path with a backslash.
        Assert.Contains("href=""2026\index.htm""", home)
        Assert.Contains("href=""Q1.2026\index.htm""", home)
        ' Archive holds no reports of its own, only 2025 below it, yet it still gets a link.
        Assert.Contains("href=""Archive\index.htm""", home)
        ' Each subfolder gets its own index.htm listing its reports.
        Assert.Contains("href=""Stock.mht""", File.ReadAllText(Path.Combine(repo, "2026", "index.htm")))
    End Sub
End Class
