''' <summary>
''' Oracle connection (System.Data.OracleClient) for frm_QB.
''' </summary>
Public Class OracleConnectionForm
    Inherits ConnectionFormBase
    Private Source As TextBox = AddField("Data source:")
    Private User As TextBox = AddField("User:")
    Private Password As TextBox = AddField("Password:", , True)

    Public Sub New()
        MyBase.New("Connect to Oracle")
    End Sub

    Protected Overrides Function NewConnection() As System.Data.Common.DbConnection
        ' All three fields go into the builder as typed, even when empty; the connection is
        ' returned unopened, so a wrong source or login shows only when it is opened.
        Return New OracleClient.OracleConnection(New OracleClient.OracleConnectionStringBuilder With {.DataSource = Source.Text, .UserID = User.Text, .Password = Password.Text}.ConnectionString)
    End Function
End Class
