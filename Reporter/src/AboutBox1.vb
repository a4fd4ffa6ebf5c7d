Partial Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim ApplicationName As String = My.Settings("ApplicationName")
        Me.Text = String.Format("About {0}", ApplicationName)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Settings("ApplicationName")
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Settings("CopyrightNotice")
        Me.LabelCompanyName.Text = My.Settings("Company")
        ' Replaces the designer description text with the connection string.
        Me.TextBoxDescription.Text = My.Settings.db_reporterConnectionString

        ' Only the edition whose ApplicationName setting equals this exact text shows the
        ' storage-file button.
        If My.Settings.ApplicationName = "Sunset Reports" Then
            Me.Button1.Visible = True
        Else
            Me.Button1.Visible = False
        End If

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 has DialogResult Cancel, so a modal About box closes once this opens the
        ' settings form.
        frm_ChangeConnectionSettings.ShowDialog()
        ' After a file is chosen, the settings form closes every window while it is modal. Under Mono the
        ' program's loop then still waits on the closed main window, so it is ended here, which saves
        ' the settings.
        If Application.OpenForms.Count = 0 Then
            My.Application.ApplicationContext.MainForm = Nothing
            Application.Exit()
        End If
    End Sub
End Class
