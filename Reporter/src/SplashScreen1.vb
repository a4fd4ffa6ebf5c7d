Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ApplicationTitle.Text = My.Settings.ApplicationName
        Version.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Copyright.Text = My.Settings.CopyrightNotice & vbNewLine & My.Settings.Company
    End Sub

End Class
