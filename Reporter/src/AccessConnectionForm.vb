''' <summary>
''' Access database connection for frm_QB: Jet 4.0 for .mdb, ACE 12 for .accdb.
''' </summary>
Public Class AccessConnectionForm
    Inherits ConnectionFormBase
    ''' <summary>
    ''' Field initializers run after MyBase.New, so the base layout exists first; each field stacks
    ''' 26 pixels below the one before it, file above password.
    ''' </summary>
    Private File As TextBox = AddFileField("Database file:", "Access databases|*.mdb;*.accdb")
    Private Password As TextBox = AddField("Password:", , True)

    Public Sub New()
        MyBase.New("Connect to Access")
    End Sub

    Protected Overrides Function NewConnection() As System.Data.Common.DbConnection
        Dim b As New System.Data.Common.DbConnectionStringBuilder
        ' The suffix test ignores case: Sales.ACCDB gets ACE 12, and any other name, even one
        ' without an extension, gets Jet 4.0.
        b("Provider") = If(File.Text.EndsWith(".accdb", StringComparison.OrdinalIgnoreCase), "Microsoft.ACE.OLEDB.12.0", "Microsoft.Jet.OLEDB.4.0")
        b("Data Source") = File.Text
        If Password.Text <> "" Then b("Jet OLEDB:Database Password") = Password.Text
        Return New OleDb.OleDbConnection(b.ConnectionString)
    End Function
End Class
