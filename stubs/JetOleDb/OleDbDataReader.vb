' Stands in for System.Data.OleDb.OleDbDataReader (Jet provider, not on Mono): hands every call on
' to the SQLite reader of the command.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly R As DbDataReader

        Friend Sub New(ByVal reader As DbDataReader)
            R = reader
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return R.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return R.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return R.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return R.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return R.RecordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return R(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return R(name)
            End Get
        End Property

        Public Overrides Sub Close()
            R.Close()
        End Sub

        Public Overrides Function GetSchemaTable() As DataTable
            Return R.GetSchemaTable()
        End Function

        Public Overrides Function Read() As Boolean
            Return R.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return R.NextResult()
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return R.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return R.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return R.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return R.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return R.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        ''' <summary>
        ''' Gives the SQLite reader's type name, whereas OleDb gives the provider's DBTYPE name,
        ''' such as DBTYPE_I4.
        ''' </summary>
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return R.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return R.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return R.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return R.GetDouble(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return R.GetEnumerator()
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return R.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return R.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return R.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return R.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return R.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return R.GetInt64(ordinal)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return R.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return R.GetOrdinal(name)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return R.GetString(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return R.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return R.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return R.IsDBNull(ordinal)
        End Function

    End Class

End Namespace
