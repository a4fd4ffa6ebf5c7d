' Stands in for System.Data.OleDb.OleDbConnection with the Jet 4.0 / ACE 12 provider (not on Mono):
' the database file named by Data Source is a SQLite database at that path, opened through
' Mono.Data.Sqlite. With the Excel driver's Extended Properties ("Excel 8.0/12.0") the workbook's sheets are the
' tables of an in-memory SQLite database (ExcelSheets.vb).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Friend ReadOnly C As New SqliteConnection
        ' The SQLite commands run on it: disposed on Close, so that SQLite really closes the file
        ' and writes its WAL back into it, as a closed Jet file holds all its rows.
        Friend ReadOnly Commands As New List(Of SqliteCommand)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' The Jet connection string as set; only its Data Source is used.
        ''' </summary>
        Public Overrides Property ConnectionString As String = ""

        ''' <summary>
        ''' The database file of a Jet connection string, with backslashes made '/'.
        ''' </summary>
        Friend Shared Function FilePath(ByVal connectionString As String) As String
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            If b.ContainsKey("Extended Properties") AndAlso InStr(CStr(b("Extended Properties")), "Excel", CompareMethod.Text) = 0 Then Throw New NotSupportedException("Extended Properties=" & CStr(b("Extended Properties")))
            Return CStr(b("Data Source")).Replace("\", "/")
        End Function

        Public Overrides Sub Open()
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            If b.ContainsKey("Extended Properties") AndAlso InStr(CStr(b("Extended Properties")), "Excel", CompareMethod.Text) > 0 Then
                C.ConnectionString = "Data Source=:memory:"
                C.Open()
                ExcelSheets.Load(FilePath(ConnectionString), InStr(CStr(b("Extended Properties")), "HDR=NO", CompareMethod.Text) = 0, C)
                Return
            End If
            ' Jet does not create a missing file, and lets one connection write while another
            ' reads, which SQLite does in WAL mode.
            C.ConnectionString = New SqliteConnectionStringBuilder With {.DataSource = FilePath(ConnectionString), .FailIfMissing = True}.ToString & ";Journal Mode=WAL"
            C.Open()
        End Sub

        Public Overrides Sub Close()
            For Each cmd As SqliteCommand In Commands
                cmd.Dispose()
            Next
            Commands.Clear()
            C.Close()
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return C.State
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return C.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return C.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return C.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            C.ChangeDatabase(databaseName)
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return C.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>
        ''' "Tables" lists tables and views, anything else the views (Jet's saved queries), one row
        ''' each with TABLE_NAME in column 2 and TABLE_TYPE "TABLE" or "VIEW", as OleDb gives them.
        ''' </summary>
        Public Overrides Function GetSchema(ByVal collectionName As String) As DataTable
            Dim cmd As New SqliteCommand("SELECT NULL AS TABLE_CATALOG, NULL AS TABLE_SCHEMA, name AS TABLE_NAME, upper(type) AS TABLE_TYPE " _
                                         & "FROM sqlite_master WHERE (type = 'view' OR type = ?) AND name NOT LIKE 'sqlite%' ORDER BY name", C)
            cmd.Parameters.AddWithValue(Nothing, If(collectionName = "Tables", "table", "view"))
            Dim t As New DataTable(collectionName)
            Using r As DbDataReader = cmd.ExecuteReader
                t.Load(r)
            End Using
            Return t
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then C.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
