' Lets a user queue report runs, either for one report definition or for every report in a batch
' group. Show decides the mode from which IDs are nonzero, stores the mode and the IDs in shared
' fields, and fills the form with defaults from preferences and the installed printers.
' btnAddToQueue_Click then reads those shared fields to decide which rows to append to
' tbl_RptQueue. Show must therefore run before the add button is clicked.
Imports DevExpress.XtraEditors


Public Class frm_AddQueueDetail

    ''' <summary>
    ''' The fields are Shared, so every instance of the form and any other caller see the same
    ''' values; each call to Show overwrites them.
    ''' </summary>
    Public Class frm_AddToQueue_Globals
        Public Shared _RptDefID As Long
        Public Shared _BatchGroupID As Long
        Public Shared _RptQueueID As Long

        'Mode 1 = Edit
        'Mode 2 = Add from Report Definition
        'Mode 3 = Add from Batch Group
        Public Shared Mode As Integer 'Adding vs Editing
    End Class

    ''' <summary>
    ''' A nonzero queue ID takes precedence and selects edit mode. Otherwise a nonzero report
    ''' definition ID selects mode 2, and with both zero the batch group ID selects mode 3. Only the
    ''' ID for the chosen mode is stored; the others keep their earlier values.
    ''' </summary>
    Public Overloads Sub Show(ByVal xRptQueueID As Long, ByVal xRptDefID As Long, ByVal xBatchGroupID As Long)
        If xRptQueueID = 0 Or xRptQueueID = Nothing = True Then
            If xRptDefID = 0 Or xRptDefID = Nothing Then
                'ADDING based on Batch Group 
                frm_AddToQueue_Globals._BatchGroupID = xBatchGroupID
                frm_AddToQueue_Globals.Mode = 3 'Adding Based on Batch Group
            Else
                'ADDING based on Report Definition
                frm_AddToQueue_Globals._RptDefID = xRptDefID
                frm_AddToQueue_Globals.Mode = 2 'Adding from Report Definition
            End If
        Else
            'EDITING
            frm_AddToQueue_Globals._RptQueueID = xRptQueueID
            frm_AddToQueue_Globals.Mode = 1 'Editing
        End If

        Select Case frm_AddToQueue_Globals.Mode
            Case 1 'Editing
                Me.Text = "Editing Existing Queue Entry"

            Case 2 'Add from Report Definition
                Me.Text = "Adding new Queue Entry from Report Definition"
                ' The caption shows the name of the report or batch group being queued; edit mode
                ' leaves this label unchanged.
                zToBeAddedLabel.Text = dlookup("RptDefName", "tbl_RptDef", "RptDefID = " & frm_AddToQueue_Globals._RptDefID)

            Case 3 'Adding from Batch Group
                Me.Text = "Adding new Queue Entries from Batch Group"
                zToBeAddedLabel.Text = dlookup("BatchGroupName", "tbl_RptBatchGroup", "BatchGroupID = " & frm_AddToQueue_Globals._BatchGroupID)

        End Select

        zFormat.Text = GetPref("Default Format", "PDF")
        zDestination.Text = GetPref("Repository Location", "")
        zPriority.Text = 1
        ' The start-time preference defaults to 3, which starts the run three minutes from now.
        Select Case GetPref("Adding To Queue Mode", 3)
            Case 1
                ' The date and the sunset text are joined into one string and converted implicitly
                ' to a DateTime.
                zStartDate.DateTime = Date.Now.Date & SunriseAndSunset.Sunset()
            Case 2
                zStartDate.DateTime = Date.Now.Date & " " & GetPref("Queue Start Time", "10:00 PM")
            Case 3
                zStartDate.DateTime = Date.Now.AddMinutes(3)

        End Select
        ' zStartTime shows the same moment, but on save only its time of day is used, combined
        ' with the date part of zStartDate.
        zStartTime.Time = zStartDate.DateTime

        Dim strPrn As String
        ' The printer list is appended to, not cleared, so it holds whatever items it already had
        ' plus each installed printer name.
        For Each strPrn In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            zPrinter.Properties.Items.Add(strPrn)
        Next

        MyBase.Show()
    End Sub

    Private Sub btnAddToQueue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddToQueue.Click
        Dim oRs As New KARecordset
        With oRs
            .SQLFrom = "tbl_RptQueue"

            ' In edit mode (1) neither case below matches, so the recordset is opened and closed
            ' without any row being written.
            .Open(KARecordset.DataMode.ReadWrite)

            Select Case frm_AddToQueue_Globals.Mode
                Case 2 'Adding from Rpt Definition
                    .AddNew()
                    .Fields.Item("RptDefID").Value = frm_AddToQueue_Globals._RptDefID
                    .Fields.Item("Priority").Value = zPriority.Text
                    .Fields.Item("Format").Value = zFormat.Text
                    .Fields.Item("DestinationFolder").Value = zDestination.Text
                    .Fields.Item("DateTimeAdded").Value = Date.Now
                    ' The login name is passed to getarg with index 2 and a backslash separator.
                    .Fields.Item("UserID").Value = getarg(My.User.Name, 2, "\")
                    ' For example, a start date with a start time of 22:00 gives StartDate at
                    ' 22:00 and, on the next line, EndDate at 22:05.
                    .Fields.Item("StartDate").Value = zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay
                    .Fields.Item("EndDate").Value = DateAdd(DateInterval.Minute, 5, zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay)
                    .Fields.Item("Subject").Value = dlookup("RptDefName", "tbl_RptDef", "RptDefID = " & frm_AddToQueue_Globals._RptDefID)
                    .Fields.Item("Printer").Value = zPrinter.Text
                    .Fields.Item("NumCopies").Value = zNumCopies.Text
                    .Fields.Item("TimeStampFile").Value = DateTimeStampIncludedInFilename.Checked
                    .Fields.Item("FTP").Value = zFTP.Checked

                    ' The alert time uses a 24-hour clock, so 10 PM becomes 22:00:00;
                    ' TimeBeforeStart is zero, so the reminder fires at the start time.
                    Dim ttt As String = Format((zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay), "MM/dd/yyyy HH:mm:ss")
                    .Fields.Item("ReminderInfo").Value = "<Reminders><Reminder AlertTime=""" & ttt & """ TimeBeforeStart=""00:00:00"" /></Reminders>"

                    .Update()

                Case 3 'Adding from Batch Group
                    Dim RS As KARecordset = New KARecordset
                    RS.SQLSelect = "RptDefID"
                    RS.SQLFrom = "tbl_RptDefBatchGroup"
                    RS.SQLWhere = "BatchGroupID = " & frm_AddToQueue_Globals._BatchGroupID
                    RS.Open(KARecordset.DataMode.Read)

                    ' Each report definition linked to the batch group gets its own queue row,
                    ' with the same shared settings and start time; an empty group adds no rows.
                    While Not RS.EOF
                        .AddNew()
                        .Fields.Item("RptDefID").Value = RS.GetField("RptDefID")
                        .Fields.Item("Priority").Value = zPriority.Text
                        .Fields.Item("Format").Value = zFormat.Text
                        .Fields.Item("DestinationFolder").Value = zDestination.Text
                        .Fields.Item("DateTimeAdded").Value = Date.Now
                        .Fields.Item("UserID").Value = getarg(My.User.Name, 2, "\")
                        .Fields.Item("StartDate").Value = zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay
                        .Fields.Item("EndDate").Value = DateAdd(DateInterval.Minute, 5, zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay)
                        ' Each row's subject is the name of its own report definition, not the
                        ' name of the batch group.
                        .Fields.Item("Subject").Value = dlookup("RptDefName", "tbl_RptDef", "RptDefID = " & RS.GetField("RptDefID"))
                        .Fields.Item("Printer").Value = zPrinter.Text
                        .Fields.Item("NumCopies").Value = zNumCopies.Text
                        .Fields.Item("TimeStampFile").Value = DateTimeStampIncludedInFilename.Checked
                        .Fields.Item("FTP").Value = zFTP.Checked

                        Dim ttt As String = Format((zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay), "MM/dd/yyyy HH:mm:ss")
                        .Fields.Item("ReminderInfo").Value = "<Reminders><Reminder AlertTime=""" & ttt & """ TimeBeforeStart=""00:00:00"" /></Reminders>"

                        .Update()

                        RS.MoveNext()

                    End While
                    RS.Close()
                    RS = Nothing

            End Select

            .Close()
        End With
        oRs = Nothing
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim FBD As New FolderBrowserDialog
        With FBD
            .RootFolder = Environment.SpecialFolder.Desktop
            ' The dialog opens at the destination already typed in; if that is empty, it opens at
            ' the repository preference.
            If nz(zDestination.Text, "") <> "" Then
                .SelectedPath = zDestination.Text
            Else
                .SelectedPath = GetPref("Repository Location", "")
            End If
            .Description = "Select the Report Destination Folder"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                zDestination.Text = .SelectedPath
            End If

        End With
        FBD = Nothing
    End Sub

    Private Sub zFTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zFTP.CheckedChanged
        ' Toggling FTP in either direction clears the destination folder, so a path chosen for one
        ' delivery method does not carry over to the other.
        zDestination.Text = ""
    End Sub
End Class
