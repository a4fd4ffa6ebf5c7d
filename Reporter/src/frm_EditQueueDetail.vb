' Edits one report queue row in a dialog and saves it when the form closes; it can also clone the
' row into a new queue entry. ShowDialog stores the queue ID in the shared
' frm_EditQueueDetail_Globals, and Load then fills the tables filtered by that ID and lists the
' installed printers. FormClosing derives the subject, reminder XML and end date before
' committing. The copy button saves pending edits, inserts a new row through KARecordset, finds
' that row again by user and add time, and opens another instance of this form for it.
Imports DevExpress.XtraEditors.Controls
Public Class frm_EditQueueDetail

    Public Overloads Sub ShowDialog(ByVal xRptQueueID As Long)
        ' Load reads this value, so it must be set before MyBase.ShowDialog raises Load.
        frm_EditQueueDetail_Globals._RptQueueID = xRptQueueID 'RptQueueID needs to get sent back to the calling process
        MyBase.ShowDialog()
    End Sub


    Private Sub frm_EditQueueDetail_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Joins the date part of zStartDate with the time of day from zStartTime, so 2:30 PM gives
        ' a time part of "14:30:00".
        Dim sRptTimeString As String = Format(zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay, "MM/dd/yyyy HH:mm:ss")

        Tbl_RptDefTableAdapter.Adapter.AcceptChangesDuringUpdate = True
        ' The subject is always replaced by the selected report definition's name, which discards
        ' any typed subject.
        zSubject.Text = zRptDefID.GetColumnValue("RptDefName")
        ' Chr(34) wraps each attribute value in double quotes, and a zero TimeBeforeStart puts the
        ' alert at the start time itself.
        zReminderInfo.Text = "<Reminders><Reminder AlertTime=" & Chr(34) & sRptTimeString & Chr(34) & " TimeBeforeStart=" & Chr(34) & "00:00:00" & Chr(34) & " /></Reminders>"
        ' The end is five minutes after the start, so 14:30 becomes 14:35.
        zEndDate.Text = DateAdd(DateInterval.Minute, 5, zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay)

        ' EndEdit pushes pending control edits into the DataSet row; without it, Update would not
        ' write them.
        TblRptQueueBindingSource.EndEdit()
        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)
    End Sub

    Private Sub frm_EditQueueDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tbl_RptDefTableAdapter.Fill(DataSet1.tbl_RptDef)
        ' CInt narrows the Long ID and throws OverflowException outside the Int32 range.
        Tbl_RptQueueTableAdapter.FillBy(Me.DataSet1.tbl_RptQueue, CInt(frm_EditQueueDetail_Globals._RptQueueID))

        'Populates the printer choices available on this computer when the form is loaded.
        For Each sPrinter As String In Drawing.Printing.PrinterSettings.InstalledPrinters
            zPrinter.Properties.Items.Add(sPrinter)
        Next

    End Sub
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fbdRptdest As New System.Windows.Forms.FolderBrowserDialog()
        With fbdRptdest
            .RootFolder = Environment.SpecialFolder.Desktop
            If nz(zDestination.Text, "") <> "" Then
                .SelectedPath = zDestination.Text
            Else
                .SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            End If
            .Description = "Select the Report Destination Folder"
            If .ShowDialog() = DialogResult.OK Then
                zDestination.Text = .SelectedPath
            End If
        End With
        fbdRptdest = Nothing
    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy.Click

        'This procedure is executed on Copy and Create New button click.
        ' It's intended to copy the currently displayed report definition into a new queue for the same report to be run at the specified time.
        Tbl_RptQueueTableAdapter.Update(Me.DataSet1.tbl_RptQueue)

        Dim dtNow As DateTime
        Dim rs As New KARecordset
        Dim frm As frm_EditQueueDetail
        Dim lQueueID As Long

        'need to calculate datetimeadded here at higher speed than direct ADO command.
        dtNow = DateTime.Now.AddSeconds(1)
        With rs
            .SQLFrom = "tbl_RptQueue"
            .Open(KARecordset.DataMode.ReadWrite)

            .AddNew()
            .Field("RptDefID") = CLng(zRptDefID.EditValue)
            .Field("Priority") = zPriority.Text
            .Field("Format") = zFormat.Text
            .Field("DestinationFolder") = zDestination.Text
            .Field("EmailTo") = zEmailTo.Text
            .Field("EmailCC") = zEmailCC.Text
            .Field("EmailSubject") = zEmailSubject.Text
            .Field("EmailMessage") = zEmailMessage.Text
            ' The stored add time is one second ahead, and the lookup below filters on it.
            .Field("DateTimeAdded") = dtNow
            .Field("UserID") = getarg(My.User.Name, 2, "\")
            .Field("Subject") = zSubject.Text
            .Field("NumCopies") = Val(zNumCopies.Text)
            .Field("Printer") = zPrinter.Text
            .Field("TimeStampFile") = zTimeStampFile.Checked
            ' A start in the future is kept, with the end equal to the start. A past start becomes
            ' now plus 5 minutes, with the end at now plus 10.
            If zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay >= DateTime.Now Then
                .Field("StartDate") = zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay
                .Field("EndDate") = zStartDate.DateTime.Date + zStartTime.Time.TimeOfDay

            Else
                .Field("StartDate") = DateAdd(DateInterval.Minute, 5, DateTime.Now)
                .Field("EndDate") = DateAdd(DateInterval.Minute, 10, DateTime.Now)
            End If

            .Update()
            .Close()

        End With
        rs = Nothing

        'Now pop open the edit form.
        rs = New KARecordset
        With rs
            .SQLFrom = "tbl_RptQueue"
            ' Doubling single quotes keeps a user name containing a quote valid inside the SQL
            ' literal. The invariant date format keeps the # literal in month/day order whatever
            ' the culture.
            .SQLWhere = "UserID = '" & Replace(getarg(My.User.Name, 2, "\"), "'", "''") & "'" & " AND " _
                        & "DateTimeAdded >= #" & dtNow.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#"
            .Open(KARecordset.DataMode.Read)
            If Not .EOF Then
                ' Only the first matching row is used, even if several rows match.
                lQueueID = .GetField("UniqueID")
                frm = New frm_EditQueueDetail
                ' Opening the nested dialog overwrites the shared queue ID with the new row's ID.
                frm.ShowDialog(lQueueID)
                frm.Dispose()
            End If
            .Close()
        End With
        rs = Nothing

    End Sub


    Private Sub zFTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zFTP.CheckedChanged
        ' Toggling the FTP option clears any folder chosen for the other mode.
        zDestination.Text = ""
    End Sub

End Class
