' Acts as the main MDI window of the reporting program. Its menu handlers open and arrange the
' child forms, mostly through the VB default form instances, and launch files, logs and web pages
' through the shell. Startup reads the saved starting-form preference and the application-name
' setting to choose the first window and which menu items show. Several handlers change the report
' storage itself: switching to a sample database rewrites connection settings and stored
' preferences, backup copies the storage file, and compact-repair replaces it in place after
' closing the other forms. Errors in these handlers are shown in message boxes rather than
' rethrown.
Imports DevExpress.XtraScheduler
Imports System.Data.OleDb
Imports System.IO
Imports System.ComponentModel

Public Class MDIParent1
        ''' <summary>
        ''' Counts the windows created by ShowNewForm. It is never decreased, so window titles keep
        ''' rising even after earlier windows close.
        ''' </summary>
        Private m_ChildFormNumber As Integer

    ''' <summary>
    ''' Builds a plain MDI child titled from the counter; for example, the third call produces a
    ''' window titled Window 3.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs)
        ' Create a new instance of the form and bring it to the foreground.
        Dim ChildForm As New System.Windows.Forms.Form
        ChildForm.MdiParent = Me
        m_ChildFormNumber += 1
        ChildForm.Text = "Window " & m_ChildFormNumber
        ChildForm.Show()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CutToolStripMenuItem.Click
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyToolStripMenuItem.Click
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasteToolStripMenuItem.Click
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' Closes the MDI children first. It then keeps closing whichever of the first two
    ''' Application.OpenForms entries is not this form, until only one open form is left.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim ChildForm As Form
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
        Do While Application.OpenForms.Count > 1
            If Application.OpenForms(0).Name = Me.Name Then
                Application.OpenForms(1).Close()
            Else
                Application.OpenForms(0).Close()
            End If
        Loop
    End Sub

    Private Sub CatogoriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CatogoriesToolStripMenuItem.Click
        ' Setting MdiParent before Show makes the default form instance open inside this window.
        ' Later clicks reuse that same instance, and most of the other menu handlers follow this
        ' pattern.
        frm_Category.MdiParent = Me
        frm_Category.Show()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub BatchGroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchGroupsToolStripMenuItem.Click
        frm_BatchGroup.MdiParent = Me
        frm_BatchGroup.Show()
    End Sub

    Private Sub ShowNavigator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowNavigator.Click
        frm_Navigator.MdiParent = Me
        frm_Navigator.Show()
    End Sub

    Private Sub NewReportDesignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewReportDesignToolStripMenuItem.Click
        ' Unlike the list windows, each click creates a separate designer instance with no MDI
        ' parent.
        Dim rptDsgn As New frm_ReportDesigner
        rptDsgn.Show(0, 0)
    End Sub

    Private Sub DataSourcesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataSourcesToolStripMenuItem.Click
        frm_DataSourceList.MdiParent = Me
        frm_DataSourceList.Show()
    End Sub

    Private Sub NewReportDefinitionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewReportDefinitionToolStripMenuItem.Click
        frm_ReportDefinitionDetail.MdiParent = Me
        frm_ReportDefinitionDetail.Show(0)
    End Sub
    ''' <summary>
    ''' Shuts down the queue-processing form first, then closes every other open form. On Error
    ''' Resume Next lets the shutdown carry on past any close that raises an error.
    ''' </summary>
    Private Sub MDIParent1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        frm_ProcessQueue.Close()
        Dim ChildForm As Form
        For Each ChildForm In Application.OpenForms
            If ChildForm.Name <> Me.Name Then
                ChildForm.Close()
            End If
        Next ChildForm
    End Sub

    Private Sub MDIParent1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim key As String = "Starting Form"
        ' The saved preference chooses the window shown at startup. Any value other than the three
        ' handled here opens no starting window.
        Dim strViewReport As String = veltenorUtil.GetPref(key, "")
        If strViewReport = "Report List" Then
            frm_ViewReports.MdiParent = Me
            frm_ViewReports.Show("", "")
        ElseIf strViewReport = "Report Carousel" Then
            frm_ViewReportsCustom.MdiParent = Me
            frm_ViewReportsCustom.Show("", "")
        ElseIf strViewReport = "Navigator" Then
            frm_Navigator.MdiParent = Me
            frm_Navigator.Show()
        End If

        ' The Help menu and the EvraVan fix item are never visible together.
        If My.Settings.ApplicationName = "EvraVan Report Manager" Then
            HelpMenu.Visible = False
            FixEvraVanReportDataSourceToolStripMenuItem.Visible = True
        Else
            HelpMenu.Visible = True
            FixEvraVanReportDataSourceToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub EditReportDesigns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditReportDesigns.Click
        frm_ReportDesignList.MdiParent = Me
        frm_ReportDesignList.Show()
    End Sub

    Private Sub EditReportDefinitions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditReportDefinitions.Click
        frm_ReportDefinitionList.MdiParent = Me
        frm_ReportDefinitionList.Show()
    End Sub

    Private Sub DataParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataParametersToolStripMenuItem.Click
        frm_ParameterList.MdiParent = Me
        frm_ParameterList.Show()
    End Sub

    Private Sub GlobalParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlobalParametersToolStripMenuItem.Click
        frm_GlobalParameters.MdiParent = Me
        frm_GlobalParameters.Show()
    End Sub

    Private Sub MyParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyParametersToolStripMenuItem.Click
        frm_UserParameters.MdiParent = Me
        frm_UserParameters.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Uses the same application-name value that Load checks to choose which about box to show.
        If My.Settings.Item("ApplicationName") = "EvraVan Report Manager" Then
            AboutBoxEvraVan.MdiParent = Me
            AboutBoxEvraVan.Show()
        Else
            AboutBox1.MdiParent = Me
            AboutBox1.Show()
        End If
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        frm_PreferencesB.MdiParent = Me
        frm_PreferencesB.Show()
    End Sub

    Private Sub ReportsCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsCustom.Click
        frm_ViewReportsCustom.MdiParent = Me
        frm_ViewReportsCustom.Show("", "")

    End Sub

    Private Sub ReportList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportList.Click
        frm_ViewReports.MdiParent = Me
        frm_ViewReports.Show("", "")

    End Sub

    Private Sub RepositoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryToolStripMenuItem.Click
        Dim key As String = "Repository Location"
        Dim strRepository As String = veltenorUtil.GetPref(key, "")
        ' Opens Explorer at the folder stored in the Repository Location preference.
        Process.Start("Explorer.exe", strRepository)
    End Sub

    Private Sub CalendarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalendarToolStripMenuItem.Click
        frm_QueueCalendar.MdiParent = Me
        frm_QueueCalendar.Show()
    End Sub

    Private Sub QueueListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueueListToolStripMenuItem.Click
        frm_QueueList.MdiParent = Me
        frm_QueueList.Show()
    End Sub

    Private Sub ProcessQueueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessQueueToolStripMenuItem.Click
        On Error Resume Next
        ' Closing first disposes any running instance, so Show builds a fresh default instance.
        ' Hiding it straight after keeps it loaded in the background with no visible window, and
        ' the closing handler shuts it down on exit.
        frm_ProcessQueue.Close()
        frm_ProcessQueue.Show()
        frm_ProcessQueue.Visible = False
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The caption comes from the ApplicationName setting, which is the same value that Load
        ' and the about handler compare against.
        Me.Text = My.Settings.Item("ApplicationName")
    End Sub

    Private Sub AddBatchGroupToQueueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBatchGroupToQueueToolStripMenuItem.Click
        frm_BatchGroup.MdiParent = Me
        frm_BatchGroup.Show()
    End Sub

    Private Sub FixEvraVanReportDataSourceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FixEvraVanReportDataSourceToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor

        ' ChangeReportDesignConnections reports success as a Boolean. The wait cursor is restored
        ' only after the message call returns.
        If veltenorUtil.ChangeReportDesignConnections = True Then
            veltenorUtil.sfp_msgbox("EvraVan report data sources successfully updated", MsgBoxStyle.OkOnly, "Complete")
        Else
            veltenorUtil.sfp_msgbox("Error updating EvraVan report data sources", MsgBoxStyle.OkOnly, "Complete with Errors")
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub SamplesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SamplesToolStripMenuItem.Click
        ' The dialog opens in the program's folder under Documents. Choosing a file raises FileOk,
        ' which performs the switch, while Cancel leaves everything unchanged.
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Switches the program to the chosen sample database. After the user confirms, forms are
    ''' closed and both the main connection string and RDBFile are pointed at the file. The PDC (Jet
    ''' database) and SDC (Excel workbook) preferences are then rebuilt from the sample file names
    ''' under Documents\ApplicationName. Each is saved only when it differs from the stored value
    ''' and a name is known, in which case the matching report design connections are rewritten.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

        On Error GoTo ERR_HANDLER
        Dim PDCnew, SDCnew, PDCprev, SDCprev, sampleMDB, sampleXLS, key As String

        Dim strFile As String = OpenFileDialog1.FileName.ToString

        ' Dir returns an empty string when the path does not exist, which sends control to the
        ' not-found message.
        If Dir(strFile) <> "" Then
            Dim result As MsgBoxResult = veltenorUtil.sfp_msgbox("Connecting to Sample Reports.  You will need to restart the program to use your reports again", MsgBoxStyle.OkCancel)
            If result = MsgBoxResult.Ok Then
                ' All forms are closed before any setting changes. Cancel in the prompt above
                ' leaves every setting as it was.
                veltenorUtil.CloseForms()

                My.Settings("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFile

                My.Settings.RDBFile = strFile
                My.Settings.SystemMode = False

                key = "PDC"
                PDCprev = veltenorUtil.GetPref(key, "")

                key = "sampleMDB"
                sampleMDB = veltenorUtil.GetPref(key, "")

                If sampleMDB = "" Then
                    ' InputBox returns an empty string on Cancel. Then nothing is saved, and the
                    ' design connections below are left as they are.
                    sampleMDB = InputBox("Enter sample MDB preference")
                    key = "sampleMDB"
                    If sampleMDB <> "" Then veltenorUtil.SetPref(key, sampleMDB, "Sample")
                End If

                ' For example, a sampleMDB value of Sample.mdb gives Data
                ' Source=<Documents>\<ApplicationName>\Sample.mdb;User Id=Admin; after the Jet
                ' provider prefix.
                PDCnew = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName & "\" & sampleMDB & ";User Id=Admin;"

                ' Comparing with the stored PDC means the report designs are rewritten only when
                ' the connection actually changes. An empty sample name skips this step.
                If PDCnew <> PDCprev And sampleMDB <> "" Then
                    key = "PDC"
                    veltenorUtil.SetPref(key, PDCnew, "Data")
                    veltenorUtil.ChangePDCReportDesignConnections()
                End If

                key = "SDC"
                SDCprev = veltenorUtil.GetPref(key, "")

                key = "sampleXLS"
                sampleXLS = veltenorUtil.GetPref(key, "")

                If sampleXLS = "" Then
                    sampleXLS = InputBox("Enter sample XLS preference")

                    key = "sampleXLS"
                    If sampleXLS <> "" Then veltenorUtil.SetPref(key, sampleXLS, "Sample")
                End If

                ' HDR=YES makes the ACE provider treat the first worksheet row as column names.
                SDCnew = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName & "\" & sampleXLS & ";Extended Properties=""Excel 12.0;HDR=YES"";Persist Security Info=False"

                ' Applies the same rule as the PDC block, this time to the Excel connection and
                ' its design rewrite.
                If SDCnew <> SDCprev And sampleXLS <> "" Then
                    key = "SDC"
                    veltenorUtil.SetPref(key, SDCnew, "Data")
                    veltenorUtil.ChangeSDCReportDesignConnections()
                End If
            End If

        Else
            veltenorUtil.sfp_msgbox("Cannot find file " & strFile, MsgBoxStyle.Exclamation, "Error")
        End If
        Exit Sub

ERR_HANDLER:
        ' Reached from any failing step. Settings already changed before the failure stay changed.
        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-ConnectingToSample")

    End Sub

    Private Sub ActivationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivationToolStripMenuItem.Click
        ' The activation form is shown without an MDI parent, so it opens as a separate window.
        frm_LicenseActivation.Show()

    End Sub

    Private Sub SupportWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportWebsiteToolStripMenuItem.Click
        Try
            ' Process.Start with a web address opens the default browser. Any failure is reported
            ' with a Not Available title.
            Process.Start("http://reports.example/help-and-support/")
        Catch
            veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try

    End Sub

    Private Sub BackupReportFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupReportFileToolStripMenuItem.Click

        Me.Cursor = Cursors.WaitCursor

        On Error GoTo ERR_HANDLER
        Dim strVelbeTraBackup, key, sSourceFile As String

        key = "Backup Location"

        strVelbeTraBackup = veltenorUtil.GetPref(key, "")

        ' Without a Backup Location preference, nothing is copied.
        If strVelbeTraBackup = "" Then
            veltenorUtil.sfp_msgbox("You have not set a backup location on the preferences form", MsgBoxStyle.Exclamation, "Warning")
        Else
            sSourceFile = My.Settings.RDBFile

            Dim sFileName As String = System.IO.Path.GetFileName(My.Settings.RDBFile)
            ' The copy is named with a twelve-digit timestamp (two digits each for year, month,
            ' day, hour, minute and second) followed by a dash and the original file name.
            ' File.Copy raises an error if that target already exists, for example from a second
            ' backup within the same second, and the handler reports it.
            System.IO.File.Copy(sSourceFile, strVelbeTraBackup & "\" & Format(Now, "yyMMddHHmmss") & "-" & sFileName)

            veltenorUtil.sfp_msgbox("Backup completed successfully", MsgBoxStyle.Information)
        End If

        Me.Cursor = Cursors.Default
        Exit Sub

ERR_HANDLER:
        ' The cursor is reset here as well, because the error jump skips the reset above.
        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ReportProcessorServiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportProcessorServiceToolStripMenuItem.Click
        frm_Processor.MdiParent = Me.MdiParent
        frm_Processor.Show()
    End Sub

    Private Sub CompactRepairReportStorageFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompactRepairReportStorageFileToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim source As String, destination As String
            Dim tmp As JRO.JetEngine

            source = My.Settings.UserFile
            ' Swaps the last three characters, so reports.mdb becomes reports.bak. Any earlier
            ' backup is deleted first so the copy reflects the current file.
            destination = Mid(source, 1, Len(source) - 3) & "bak"
            If File.Exists(destination) = True Then Kill(destination)
            FileCopy(source, destination)

            ' Other forms are closed before the original is deleted. The original path must be
            ' empty because compaction writes a new file there from the .bak copy.
            veltenorUtil.CloseForms()

            Kill(source)

            tmp = New JRO.JetEngine
            ' If compaction fails after the delete, the data remains in the .bak file and the
            ' Catch shows the error.
            tmp.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & destination, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & source & ";Jet OLEDB:Engine Type=5")
            veltenorUtil.sfp_msgbox("Finished Compacting Report Storage File", MsgBoxStyle.Exclamation)

        Catch
            veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "ERROR")

        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub NewDataSourceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewDataSourceToolStripMenuItem.Click
        frm_DataSourceB.MdiParent = Me
        frm_DataSourceB.Show(0)
    End Sub

    Private Sub UserManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserManualToolStripMenuItem.Click
        On Error GoTo ERR_HANDLER
        ' The UserManual setting is used directly as a folder prefix, so it needs a trailing
        ' separator before the fixed PDF name. The shell then opens the PDF with its associated
        ' program.
        Process.Start(My.Settings.UserManual & "VelbeTra - User Manual.pdf")
        Exit Sub

ERR_HANDLER:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "ERROR")

    End Sub

    Private Sub CurrentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentToolStripMenuItem.Click
        On Error GoTo ERR_HANDLER
        ' Opens the log kept beside the user file; for example, reports.mdb maps to reports.log.
        Process.Start(Mid(My.Settings.UserFile, 1, Len(My.Settings.UserFile) - 3) & "log")
        Exit Sub

ERR_HANDLER:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "ERROR")

    End Sub

    Private Sub ReportProcessorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportProcessorToolStripMenuItem.Click
        On Error GoTo ERR_HANDLER
        ' The processor log is kept in the shared application-data folder, under the
        ' ApplicationName setting.
        Process.Start(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & My.Settings.ApplicationName & "\ReportProcessor.log")
        Exit Sub

ERR_HANDLER:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "ERROR")

    End Sub

    Private Sub CheckForUpgradeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpgradeToolStripMenuItem.Click
        Try
            ' Uses the same browser launch and Not Available message as the support link.
            Process.Start("http://reports.example/category/version-history/")
        Catch
            veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try

    End Sub
End Class
