Imports System.IO
Imports System.Reflection

' The start (frm_Startup), the licence check's trial path and the preferences screen.
Public Class StartTests
    ''' <summary>
    ''' The built Reporter.exe starts under mono as a separate process, with HOME set to a test
    ''' folder so that per-user files land there. MONO_IOMAP=all makes Mono match file paths
    ''' regardless of case and backslashes.
    ''' </summary>
    Private Shared Function StartReporter(ByVal home As String, ByVal args As String) As Process
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reporter.exe")
        ' The exe path is quoted so spaces survive, and args is appended unchanged.
        Dim p As New ProcessStartInfo("mono", """" & exe & """ " & args) With {.UseShellExecute = False}
        p.EnvironmentVariables("HOME") = home
        p.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(p)
    End Function

    ''' <summary>
    ''' check is polled up to 120 times with 500 ms pauses, about a minute. The result is True on
    ''' the first success and False if it never holds.
    ''' </summary>
    Private Shared Function WaitFor(ByVal check As Func(Of Boolean)) As Boolean
        For i As Integer = 1 To 120
            If check() Then Return True
            Threading.Thread.Sleep(500)
        Next
        Return False
    End Function

    <Fact>
    Public Sub FirstStartCopiesTheStorageFilesToAFreshHome()
        ' The new home sits in the folder of a new storage file, so it starts empty.
        Dim home As String = Path.GetDirectoryName(TestDb.Fresh()) & "/home"
        Dim userFile As String = home & "/Sunset Reports/my_reports.rdb"
        ' The shared data file goes under CommonApplicationData, not HOME.
        Dim rpData As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "/Sunset Reports/RPData.mdb"
        Directory.CreateDirectory(home)
        Using p As Process = StartReporter(home, "")
            Try
                ' The copies come before the licence dialog, which waits for the user.
                Assert.True(WaitFor(Function() File.Exists(userFile) AndAlso File.Exists(rpData)))
                ' After the copies appear, the process must still be running a second later, so
                ' startup has not failed past them.
                Threading.Thread.Sleep(1000)
                Assert.False(p.HasExited)
            Finally
                ' Killing the process in Finally ensures it never outlives the test, even when an
                ' assertion fails, since it waits on a dialog.
                p.Kill()
            End Try
        End Using
        ' A matching length with the my_reports.rdb shipped beside the test binaries shows that
        ' the copy came from that file.
        Assert.Equal(New FileInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "my_reports.rdb")).Length, New FileInfo(userFile).Length)
    End Sub

    <Fact>
    Public Sub StartOnAGivenStorageFileUsesIt()
        Dim rdb As String = TestDb.Fresh()
        Dim home As String = Path.GetDirectoryName(rdb) & "/home"
        Directory.CreateDirectory(home)
        ' The storage file path is passed quoted as the only argument.
        Using p As Process = StartReporter(home, """" & rdb & """")
            Try
                Dim log As String = home & "/Sunset Reports/my_reports.log"
                ' The log lies under the test home, and its start line must name the file that was
                ' passed.
                Assert.True(WaitFor(Function() File.Exists(log) AndAlso File.ReadAllText(log).Contains("Started with: " & rdb)))
                Threading.Thread.Sleep(2000)
                Assert.False(p.HasExited)
            Finally
                p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub FreshStorageRunsInTheTrialAndRefusesAMadeUpKey()
        TestDb.Fresh()
        ' On a fresh storage file CheckActivation("") gives 2.
        Assert.Equal(2, CheckActivation(""))
        Assert.False(ActivateSoftware("Test User", "ABCD-EFGH-IJKL-MNOP"))
        ' The refused key must leave CheckActivation's result unchanged.
        Assert.Equal(2, CheckActivation(""))
    End Sub

    <Fact>
    Public Sub PreferencesScreenSavesOnClose()
        TestDb.Fresh()
        Using f As New frm_PreferencesB
            f.Show()
            ' The values are only typed into the controls here. The checks after the form closes
            ' show that saving happens on close.
            f.Pref_BackupLocation.Text = "/tmp/backups"
            f.Pref_SMTPServer.Text = "127.0.0.1"
            f.Close()
        End Using
        Assert.Equal("/tmp/backups", GetPref("Backup Location"))
        Assert.Equal("127.0.0.1", GetPref("SMTP Server"))
        ' A new instance loads its fields from the stored preferences, so the saved server shows
        ' up again.
        Using f As New frm_PreferencesB
            f.Show()
            Assert.Equal("127.0.0.1", f.Pref_SMTPServer.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CreateHomePageIsKeptByItsTick()
        TestDb.Fresh()
        Using f As New frm_PreferencesB
            f.Show()
            ' The box starts unticked on a fresh storage file.
            Assert.False(f.Pref_CreateHomePage.Checked)
            f.Pref_CreateHomePage.Checked = True
            f.Close()
        End Using
        ' The Navigator's Repository writes the home page only for "Yes".
        Assert.Equal("Yes", GetPref("Create Home Page"))
        Using f As New frm_PreferencesB
            f.Show()
            ' Reopening the screen turns the stored Yes back into a ticked box.
            Assert.True(f.Pref_CreateHomePage.Checked)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CancelledStorageFileChoiceLeavesNoFormOpen()
        TestDb.Fresh()
        ' The About box holds the button that starts changing the storage file.
        Dim about As New AboutBox1
        about.Show()
        ' The user presses Cancel in Mono's file dialog.
        Dim t As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
        ' On every tick, each visible Mono file dialog gets its Cancel button pressed through
        ' Press.
        AddHandler t.Tick, Sub() Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).Where(Function(x) x.GetType.Name = "DialogForm" AndAlso x.Visible).ToList.ForEach(Sub(x) Press(x, "Cancel"))
        ' Run calls the About box's button handler, which returns once the cancelled choice has
        ' been handled.
        Run(about, "Button1_Click")
        t.Dispose()
        ' Windows > Close All loops until only the main window is left open.
        Assert.Empty(Windows.Forms.Application.OpenForms.OfType(Of frm_ChangeConnectionSettings))
        about.Close()
    End Sub

    <Fact>
    Public Sub ChosenStorageFileIsKeptAndTheProgramEnds()
        Dim rdb As String = TestDb.Fresh()
        Dim chosen As String = Path.Combine(Path.GetDirectoryName(rdb), "other.rdb")
        ' The chosen file is a copy of a fresh storage file, so it is a valid file to switch to.
        File.Copy(rdb, chosen)
        ' The program's own loop (My.Application's context), on the main window as after the start.
        Dim context As Windows.Forms.ApplicationContext = GetType(MDIParent1).Assembly.GetType("Reporter.My.MyProject").GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing).ApplicationContext
        Dim main As New MDIParent1
        ' With MainForm set, Application.Run(context) below returns when this window closes.
        context.MainForm = main
        main.Show()
        Run(main, "AboutToolStripMenuItem_Click")
        Dim about As AboutBox1 = Windows.Forms.Application.OpenForms.OfType(Of AboutBox1).Single
        ' BeginInvoke defers the click until Application.Run below is pumping messages. The file
        ' dialog it opens then runs inside that loop.
        about.BeginInvoke(Sub() All(about).OfType(Of Windows.Forms.Button).First(Function(b) b.Text = "Change Report Storage File").PerformClick())
        ' The user chooses the file in Mono's file dialog; the restart message goes to the log in batch mode. A loop
        ' still running after 20 seconds is ended, and the test fails.
        Dim ended As Date = Now.AddSeconds(20), hung As Boolean = False
        Dim t As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
        AddHandler t.Tick, Sub()
                               ' Every visible file dialog gets the chosen path in its file name
                               ' box and Open pressed.
                               For Each d As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).Where(Function(x) x.GetType.Name = "DialogForm" AndAlso x.Visible).ToList
                                   All(d).OfType(Of Windows.Forms.ComboBox).First(Function(c) c.DropDownStyle = Windows.Forms.ComboBoxStyle.DropDown).Text = chosen
                                   All(d).OfType(Of Windows.Forms.Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                               Next
                               If Now > ended Then
                                   hung = True
                                   ' After 20 seconds MainForm is cleared and Application.Exit
                                   ' ends the loop. hung then makes the test fail.
                                   context.MainForm = Nothing
                                   Windows.Forms.Application.Exit()
                               End If
                           End Sub
        ' This returns once the program closes its main window after the choice, or on the
        ' timeout.
        Windows.Forms.Application.Run(context)
        t.Dispose()
        Assert.False(hung)
        ' The restart message in the chosen file's log shows the program had switched to that
        ' file.
        Assert.Contains("Please restart the application", TestDb.Log(chosen))
        Assert.Empty(Windows.Forms.Application.OpenForms)
        ' The choice must be kept in the RDBFile setting.
        Assert.Equal(chosen, Reporter.My.MySettings.Default.RDBFile)
    End Sub
End Class
