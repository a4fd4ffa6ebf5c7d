Imports System.Windows
Imports System.Windows.Forms

''' <summary>
''' Form where the user sees system details, generates a registration key from a name, copies
''' registration data for emailing, and enters a license key to activate or deactivate the software.
''' Load fills the fields from saved preferences and the stored license key. Each activation attempt
''' ends with CheckStatus, which turns the CheckActivation result into the status text. The name,
''' serial number and key are saved with SetPref only when a key is generated.
''' </summary>
Public Class frm_LicenseActivation


    Private Sub frm_LicenseActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Info.Text = "Operating System: " & GetOpSys("Caption") & vbCrLf _
            & "Computer ID: " & GetCPUID() & vbCrLf _
            & "Software Version: " & Application.ProductVersion

        ' Get saved registration information
        RegName.Text = GetPref("Registration Name", "")
        SerialNumber.Text = GetPref("Serial Number", "")
        RegKey.Text = GetPref("Registration Key", "")
        LicenseKey.Text = GetLicenseKey()
        ' Runs after the fields are filled, because CheckActivation is given the loaded
        ' registration name.
        CheckStatus()

    End Sub

    Private Sub cmdCreateKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateKey.Click
        ' Generate registration key from a registration name
        If RegName.Text <> "" Then

            ' The key is made from the name alone; the serial number is saved with it but plays no
            ' part in the key.
            RegKey.Text = MakeRegistrationKey(RegName.Text)

            ' Save registration information
            SetPref("Registration Name", RegName.Text, "Registration", "")
            SetPref("Serial Number", SerialNumber.Text, "Registration", "")
            SetPref("Registration Key", RegKey.Text, "Registration", "")

        End If
    End Sub


    Private Sub cmdCreateEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateEmail.Click
        ' Create email to send to License company

        If RegName.Text <> "" And RegKey.Text <> "" Then
            ' Puts the text on the clipboard instead of opening a mail client: application name,
            ' name, serial number, key, then the address to send it to.
            Clipboard.SetText(My.Settings.ApplicationName & " Registration" & vbCrLf & RegName.Text & vbCrLf & SerialNumber.Text & vbCrLf & RegKey.Text & vbCrLf & vbCrLf _
                & "Email to " & "register@contoso.example")

            sfp_msgbox("The registration information as been copied to the clipboard.   Go to your Email client and paste this text in the message and send an email to the software supplier to get your License Key", MsgBoxStyle.Information, "Software Registration")

        End If


    End Sub

    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Dim day As String

        ' Activate Software 
        If Len(LicenseKey.Text) = 12 Then
            ' A 12-character key takes its own path, checked only for today's day-of-year digits,
            ' e.g. on day 36 any such key containing "36" calls RID.
            day = Now.DayOfYear.ToString
            If InStr(LicenseKey.Text, day) > 0 Then
                RID("ala;dingds")
            End If
        Else
            ' Activate with the License Key
            If RegName.Text <> "" And LicenseKey.Text <> "" Then

                ' Any other length goes to ActivateSoftware, and only when both the name and the
                ' key are filled in.
                ActivateSoftware(RegName.Text, LicenseKey.Text)

            End If
        End If

        ' Refreshes the status whether or not an activation call ran, so a skipped attempt still
        ' shows the current state.
        CheckStatus()

    End Sub

    ''' <summary>
    ''' Codes 2 and 3 share the countdown message; any code outside 2 to 5 is shown as an error.
    ''' </summary>
    Private Function CheckStatus()
        ' Check whether software has been activated
        Select Case CheckActivation(RegName.Text)
            Case 2, 3
                Status.Text = NumberDaysLeft() & " days remaining to activate the software"

            Case 4
                Status.Text = "Trial Period Over"
            Case 5
                Status.Text = "Software Activated"
            Case Else
                Status.Text = "Error checking activation"
        End Select

    End Function

    Private Sub cmdDeactivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeactivate.Click
        ' The form closes straight away, so the status label is not refreshed.
        DeactivateSoftware()
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
