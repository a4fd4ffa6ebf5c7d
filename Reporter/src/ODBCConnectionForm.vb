''' <summary>
''' ODBC connection for frm_QB through a data source name.
''' </summary>
Public Class ODBCConnectionForm
    Inherits ConnectionFormBase
    Private Dsn As TextBox = AddField("DSN:")
    Private User As TextBox = AddField("User:")
    Private Password As TextBox = AddField("Password:", , True)

    Public Sub New()
        MyBase.New("Connect through ODBC")
    End Sub

    Protected Overrides Function NewConnection() As System.Data.Common.DbConnection
        ' Only the DSN is set here; the driver and its other settings come from the data source
        ' definition.
        Dim b As New Odbc.OdbcConnectionStringBuilder With {.Dsn = Dsn.Text}
        ' UID and PWD are added only when typed, so an empty field leaves them out of the string.
        If User.Text <> "" Then b("UID") = User.Text
        If Password.Text <> "" Then b("PWD") = Password.Text
        Return New Odbc.OdbcConnection(b.ConnectionString)
    End Function
End Class
