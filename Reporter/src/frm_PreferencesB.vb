''' <summary>
''' A preferences dialog that copies named settings between its controls and the settings store
''' through GetPref and SetPref. Load fills every control from stored values or the defaults given
''' in LoadPrefs, and FormClosing writes them all back through SavePrefs. The two folder buttons
''' only fill text boxes, so their choices are saved when the form closes. Latitude and longitude
''' edits are saved as they happen and refresh the sunset label. The test-email button saves first,
''' then sends a message built from the on-screen sender and subject.
''' </summary>
Public Class frm_PreferencesB


    Private Sub frm_PreferencesB_FormClosing(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                             Handles Me.FormClosing

        ' Every way of closing the form runs this handler, including cmdOK, the title-bar button
        ' or a call to Close, so edits are written back each time.
        Call SavePrefs()

    End Sub

    Private Sub frm_PreferencesB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The controls are filled before the form is first shown, so the user starts from the
        ' stored values.
        Call LoadPrefs()

    End Sub

    Private Sub cmdBrowseRepository_Click(sender As System.Object, e As System.EventArgs) Handles cmdBrowseRepository.Click
        Dim strFolder As String

        ' If the dialog is cancelled, the text box and its stored value stay unchanged.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strFolder = FolderBrowserDialog1.SelectedPath.ToString
            Pref_Repository.Text = strFolder

        End If

    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        ' Close raises FormClosing, and that handler does the saving.
        Me.Close()
    End Sub

    Private Function LoadPrefs()

        ' The second argument is the default passed to GetPref. Each key must match the key
        ' SavePrefs writes, character for character, or the saved value will not come back on the
        ' next load.
        Pref_Repository.Text = GetPref("Repository Location", "")
        pref_StartingForm.Text = GetPref("Starting Form", "Navigator")
        Pref_StartMonthofFiscalYear.Text = GetPref("Start Month of Fiscal Year", "")
        Pref_Latitude.Text = GetPref("Latitude", "")
        Pref_Longitude.Text = GetPref("Longitude", "")
        ' The stored text must convert, or loading throws. For example, the default "10:00 PM"
        ' becomes a Date at 22:00. SavePrefs writes it back with CStr, so CDate must be able to
        ' read that output again.
        Pref_QueueStartTime.EditValue = CDate(GetPref("Queue Start Time", "10:00 PM"))
        Pref_WhenAddingToQueue.EditValue = CInt(GetPref("Adding To Queue Mode", "3"))
        ' The box is checked only when the stored value is exactly "Yes". Any other value leaves
        ' it unchecked.
        If GetPref("Create Home Page", "No") = "Yes" Then Pref_CreateHomePage.Checked = True Else Pref_CreateHomePage.Checked = False
        Pref_DefaultEmailMessage.Text = GetPref("Default Email Message", "")
        Pref_DefaultEmailSubject.Text = GetPref("Default Email Subject", "")
        Pref_DefaultFromEmailAddress.Text = GetPref("Default FROM Email Address", "")
        Pref_FTPHost.Text = GetPref("FTP Host", "")
        Pref_FTPPassword.Text = GetPref("FTP Password", "")
        Pref_FTPUser.Text = GetPref("FTP User", "")
        Pref_PDC.Text = GetPref("PDC", "")
        Pref_PDFPassword.Text = GetPref("PDF Password", "")
        Pref_SDC.Text = GetPref("SDC", "")
        Pref_SMTPPassword.Text = GetPref("SMTP Password", "")
        Pref_SMTPServer.Text = GetPref("SMTP Server", "")
        Pref_SMTPServerPort.Text = GetPref("SMTP Server Port", "")
        Pref_SMTPUserName.Text = GetPref("SMTP Username", "")
        ' As with the queue mode, a stored value that CInt cannot convert makes the load fail.
        Pref_StartingDesign.EditValue = CInt(GetPref("Designer Source Of Data", "2"))
        Pref_BackupLocation.Text = GetPref("Backup Location", "")
        Pref_Format.Text = GetPref("Default Format", "PDF")
        Pref_ImageFormat.Text = GetPref("Image Format", "TIFF")
        Pref_PDCType.Text = GetPref("PDCType", "")
        Pref_SDCType.Text = GetPref("SDCType", "")

        If GetPref("SMTP SSL", "No") = "Yes" Then Pref_SMTPEnableSSL.Checked = True Else Pref_SMTPEnableSSL.Checked = False
        If GetPref("SMTP SPA", "No") = "Yes" Then Pref_SMTP_SPA.Checked = True Else Pref_SMTP_SPA.Checked = False

    End Function

    Private Function SavePrefs()

        ' The third argument puts each key in a group: Program, Web, Email, FTP, Data or Backup.
        ' The fourth argument is always "" in this form.
        Call SetPref("Repository Location", Pref_Repository.Text, "Program", "")
        Call SetPref("Starting Form", pref_StartingForm.Text, "Program", "")
        Call SetPref("Start Month of Fiscal Year", Pref_StartMonthofFiscalYear.Text, "Program", "")
        Call SetPref("Latitude", Pref_Latitude.Text, "Program", "")
        Call SetPref("Longitude", Pref_Longitude.Text, "Program", "")
        ' CStr formats the date using the current culture, and LoadPrefs converts it back with
        ' CDate.
        Call SetPref("Queue Start Time", CStr(Pref_QueueStartTime.EditValue), "Program", "")
        Call SetPref("Adding To Queue Mode", CStr(Pref_WhenAddingToQueue.EditValue), "Program", "")
        ' Check boxes are stored as the text "Yes" or "No", which is the form LoadPrefs tests for.
        If Pref_CreateHomePage.Checked Then Call SetPref("Create Home Page", "Yes", "Web", "") Else Call SetPref("Create Home Page", "No", "Web", "")
        Call SetPref("Default Email Message", Pref_DefaultEmailMessage.Text, "Email", "")
        Call SetPref("Default Email Subject", Pref_DefaultEmailSubject.Text, "Email", "")
        Call SetPref("Default FROM Email Address", Pref_DefaultFromEmailAddress.Text, "Email", "")
        Call SetPref("FTP Host", Pref_FTPHost.Text, "FTP", "")
        Call SetPref("FTP Password", Pref_FTPPassword.Text, "FTP", "")
        Call SetPref("FTP User", Pref_FTPUser.Text, "FTP", "")
        Call SetPref("PDC", Pref_PDC.Text, "Data", "")
        Call SetPref("PDCType", Pref_PDCType.Text, "Data", "")


        Call SetPref("PDF Password", Pref_PDFPassword.Text, "Program", "")


        Call SetPref("SDC", Pref_SDC.Text, "Data", "")
        Call SetPref("SDCType", Pref_SDCType.Text, "Data", "")

        Call SetPref("SMTP Password", Pref_SMTPPassword.Text, "Email", "")
        Call SetPref("SMTP Server", Pref_SMTPServer.Text, "Email", "")
        Call SetPref("SMTP Server Port", Pref_SMTPServerPort.Text, "Email", "")
        Call SetPref("SMTP Username", Pref_SMTPUserName.Text, "Email", "")
        Call SetPref("Designer Source Of Data", CStr(Pref_StartingDesign.EditValue), "Program", "")
        Call SetPref("Backup Location", Pref_BackupLocation.Text, "Backup", "")
        Call SetPref("Default Format", Pref_Format.Text, "Program", "")
        Call SetPref("Image Format", Pref_ImageFormat.Text, "Program", "")

        If Pref_SMTPEnableSSL.Checked Then Call SetPref("SMTP SSL", "Yes", "Email", "") Else Call SetPref("SMTP SSL", "No", "Email", "")
        If Pref_SMTP_SPA.Checked Then Call SetPref("SMTP SPA", "Yes", "Email", "") Else Call SetPref("SMTP SPA", "No", "Email", "")

    End Function


    Private Sub Pref_Latitude_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles Pref_Latitude.EditValueChanged
        ' An empty box is not written here. Clearing the field keeps the old stored value until
        ' SavePrefs runs on close.
        If Pref_Latitude.Text <> "" Then
            Call SetPref("Latitude", Pref_Latitude.Text, "Program", "")
        End If
        ' The label is rebuilt after every edit, even when the box is empty.
        SunsetAt.Text = "Sunset today at " & SunriseAndSunset.Sunset

    End Sub

    Private Sub Pref_Longitude_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pref_Longitude.EditValueChanged
        If Pref_Longitude.Text <> "" Then
            Call SetPref("Longitude", Pref_Longitude.Text, "Program", "")
        End If
        SunsetAt.Text = "Sunset today at " & SunriseAndSunset.Sunset

    End Sub

    Private Sub cmdBrowseBackupLocation_Click(sender As System.Object, e As System.EventArgs) Handles cmdBrowseBackupLocation.Click
        Dim strFolder As String

        ' Works the same way as the repository browse button, but fills the backup location.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strFolder = FolderBrowserDialog1.SelectedPath.ToString
            Pref_BackupLocation.Text = strFolder

        End If
    End Sub

    Private Sub cmdTestEmail_Click(sender As System.Object, e As System.EventArgs) Handles cmdTestEmail.Click
        Dim status As String

        ' Saving first makes the stored settings match the screen before the send. The sender
        ' address and subject are also passed straight from the text boxes.
        Call SavePrefs()

        status = SendMailOneAttachment(Pref_DefaultFromEmailAddress.Text, "", Pref_DefaultEmailSubject.Text, "Test Email", "", "")
        ' Whatever status text SendMailOneAttachment returns is shown to the user unchanged.
        MsgBox(status, MsgBoxStyle.OkOnly, "Send Test Email")
    End Sub
End Class
