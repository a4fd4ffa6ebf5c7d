''' <summary>
''' Fills the About dialog's title and labels from application settings and assembly information
''' when it loads; OK closes it, and the other button opens the connection settings window.
''' </summary>
Public NotInheritable Class AboutBoxEvraVan

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim at As String
        at = My.Settings("ApplicationName")
        Me.Text = String.Format("About {0}", at)
        Me.LabelProductName.Text = My.Settings("ApplicationName")
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Settings("CopyrightNotice")
        Me.LabelCompanyName.Text = My.Settings("Company")
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' This also closes the AboutBox1 default form instance before closing this dialog.
        AboutBox1.Close()
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Show opens the settings window modelessly, so this dialog stays open while it is in use.
        frm_ChangeConnectionSettings.Show()
    End Sub
End Class
