Imports System.IO
Public Class frm_Startup
    ''' <summary>
    ''' Resolves file locations, copies first-run files, then reads the command line to choose
    ''' interactive, viewer or batch mode. Timer1's Interval does double duty: Timer1_Tick branches
    ''' on it to decide what to do next.
    ''' </summary>
    Private Sub frm_Startup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any runtime error in this routine jumps to ErrRtn, which logs the error and exits the
        ' application.
        On Error GoTo ErrRtn
        Dim FD As String
        Dim SourceFile As String
        Dim F As Microsoft.Win32.RegistryKey

        'try 64 bit location first
        F = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\" & My.Settings.Manufacturer & "\" & My.Settings.ApplicationName, False)
        If F Is Nothing Then
            F = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Wow6432Node\" & My.Settings.Manufacturer & "\" & My.Settings.ApplicationName, False)
        End If
        If Not F Is Nothing Then
            ' If the key or value is missing, FD stays empty, which VB treats as equal to "", so
            ' the startup folder is used instead.
            FD = F.GetValue("InstallationLocation")

            If FD <> "" Then
            End If
        End If

        ' Application.StartupPath has no trailing separator, so one is appended here; every later
        ' path is built as FD & filename.
        If FD = "" Then FD = Application.StartupPath & "\"
        My.Settings.InstallLocation = FD
        My.Settings.MasterFile = FD & "my_reports.rdb"
        My.Settings.UserManual = FD
        My.Settings.RPDataFile = FD & "RPData.mdb"

        'change file location to the ProgramData folder
        SourceFile = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
        SourceFile = SourceFile & "\" & My.Settings.ApplicationName
        ' This replaces the RPDataFile value set just above, so the data file is always read from
        ' the common application data folder.
        My.Settings.RPDataFile = SourceFile & "\RPData.mdb"
        If Not File.Exists(My.Settings.RPDataFile) Then   'file must exist at new location
            If FD <> "" Then
                ' On first run, the install copy is seeded into the shared folder. If it is
                ' missing from the install folder too, startup aborts.
                If File.Exists(FD & "RPData.mdb") Then
                    If Not System.IO.Directory.Exists(SourceFile) Then
                        System.IO.Directory.CreateDirectory(SourceFile)
                    End If
                    FileCopy(FD & "RPData.mdb", My.Settings.RPDataFile)
                Else
                    veltenorUtil.WriteLog("Unable to connect to " & My.Settings.RDBFile & " Program aborted.")
                    System.Windows.Forms.Application.Exit()
                    Exit Sub
                End If
            End If
        End If

        ' An empty UserFile means no per-user database has been chosen yet, so it defaults to
        ' Documents\<ApplicationName>\my_reports.rdb. RDBFile always mirrors UserFile at this
        ' point.
        If My.Settings.UserFile = "" Then
            My.Settings.UserFile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName & "\my_reports.rdb"
            My.Settings.RDBFile = My.Settings.UserFile
        Else
            My.Settings.RDBFile = My.Settings.UserFile
        End If

        'copy the default files to the users folder?
        If Not File.Exists(My.Settings.UserFile) Then  'create working files
            If Not System.IO.Directory.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName) Then
                System.IO.Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName)
            End If
            If FD <> "" Then 'if part of the install then make sure the reporter files are also there
                ' Only my_reports.rdb is required. The nwind sample files below are copied when
                ' present and skipped silently otherwise.
                If File.Exists(FD & "my_reports.rdb") Then
                    FileCopy(FD & "my_reports.rdb", My.Settings.UserFile)
                Else
                    veltenorUtil.WriteLog("Unable to create " & My.Settings.UserFile & " Program aborted.")
                    System.Windows.Forms.Application.Exit()
                    Exit Sub
                End If
                If File.Exists(FD & "nwind.mdb") Then
                    FileCopy(FD & "nwind.mdb", System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName & "\nwind.mdb")
                End If
                If File.Exists(FD & "nwind_sample.rdb") Then
                    FileCopy(FD & "nwind_sample.rdb", System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName & "\nwind_sample.rdb")
                End If
            End If
        End If

        'parse the arguments
        '3 optional arguments
        'my_filename.rdb,vertical_timer,my_datafile
        Dim s() As String
        s = System.Environment.GetCommandLineArgs
        ' s(0) is the executable path, so Length-2 is the argument count minus one. For example, a
        ' single rdb argument gives 0. With no arguments the result is -1, which matches no case
        ' and logs nothing.
        Select Case s.Length - 2
            Case 0
                veltenorUtil.WriteLog("Started with: " & s(1))
            Case 1
                veltenorUtil.WriteLog("Started with: " & s(1) & "|" & s(2))
            Case 2
                veltenorUtil.WriteLog("Started with: " & s(1) & "|" & s(2) & "|" & s(3))
            Case 3
                veltenorUtil.WriteLog("Started with: " & s(1) & "|" & s(2) & "|" & s(3) & "|" & s(4))
        End Select

        If My.Settings("ApplicationName") = "Sunset Reports" Then
            'drop the arguments when the first one is a qbd file
            If s.Length > 1 Then
                ' Shrinking s to just the executable path makes the rest of the routine treat the
                ' launch as having no arguments, so it gets the activation check and the splash
                ' screen.
                If Microsoft.VisualBasic.Strings.Right(s(1), 3) = "qbd" Then ReDim Preserve s(0)
            End If

        End If

        'main form is not visible by default
        Me.Visible = False

        My.Settings.SystemMode = False
        ' This only applies with no arguments and no stored connection string. An existing
        ' connection string is kept as is. SystemMode becomes True only when falling back to
        ' DevelopmentDB.
        If s.Length = 1 Then
            If My.Settings("db_reporterConnectionString") = "" Then
                'make sure the user file exists
                ' before setting it as the database to start the program
                If Dir(My.Settings.UserFile) <> "" Then
                    My.Settings("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.UserFile
                    My.Settings.SystemMode = False
                Else
                    'no default so does the dev file exist, when running inside VS
                    If Dir(My.Settings.DevelopmentDB) = "" Then
                        veltenorUtil.WriteLog("Development File not found, program aborted.")
                        Application.Exit()
                        Exit Sub
                    Else
                        My.Settings("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.DevelopmentDB
                        My.Settings.SystemMode = True
                    End If
                End If
            End If
        End If

        'set the skin
        With DevExpress.LookAndFeel.UserLookAndFeel.Default
            ' These settings change the default look and feel, so they affect every skinned
            ' DevExpress control opened after this point.
            .UseWindowsXPTheme = False
            .Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
            .SkinName = "Caramel"
        End With

        'verify the license
        If s.Length = 1 Then
            ' Only a result of 5 skips the activation dialog. After the dialog, 2, 3 and 5 are all
            ' accepted, and any other code aborts.
            If Not CheckActivation("") = 5 Then
                frm_LicenseActivation.ShowDialog()
                Select Case CheckActivation("")
                    Case 2, 3, 5
                    Case Else
                        veltenorUtil.WriteLog("Error with activation, program aborted.")
                        Application.Exit()
                        Exit Sub
                End Select
            End If

        End If

        If s.Length > 1 Then
            'validate the rdb file
            If Len(s(1)) > 1 Then
                If Dir(s(1)) = "" Then
                    veltenorUtil.WriteLog("File " & s(1) & " does not exist, program aborted.")
                    Application.Exit()
                    Exit Sub
                Else
                    My.Settings("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & s(1)
                    My.Settings.RDBFile = s(1)
                    My.Settings.UserFile = My.Settings.RDBFile
                End If
            End If

            If s.Length > 2 Then
                'arg 2 = number minutes
                If IsNumeric(s(2)) Then
                    ' -1 and -2 open the standard or custom report viewer, using arguments 3 and
                    ' 4. Any other number is the batch interval in minutes.
                    Select Case Int(s(2))
                        Case -1
                            'printer = string *,report to show
                            frm_ViewReports.Show(s(3), s(4))
                            ' An interval of 100 tells Timer1_Tick to close this startup form
                            ' almost immediately.
                            Me.Timer1.Interval = 100
                            Me.Timer1.Start()
                            My.Settings.RunningBatch = False
                        Case -2
                            frm_ViewReportsCustom.Show(s(3), s(4))
                            Me.Timer1.Interval = 100
                            Me.Timer1.Start()
                            My.Settings.RunningBatch = False
                        Case Else '# of minute to wait between processing batch
                            'confirm this is no less than 2 minutes
                            Dim t As String = s(2)

                            ' Anything below 2 is raised to 2. The interval is one minute less
                            ' than the argument. For example, "5" gives 60000*(5-1) = 240000 ms,
                            ' and "1" gives 60000 ms. Because the result is never below 60000, it
                            ' cannot collide with the 100 or 4000 values that Timer1_Tick treats
                            ' as special.
                            If CDbl(t) < 2 Then
                                t = 2
                            End If
                            Me.Timer1.Interval = CInt(60000 * (CDbl(t) - 1))
                            Me.Timer1.Start()
                            My.Settings.RunningBatch = True
                            ' Show loads the queue form, and setting Visible to False keeps it off
                            ' screen while the batch runs.
                            frm_ProcessQueue.Show()
                            frm_ProcessQueue.Visible = False
                    End Select
                Else
                    veltenorUtil.WriteLog("Invalid argument " & s(2) & ", program aborted.")
                    Application.Exit()
                    Exit Sub
                End If
            Else
                My.Settings.RunningBatch = False
                ' A database argument with no second argument opens the main window directly and
                ' closes the startup form after 100 ms.
                MDIParent1.Show()
                Me.Timer1.Interval = 100
                Me.Timer1.Start()
            End If
        Else
            My.Settings.RunningBatch = False
            ' A launch with no arguments shows the splash screen. The 4000 ms interval makes
            ' Timer1_Tick open the main window once the splash has been up for four seconds.
            SplashScreen1.Show()
            Me.Timer1.Interval = 4000
            Me.Timer1.Start()
        End If
        Exit Sub
ErrRtn:
        On Error Resume Next
        ' Batch runs only log the error, so no message box blocks an unattended process.
        If My.Settings.RunningBatch = False Then
            veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        End If
        veltenorUtil.WriteLog("Error at Startup: " & Err.Description)
        Application.Exit()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Errors are ignored here, for example when closing a form that was never shown.
        On Error Resume Next
        Select Case Me.Timer1.Interval
            Case 100
                'quick exit for application, used by batch process when processing is done
                Me.Timer1.Stop()
                SplashScreen1.Close()
                Me.Close()
            Case 4000
                'splash screen
                MDIParent1.Show()
                Me.Timer1.Stop()
                SplashScreen1.Close()
                frm_ProcessQueue.Close()
                Me.Close()
            ' This branch is the batch interval. While a report is still processing, the timer
            ' re-arms at 1000 ms. Since 1000 also lands in this branch, it keeps polling every
            ' second until ProcessingReport is False, and then the application exits.
            Case Else
                Me.Timer1.Stop()
                If My.Settings.ProcessingReport = True Then
                    Me.Timer1.Interval = 1000
                    Me.Timer1.Start()
                Else
                    Application.Exit()
                End If
        End Select
    End Sub

End Class
