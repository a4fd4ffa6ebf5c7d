''' <summary>
''' OLE DB connection for frm_QB: provider, data source and further properties as typed.
''' </summary>
Public Class OLEDBConnectionForm
    Inherits ConnectionFormBase
    Private Provider As TextBox = AddField("Provider:", "Microsoft.Jet.OLEDB.4.0")
    Private Source As TextBox = AddFileField("Data source:", "All files|*.*")
    Private Extra As TextBox = AddField("Other properties:")

    Public Sub New()
        MyBase.New("Connect through OLE DB")
    End Sub

    Protected Overrides Function NewConnection() As System.Data.Common.DbConnection
        ' Extra is parsed as a connection string first, so malformed text throws here; Provider
        ' and Data Source are set after it and replace any value Extra gave them, while keys such
        ' as Mode=Read stay beside them.
        Dim b As New System.Data.Common.DbConnectionStringBuilder With {.ConnectionString = Extra.Text}
        b("Provider") = Provider.Text
        b("Data Source") = Source.Text
        Return New OleDb.OleDbConnection(b.ConnectionString)
    End Function
End Class
