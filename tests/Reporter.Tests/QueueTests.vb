Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports Reporter.DataSet1TableAdapters

' The report queue: adding entries, a batch group, editing and copying, the calendar, processing a due
' entry and the batch mode, each through the program's own forms.
Public Class QueueTests

    ''' <summary>Adds a row (name, value, ...) to table through the program's recordset and returns its key.</summary>
    Private Shared Function Add(ByVal table As String, ByVal key As String, ByVal ParamArray nameValues As Object()) As Integer
        ' The returned key is whatever dmax gives for the key column once the new row is in, so
        ' callers treat it as the key of the row just added.
        AddRow(table, nameValues)
        Return dmax(key, table)
    End Function

    ''' <summary>A definition whose design lists the names of the definitions.</summary>
    Private Shared Function NewDef(ByVal name As String) As Integer
        ' The design's data query lists every definition name, so a report made from it contains
        ' "Sales" when the definition is named Sales; the CSV check near the end relies on that.
        Dim rpt As New XtraReport With {.Name = name}
        ' The adapter is built by reflection from the type of that name found in DoCmd's assembly,
        ' given the select text and the program's own connection string.
        rpt.DataAdapter = Activator.CreateInstance(GetType(DoCmd).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), "Select RptDefName From tbl_RptDef", Reporter.My.MySettings.Default.db_reporterConnectionString)
        Dim ms As New MemoryStream
        rpt.SaveLayout(ms)
        ' The inner Add runs first, so the design row, holding the saved layout as UTF-8 text,
        ' exists before the definition row that points to its key.
        Return Add("tbl_RptDef", "RptDefID", "RptDefName", name, "RptDesignID", Add("tbl_RptDesign", "RptDesignID", "RptDesignName", name, "RptStream", Text.Encoding.UTF8.GetString(ms.ToArray)))
    End Function

    ''' <summary>
    ''' Reloads the whole queue table on every call, so each assertion sees what the forms or
    ''' another process have written by then.
    ''' </summary>
    Private Shared Function Queue() As DataSet1.tbl_RptQueueDataTable
        Queue = New DataSet1.tbl_RptQueueDataTable
        Call New tbl_RptQueueTableAdapter().Fill(Queue)
    End Function

    ''' <summary>
    ''' The reminder XML the program is expected to store: one alert at the start itself, timed in
    ''' invariant culture with a 24-hour clock, so a 14:30 start gives "14:30:00".
    ''' </summary>
    Private Shared Function Alert(ByVal start As Date) As String
        Return "<Reminders><Reminder AlertTime=""" & start.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & """ TimeBeforeStart=""00:00:00"" /></Reminders>"
    End Function

    ''' <summary>Adds an entry for the definition through frm_AddQueueDetail, optionally at a given start.</summary>
    Private Shared Sub AddToQueue(ByVal f As frm_AddQueueDetail, Optional ByVal start As Date? = Nothing)
        ' Date and time are set from the same value so their combination equals start; with no
        ' start, the form keeps its own default from the adding mode.
        If start.HasValue Then f.zStartDate.DateTime = start.Value : f.zStartTime.Time = start.Value
        Run(f, "btnAddToQueue_Click")
    End Sub

    ''' <summary>
    ''' Polls every 100 ms and pumps messages meanwhile, so form timers on this thread, such as the
    ''' queue processor's, keep running; gives False once the deadline passes unmet.
    ''' </summary>
    Private Shared Function WaitFor(ByVal check As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        ' check runs before the deadline test, so a condition already true returns True at once.
        Do Until check()
            If Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop
        Return True
    End Function

    <Fact>
    Public Sub AddedEntryStartsAtTheTimeOfTheAddingModeAndIsRemindedThen()
        TestDb.Fresh()
        Dim id As Integer = NewDef("Sales")
        SetPref("Latitude", "51.5") : SetPref("Longitude", "0") : SetPref("Queue Start Time", "10:00:00 PM")
        ' Modes 1 to 3 map to index 0 to 2: sunset today at latitude 51.5, longitude 0; the queue
        ' start time of 10 PM, so 22:00 today; and three minutes from now.
        Dim expected As Date() = {Today + CDate(SunriseAndSunset.Sunset).TimeOfDay, Today.AddHours(22), Now.AddMinutes(3)}
        For mode As Integer = 1 To 3
            SetPref("Adding To Queue Mode", mode)
            Dim f As New frm_AddQueueDetail
            f.Show(0, id, 0)
            AddToQueue(f)
            ' Each pass adds one entry, and the last row loaded is taken as the one just added.
            Dim row As DataSet1.tbl_RptQueueRow = Queue.Last
            ' The window of 59 seconds each side allows for the time the form takes and for
            ' seconds dropped from the start.
            Assert.InRange(row.StartDate, expected(mode - 1).AddSeconds(-59), expected(mode - 1).AddSeconds(59))
            Assert.Equal(Alert(row.StartDate), row.ReminderInfo)
            Assert.Equal("Sales", row.Subject)
        Next
    End Sub

    <Fact>
    Public Sub BatchGroupAddsOneEntryPerMemberReport()
        TestDb.Fresh()
        Dim group As Integer = Add("tbl_RptBatchGroup", "BatchGroupID", "BatchGroupName", "Nightly")
        For Each name As String In {"Sales", "Stock"}
            Add("tbl_RptDefBatchGroup", "RptDefBatchGroupID", "RptDefID", NewDef(name), "BatchGroupID", group)
        Next
        Dim g As New frm_BatchGroup
        g.Show()
        g.GridView1.MoveFirst()
        ' Walks the grid until the Nightly group has the focus, so the button acts on that group.
        Do Until CStr(g.GridView1.GetFocusedRowCellDisplayText("BatchGroupName")) = "Nightly"
            g.GridView1.MoveNext()
        Loop
        Run(g, "btnAddToQueue_Click")
        ' The group's button leaves the program's default frm_AddQueueDetail open, and that
        ' instance is the one submitted.
        AddToQueue(Reporter.My.MyProject.Forms.frm_AddQueueDetail)
        ' Subjects are sorted before comparing, so the order the entries were written in does not
        ' matter.
        Assert.Equal({"Sales", "Stock"}, Queue.Select(Function(r) r.Subject).OrderBy(Function(s) s).ToArray)
        g.Close()
    End Sub

    <Fact>
    Public Sub EditedEntryKeepsItsEmailOptionsAndIsCopiedToANewEntry()
        TestDb.Fresh()
        Dim f As New frm_AddQueueDetail
        f.Show(0, NewDef("Sales"), 0)
        AddToQueue(f)
        ' Half past two tomorrow, a start that is not yet due.
        Dim start As Date = Today.AddDays(1).AddHours(14).AddMinutes(30)
        frm_EditQueueDetail_Globals._RptQueueID = Queue.Single.UniqueID
        Dim e As New frm_EditQueueDetail
        e.Show()
        e.zFormat.Text = "CSV" : e.zEmailTo.Text = "ann@127.0.0.1" : e.zEmailSubject.Text = "Sales"
        e.zStartDate.DateTime = start : e.zStartTime.Time = start
        ' The copy is found by its time added, in whole seconds, so it is made a second later than the entry.
        Threading.Thread.Sleep(1100)
        ' The copy opens in a dialog of its own, which is closed as soon as it shows.
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}
        ' Every edit form except e is closed on each tick, which ends the copy's dialog while
        ' btnCopy_Click is still waiting on it.
        AddHandler closer.Tick, Sub() Application.OpenForms.OfType(Of frm_EditQueueDetail).Where(Function(x) x IsNot e).ToList.ForEach(Sub(x) x.Close())
        Run(e, "btnCopy_Click")
        closer.Dispose()
        ' The rows are read only after e is closed, and both must carry the edited format, email
        ' fields and start.
        e.Close()
        Dim rows As DataSet1.tbl_RptQueueRow() = Queue.ToArray
        Assert.Equal(2, rows.Length)
        For Each r As DataSet1.tbl_RptQueueRow In rows
            Assert.Equal({"CSV", "ann@127.0.0.1", "Sales"}, {r.Format, r.EmailTo, r.EmailSubject})
            Assert.Equal(start, r.StartDate)
            Assert.Equal(Alert(start), r.ReminderInfo)
        Next
    End Sub

    <Fact>
    Public Sub CalendarAddsMovesAndDeletesEntries()
        TestDb.Fresh()
        Dim c As New frm_QueueCalendar
        c.Show()
        Dim s = c.SchedulerControl1
        ' Controls are found depth-first among the scheduler's children, so the first picker and
        ' text box found are the ones used.
        Dim at As DateTimePicker = FindControl(Of DateTimePicker)(s)
        Dim button = Function(text As String) FindControls(Of Button)(s).First(Function(b) b.Text = text)
        Dim start As Date = Today.AddHours(23)
        at.Value = start
        FindControl(Of TextBox)(s).Text = "Month end"
        button("Add").PerformClick()
        Dim row As DataSet1.tbl_RptQueueRow = Queue.Single
        Assert.Equal({"Month end", Alert(start)}, {row.Subject, row.ReminderInfo})
        FindControl(Of ListView)(s).Items(0).Selected = True
        at.Value = start.AddDays(1)
        button("Move").PerformClick()
        row = Queue.Single
        ' The end follows the moved start by the day view's time scale; with a 30-minute scale,
        ' 23:00 tomorrow ends at 23:30.
        Assert.Equal({start.AddDays(1), start.AddDays(1) + c.SchedulerControl1.DayView.TimeScale}, {row.StartDate, row.EndDate})
        Assert.Equal(Alert(start.AddDays(1)), row.ReminderInfo)
        FindControl(Of ListView)(s).Items(0).Selected = True
        button("Delete").PerformClick()
        Assert.Empty(Queue)
        c.Close()
    End Sub

    <Fact>
    Public Sub RecurringEntryIsRemindedAgainAtItsNextOccurrence()
        TestDb.Fresh()
        Dim c As New frm_QueueCalendar
        c.Show()
        ' A start a minute in the past makes the daily entry already due when the processor opens.
        Dim start As Date = Now.AddMinutes(-1)
        FindControl(Of DateTimePicker)(c.SchedulerControl1).Value = start
        FindControls(Of ComboBox)(c.SchedulerControl1).Single(Function(x) x.Items.Contains("Daily")).SelectedItem = "Daily"
        FindControls(Of Button)(c.SchedulerControl1).First(Function(x) x.Text = "Add").PerformClick()
        c.Close()
        Dim q As New frm_ProcessQueue
        q.Show()
        Assert.True(WaitFor(Function() Queue.Single.ReminderInfo <> Alert(start), 20))
        q.Close()
        ' The next daily occurrence is one day after the first, and its reminder must be stored at
        ' that time.
        Assert.Equal(Alert(start.AddDays(1)), Queue.Single.ReminderInfo)
    End Sub

    Private Shared Function FindControls(Of T As Control)(ByVal parent As Control) As IEnumerable(Of T)
        ' Direct children of type T come first, then each child's matches in turn, at any depth.
        Return parent.Controls.OfType(Of T).Concat(parent.Controls.Cast(Of Control).SelectMany(Function(c) FindControls(Of T)(c)))
    End Function

    Private Shared Function FindControl(Of T As Control)(ByVal parent As Control) As T
        Return FindControls(Of T)(parent).First
    End Function

    <Fact>
    Public Sub DueReminderProcessesTheEntry()
        ' The fresh database's folder doubles as the destination for the report files.
        Dim rdb As String = TestDb.Fresh()
        Dim f As New frm_AddQueueDetail
        f.Show(0, NewDef("Sales"), 0)
        f.zFormat.Text = "CSV" : f.zDestination.Text = Path.GetDirectoryName(rdb)
        AddToQueue(f, Now.AddMinutes(-1))
        Dim q As New frm_ProcessQueue
        q.Show()
        ' Up to 20 seconds are allowed for the processor to stamp the entry as processed.
        Assert.True(WaitFor(Function() Not Queue.Single.IsDateTimeProcessedNull, 20))
        q.Close()
        Dim row As DataSet1.tbl_RptQueueRow = Queue.Single
        ' A single, non-recurring entry has its reminder cleared once processed, so it is not
        ' raised again.
        Assert.True(row.IsReminderInfoNull)
        Assert.Equal("Report saved to " & Path.GetDirectoryName(rdb) & "\Sales.csv" & vbNewLine, row.StatusMessage)
        Assert.Contains("Sales", File.ReadAllText(Path.Combine(Path.GetDirectoryName(rdb), "Sales.csv")))
    End Sub

    <Fact>
    Public Sub BatchModeProcessesWhatIsDueAndEnds()
        Dim rdb As String = TestDb.Fresh()
        Dim f As New frm_AddQueueDetail
        f.Show(0, NewDef("Sales"), 0)
        f.zFormat.Text = "CSV" : f.zDestination.Text = Path.GetDirectoryName(rdb)
        AddToQueue(f, Now.AddMinutes(-1))
        Dim home As String = Path.GetDirectoryName(rdb) & "/home"
        Directory.CreateDirectory(home)
        ' The program runs under mono with the database path and 2 as arguments; the test only
        ' waits for it to exit on its own.
        Dim p As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reporter.exe") & """ """ & rdb & """ 2") With {.UseShellExecute = False}
        ' HOME points to a folder beside the database, so whatever the run writes under the home
        ' directory stays there.
        p.EnvironmentVariables("HOME") = home
        ' MONO_IOMAP set to all makes mono match paths regardless of case and slash direction.
        p.EnvironmentVariables("MONO_IOMAP") = "all"
        Using run As Process = Process.Start(p)
            ' 100000 ms is 100 seconds; a run still going then is killed before the assertion
            ' fails.
            Dim ended As Boolean = run.WaitForExit(100000)
            If Not ended Then run.Kill()
            Assert.True(ended)
        End Using
        ' The queue is read from the same database file after the process has exited.
        Assert.False(Queue.Single.IsDateTimeProcessedNull)
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(rdb), "Sales.csv")))
    End Sub

    <Fact>
    Public Sub HtmlPickedInTheEditDialogIsWritten()
        Dim rdb As String = TestDb.Fresh()
        Dim dir As String = Path.GetDirectoryName(rdb)
        Dim f As New frm_AddQueueDetail
        f.Show(0, NewDef("Sales"), 0)
        f.zDestination.Text = dir
        AddToQueue(f)
        frm_EditQueueDetail_Globals._RptQueueID = Queue.Single.UniqueID
        Dim e As New frm_EditQueueDetail
        e.Show()
        ' The exact text of the first format item starting with HTML is used, whatever follows
        ' that prefix.
        e.zFormat.Text = e.zFormat.Properties.Items.Cast(Of Object).First(Function(x) x.ToString.StartsWith("HTML")).ToString
        e.Close()
        ' The entry is processed directly by its key, without the queue form, after the edit
        ' dialog has closed.
        veltenor_ProcessReport(Queue.Single.UniqueID)
        ' An HTML format is written with the .htm extension, and the message ends with a line
        ' break.
        Assert.Equal("Report saved to " & dir & "\Sales.htm" & vbNewLine, Queue.Single.StatusMessage)
        Assert.True(File.Exists(Path.Combine(dir, "Sales.htm")))
    End Sub

End Class
