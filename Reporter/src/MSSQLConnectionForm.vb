''' <summary>
''' SQL Server connection for frm_QB; Windows authentication when no user is given.
''' </summary>
Public Class MSSQLConnectionForm
    Inherits ConnectionFormBase
    Private Server As TextBox = AddField("Server:", "(local)")
    Private Database As TextBox = AddField("Database:")
    Private User As TextBox = AddField("User (none: Windows):")
    Private Password As TextBox = AddField("Password:", , True)

    Public Sub New()
        MyBase.New("Connect to SQL Server")
    End Sub

    Protected Overrides Function NewConnection() As System.Data.Common.DbConnection
        ' Windows authentication is chosen exactly when User is empty; e.g. User sa gives
        ' IntegratedSecurity False with UserID and Password set, while an empty User leaves out
        ' whatever Password holds.
        Dim b As New SqlClient.SqlConnectionStringBuilder With {.DataSource = Server.Text, .InitialCatalog = Database.Text, .IntegratedSecurity = (User.Text = "")}
        If User.Text <> "" Then b.UserID = User.Text : b.Password = Password.Text
        ' The connection is returned unopened.
        Return New SqlClient.SqlConnection(b.ConnectionString)
    End Function
End Class
