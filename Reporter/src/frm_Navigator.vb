' Serves as the launch panel of the reporting program: most button handlers open another form as a
' child of the same MDI parent that hosts this navigator, so every window shares one parent frame.
' Forms are reached through their Visual Basic default instances, so a second click shows the
' already-created instance rather than a new one. A few handlers do more work. They open the
' repository folder, restart the queue processor hidden and write a batch file for scheduling it,
' or switch behaviour on the configured application name, as the constructor also does.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.iCalendar
Imports DevExpress.XtraScheduler.Reporting
Imports System.Net.Mail
Imports DevExpress.XtraEditors
Imports System.Data.OracleClient

Public Class frm_Navigator
    ''' <summary>
    ''' Assigning this form's MdiParent rather than Me makes the opened form a sibling of the
    ''' navigator inside the main frame; the same pattern repeats in each opener below.
    ''' </summary>
    Private Sub btnReportDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportDesign.Click
        frm_ReportDesignList.MdiParent = Me.MdiParent
        frm_ReportDesignList.Show()
    End Sub

    Private Sub btnReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReports.Click
        frm_ViewReports.MdiParent = Me.MdiParent
        ' Passes two empty strings to that form's own two-argument Show overload rather than the
        ' standard parameterless Show.
        frm_ViewReports.Show("", "")
    End Sub

    ''' <summary>
    ''' Opens the same batch group form as the batch groups button.
    ''' </summary>
    Private Sub btnAddToQueue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToQueue.Click
        frm_BatchGroup.MdiParent = Me.MdiParent
        frm_BatchGroup.Show()
    End Sub

    Private Sub btnBatchGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatchGroups.Click
        frm_BatchGroup.MdiParent = Me.MdiParent
        frm_BatchGroup.Show()
    End Sub

    Private Sub btnCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategories.Click
        frm_Category.MdiParent = Me.MdiParent
        frm_Category.Show()
    End Sub

    Private Sub btnDataSources_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataSources.Click
        frm_DataSourceList.MdiParent = Me.MdiParent
        frm_DataSourceList.Show()
    End Sub

    Private Sub btnParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParameters.Click
        frm_ParameterList.MdiParent = Me.MdiParent
        frm_ParameterList.Show()
    End Sub

    Private Sub btnPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreferences.Click
        frm_PreferencesB.MdiParent = Me.MdiParent
        frm_PreferencesB.Show()
    End Sub

    Private Sub btnReportDefinitions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportDefinitions.Click
        frm_ReportDefinitionList.MdiParent = Me.MdiParent
        frm_ReportDefinitionList.Show()
    End Sub

    Private Sub btnReportQueue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportQueue.Click
        frm_QueueCalendar.MdiParent = Me.MdiParent
        frm_QueueCalendar.Show()
    End Sub

    Private Sub btnMyParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyParameters.Click
        frm_UserParameters.MdiParent = Me.MdiParent
        frm_UserParameters.Show()
    End Sub

    Private Sub btnGlobalParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGlobalParameters.Click
        frm_GlobalParameters.MdiParent = Me.MdiParent
        frm_GlobalParameters.Show()
    End Sub

    Private Sub btnReportsCarousel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportsCarousel.Click
        frm_ViewReportsCustom.MdiParent = Me.MdiParent
        frm_ViewReportsCustom.Show("", "")
    End Sub

    Private Sub btnRepository_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepository.Click
        Dim RepositoryLocation As String
        ' An empty preference is treated as "not configured" and sends control to the warning
        ' branch.
        RepositoryLocation = GetPref("Repository Location", "")
        If RepositoryLocation <> "" Then
            ' The home page is written only when the preference is exactly "Yes"; any other value,
            ' including the default "No", skips it.
            If GetPref("Create Home Page", "No") = "Yes" Then CreateHomePage("")
            Process.Start("Explorer.exe", GetPref("Repository Location", ""))
        Else
            sfp_msgbox("No Repository Location Defined.  Go to the Preferences to set", MsgBoxStyle.Information, "Warning")
        End If
    End Sub

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        ' The about box is shown for every application name except one; for that name only a
        ' four-part version message appears, built from the assembly version fields.
        If My.Settings.ApplicationName <> "EvraVan Report Manager" Then
            AboutBox1.MdiParent = Me.MdiParent
            AboutBox1.Show()
        Else
            sfp_msgbox("Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision, MsgBoxStyle.Information, "")
        End If
    End Sub

    Private Sub btnQueueList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQueueList.Click
        frm_QueueList.MdiParent = Me.MdiParent
        frm_QueueList.Show()
    End Sub

    Private Sub btnProcessLater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcessLater.Click
        ' Any failing step is skipped and execution continues with the next line, so the messages
        ' still appear even if the processor form or the batch file fails.
        On Error Resume Next

        ' Closing disposes the default instance, so the following Show creates a fresh processor
        ' form; hiding it keeps it running in the background while the navigator stays open.
        frm_ProcessQueue.Close()
        frm_ProcessQueue.Show()
        frm_ProcessQueue.Visible = False
        If My.Settings.ApplicationName = "EvraVan Report Manager" Then
            Dim CommandLineToRun As String
            ' The empty quoted pair is the window title that cmd's Start expects before a quoted
            ' program path; without it the executable path would be taken as the title.
            CommandLineToRun = "Start " & Chr(34) & Chr(34) & " " & Chr(34) & _
                    System.Windows.Forms.Application.ExecutablePath & Chr(34) & " " & _
                    Chr(34) & My.Settings.QBDFile & Chr(34) & " 300"

            ' Drops the last four characters of the configured file path and appends a suffix,
            ' e.g. "C:\Data\Co.qbw" gives "C:\Data\Co_Reports.bat".
            Dim FileName As String = Mid(My.Settings.QBDFile, 1, Len(My.Settings.QBDFile) - 4) & "_Reports.bat"
            SaveTextToFile(CommandLineToRun, FileName, "")

            sfp_msgbox("The Report Processor has started and will run as long as the Report Manager is opened." & vbNewLine & _
            "To run the Report Processor by itself, use the Windows Task Scheduler to schedule the following file set to run the Report Processor for 5 hours:" & vbNewLine & vbNewLine & _
            FileName & vbNewLine & vbNewLine & _
            "This filename has been copied to the clipboard to assist you with creating the scheduled task.", MsgBoxStyle.Information, "Create Scheduled Task")
            ' Quotes are kept around the copied name so a path with spaces pastes as one argument
            ' into a scheduled task.
            Clipboard.SetText(Chr(34) & FileName & Chr(34))

        Else
            sfp_msgbox("The Report Processor has started and will run as long as this program is open." & vbNewLine & _
                  "To run the Report Processor by itself, use the Report Processor Service", MsgBoxStyle.Information, "")
        End If

    End Sub


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            Me.BackgroundImage = My.Resources.EvraVanNavigator
            cmdHelp.Visible = True
        Else
            Me.BackgroundImage = My.Resources.Navigator1g
            cmdHelp.Visible = False
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            ' The help page name is appended directly to the base taken from the preference. Any
            ' exception, such as an empty preference that leaves an unusable target, is caught and
            ' its error text shown.
            Process.Start(GetEvraVanPref("Online Help", "") & "report-navigation")
        Catch
            sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try
    End Sub

    Private Sub btnService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnService.Click
        frm_Processor.MdiParent = Me.MdiParent
        frm_Processor.Show()
    End Sub
End Class
