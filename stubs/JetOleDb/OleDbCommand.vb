' Stands in for System.Data.OleDb.OleDbCommand (Jet provider, not on Mono): runs on the SQLite file
' of its OleDbConnection, turning the Jet SQL that the program sends and SQLite refuses into SQLite's.
' Parameters stay positional (?).
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private C As New SqliteCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' Kept but never passed to the SQLite command, whereas OleDb hands the timeout to the
        ''' provider.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' Ignored: the text always runs as SQL, whereas OleDb handles TableDirect and
        ''' StoredProcedure differently.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Public Shadows Property Connection As OleDbConnection
        Public Shadows ReadOnly Property Parameters As New OleDbParameterCollection

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(ByVal value As DbConnection)
                Connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        ' A SQLite transaction covers every command of its connection.
        Protected Overrides Property DbTransaction As DbTransaction

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return Parameters
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function

        Public Overrides Sub Cancel()
            C.Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing, whereas OleDb prepares the command on the data source.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Ready.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return Ready.ExecuteScalar()
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Ready.ExecuteReader())
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            ' Returns the SQLite reader itself, not an OleDbDataReader as OleDb does.
            Return Ready.ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' The SQLite command for this one: the SQL translated and the values bound by position.
        ''' </summary>
        Private Function Ready() As SqliteCommand
            ' With no Connection set this throws NullReferenceException, where OleDb throws
            ' InvalidOperationException.
            C = Connection.C.CreateCommand()
            Connection.Commands.Add(C)
            C.CommandText = JetToSqlite(CommandText)
            C.Parameters.Clear()
            For Each p As OleDbParameter In Parameters
                C.Parameters.AddWithValue(Nothing, p.Value)
            Next
            Return C
        End Function

        ''' <summary>
        ''' Access's multi-table "DELETE t.*, ... FROM join WHERE ..." deletes the rows of t that the
        ''' join selects; "DELETE * FROM" is "DELETE FROM"; @@IDENTITY is last_insert_rowid();
        ''' a #date# literal, month first as Jet reads it, becomes SQLite's date
        ''' text. Strings in quotes are left as they are.
        ''' </summary>
        Private Shared Function JetToSqlite(ByVal sql As String) As String
            Dim m As Match = Regex.Match(sql, "^\s*DELETE\s+(\S+)\.\*.*?\sFROM\s(.*?);?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                sql = "DELETE FROM " & m.Groups(1).Value & " WHERE rowid IN (SELECT " & m.Groups(1).Value & ".rowid FROM " & m.Groups(2).Value & ")"
            End If
            sql = Regex.Replace(sql, "^(\s*DELETE)\s+\*", "$1", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
            Return Regex.Replace(sql, "'(?:[^']|'')*'|#([^#']+)#",
                                 Function(d As Match) If(d.Groups(1).Success, "'" & Date.Parse(d.Groups(1).Value, Globalization.CultureInfo.InvariantCulture).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'", d.Value))
        End Function

    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        ''' <summary>
        ''' Never inferred from Value nor used in binding, unlike OleDb, which infers the type from
        ''' the value.
        ''' </summary>
        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
        End Sub

    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly L As New ArrayList

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            AddWithValue = New OleDbParameter(parameterName, value)
            L.Add(AddWithValue)
        End Function

        Public Overrides Function Add(ByVal value As Object) As Integer
            ' Takes any object, where OleDb throws on null or on anything but an OleDbParameter.
            Return L.Add(value)
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            L.AddRange(values)
        End Sub

        Public Overrides Sub Clear()
            L.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return L.Contains(value)
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            L.CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return L.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return L.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return DirectCast(L(index), DbParameter)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            ' An unknown name gives ArgumentOutOfRangeException from the list, where OleDb throws
            ' IndexOutOfRangeException.
            Return GetParameter(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return L.IndexOf(value)
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            For i As Integer = 0 To L.Count - 1
                If DirectCast(L(i), DbParameter).ParameterName = parameterName Then Return i
            Next
            Return -1
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            L.Insert(index, value)
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            L.Remove(value)
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            L.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            L.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            L(index) = value
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            L(IndexOf(parameterName)) = value
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return L.SyncRoot
            End Get
        End Property

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property

    End Class

End Namespace
