' Stands in for the ODBC metadata resource of System.Data (System.Data.Odbc.OdbcMetaData.xml), which Mono's
' System.Data lacks: without it OdbcConnection.GetSchema throws ("Value cannot be null. Parameter name: xmlStream").
' Mono asks AppDomain.ResourceResolve for a missing resource; this handler gives it OdbcMetaData.xml beside this file,
' compiled into the Reporter under that name. The file names the collections the code asks for, Tables and Views,
' which Mono's own ODBC code then fills from unixODBC's SQLTables. Queries go through Mono's ODBC as before.
' The handler is added when either class that asks ODBC for its tables is first used: veltenorUtil (a DSN's tables,
' the PDC/SDC tables) and frm_QB (the query builder's ODBC metadata).
Partial Class veltenorUtil
    Shared Sub New()
        AddHandler AppDomain.CurrentDomain.ResourceResolve, AddressOf OdbcMetaData
    End Sub

    Friend Shared Function OdbcMetaData(ByVal sender As Object, ByVal e As ResolveEventArgs) As Reflection.Assembly
        Return If(e.Name = "System.Data.Odbc.OdbcMetaData.xml", GetType(veltenorUtil).Assembly, Nothing)
    End Function
End Class

Partial Class frm_QB
    Shared Sub New()
        AddHandler AppDomain.CurrentDomain.ResourceResolve, AddressOf veltenorUtil.OdbcMetaData
    End Sub
End Class
