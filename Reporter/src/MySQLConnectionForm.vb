''' <summary>
''' MySQL connection (MySql.Data) for frm_QB.
''' </summary>
Public Class MySQLConnectionForm
    Inherits ConnectionFormBase
    Private Server As TextBox = AddField("Server:", "localhost")
    Private Port As TextBox = AddField("Port:", "3306")
    Private Database As TextBox = AddField("Database:")
    Private User As TextBox = AddField("User:")
    Private Password As TextBox = AddField("Password:", , True)

    Public Sub New()
        MyBase.New("Connect to MySQL")
    End Sub

    Protected Overrides Function NewConnection() As System.Data.Common.DbConnection
        ' CUInt throws when Port is empty, not a number or negative, so a blank Port fails before
        ' any connection is made; e.g. 3306 converts. User and Password are passed as typed, even
        ' when empty.
        Return New MySql.Data.MySqlClient.MySqlConnection(New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = Server.Text, .Port = CUInt(Port.Text), .Database = Database.Text, .UserID = User.Text, .Password = Password.Text}.ConnectionString)
    End Function
End Class
