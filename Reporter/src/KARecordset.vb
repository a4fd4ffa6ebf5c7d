' Wraps an OleDb query in a recordset-style cursor with two modes chosen at Open. Read mode moves
' forward through a data reader. ReadWrite fills a DataSet, keeps a row pointer and writes changes
' back through commands generated by a command builder. The query is held both whole and as
' SELECT, FROM, WHERE and ORDER BY parts: the SQLString setter parses the whole into the parts,
' and the part setters rebuild the whole. Callers set the connection and SQL, call Open, move and
' read or write fields, then Close; errors go to sfp_msgbox instead of reaching the caller.
Imports System.Data.OleDb
Public Class KARecordset

    ''' <summary>
    ''' Open stores the chosen value in a Boolean, so Read (1) becomes True and ReadWrite (0)
    ''' becomes False; these values must stay nonzero and zero.
    ''' </summary>
    Enum DataMode
        [Read] = 1
        ReadWrite = 0

    End Enum

    Private _strCNN As String
    ''' <summary>
    ''' _SQLString is the full query; the other four hold its clauses without keywords, parsed by
    ''' SQLString or joined by SetSQLString.
    ''' </summary>
    Private _SQLString As String, _SQLSelect As String, _SQLFrom As String, _SQLWhere As String, _SQLOrderBy As String
    Private _ReadOnly As Boolean
    Private _MDB As String

    'private reader
    Private cnn As New OleDbConnection
    Private cmd As New OleDbCommand
    Private rdr As OleDbDataReader
    'from private writer

    Private Add As Boolean
    Private dataadapter As OleDbDataAdapter
    Private dataset As New DataSet
    Private cmdbuilder As OleDbCommandBuilder

    ''' <summary>
    ''' WorkingRow is the row the field setters write to; in ReadWrite mode pointer indexes
    ''' Tables(0).Rows, and pointer equal to recordcount means past the end. In Read mode
    ''' recordcount is only 1 or 0 and acts as a has-more flag.
    ''' </summary>
    Private WorkingRow As DataRow
    Private pointer As Integer
    Private recordcount As Integer

    ''' <summary>
    ''' The default is Read, so callers must pass ReadWrite to edit, add or delete.
    ''' </summary>
    Public Sub Open(Optional ByVal ForReadOnly As DataMode = DataMode.Read)
        On Error GoTo L0

        If cnn.State <> ConnectionState.Open Then
            ' The settings connection string is used only when neither ConnectionString nor MDB
            ' has been set.
            If _strCNN = "" Then
                _strCNN = My.Settings.db_reporterConnectionString
            End If
            cnn.ConnectionString = _strCNN
        Else
            sfp_msgbox("Connection already opened", MsgBoxStyle.Critical, "ERROR-OPen")
        End If

        _ReadOnly = ForReadOnly

        If _ReadOnly Then
            cnn.Open()
            cmd.CommandText = _SQLString
            cmd.Connection = cnn
            rdr = cmd.ExecuteReader()

            ' The first row is read here, so its fields can be read right after Open without a
            ' Read or MoveNext call.
            rdr.Read()
            If rdr.HasRows Then
                recordcount = 1
            Else
                recordcount = 0
            End If
        Else
            cnn.Open()
            dataadapter = New OleDbDataAdapter(_SQLString, cnn)
            ' The builder derives update, insert and delete commands from the select, so the query
            ' must draw on a single table with a key; the bracket quotes wrap field names
            ' containing spaces or reserved words.
            cmdbuilder = New OleDbCommandBuilder(dataadapter)
            cmdbuilder.QuotePrefix = "["
            cmdbuilder.QuoteSuffix = "]"
            dataadapter.UpdateCommand = cmdbuilder.GetUpdateCommand
            dataadapter.InsertCommand = cmdbuilder.GetInsertCommand
            dataadapter.DeleteCommand = cmdbuilder.GetDeleteCommand
            ' The DataSet table is named after the FROM part, and Update and Delete use the same
            ' name, so that part must be set before Open.
            dataadapter.Fill(dataset, _SQLFrom)

            recordcount = dataset.Tables(0).Rows.Count
            If recordcount = 0 Then
                pointer = 0
            Else
                pointer = 0
                WorkingRow = dataset.Tables(0).Rows(pointer)
            End If

        End If
        Exit Sub
L0:
        ' The error handler ends the sub, so the caller gets no exception and must check
        ' HasRecords or Count instead.
        If cnn.State = ConnectionState.Open Then cnn.Close()
        sfp_msgbox(Err.Description & vbNewLine & _SQLString, MsgBoxStyle.Exclamation, "ERROR-OPEN")
    End Sub

    ''' <summary>
    ''' Releases the current mode's objects and clears the SQL parts, so the next query starts from
    ''' scratch; ConnectionString and MDB are kept.
    ''' </summary>
    Public Sub Close()
        On Error GoTo L0
        If _ReadOnly Then
            rdr.Close()
        Else
            dataadapter.Dispose()
            cmdbuilder.Dispose()
            dataset.Tables.Clear()
        End If

        cnn.Close()
        cnn.Dispose()

        _SQLString = ""
        _SQLSelect = ""
        _SQLFrom = ""
        _SQLWhere = ""
        _SQLOrderBy = ""

        GoTo L1
L0:
        sfp_msgbox(Err.Description & vbNewLine & _ReadOnly & _SQLString, MsgBoxStyle.OkOnly, "")
L1:
        MyBase.Finalize()
    End Sub

    Protected Overrides Sub Finalize()

        MyBase.Finalize()
    End Sub

    ''' <summary>
    ''' Example with three rows: MoveNext from the last row makes pointer 3, equal to recordcount,
    ''' so EOF is True while WorkingRow still holds the third row. In Read mode EOF turns True once
    ''' MoveNext's Read fails.
    ''' </summary>
    Public Function EOF() As Boolean
        If _ReadOnly Then
            If recordcount > 0 Then
                Return False
            Else
                Return True
            End If
        Else
            If pointer = recordcount Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' In Read mode this always returns False, because the reader cannot move back.
    ''' </summary>
    Public Function BOF() As Boolean
        If Not _ReadOnly AndAlso pointer = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' In Read mode this is 1 or 0 rather than a row count; in ReadWrite mode, Update after AddNew
    ''' and Delete refresh it.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
        Get
            Return recordcount
        End Get
    End Property

    Public Function HasRecords() As Boolean
        If _ReadOnly Then
            ' Unlike EOF, the reader's HasRows stays True after every row has been read.
            If rdr.HasRows Then
                Return True
            Else
                Return False
            End If
        Else
            If recordcount > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    Public Sub AddNew()
        On Error GoTo L0
        If Not _ReadOnly Then
            ' The new row joins the table only at Update; until then GetField still reads the row
            ' at pointer, not the values being set.
            WorkingRow = dataset.Tables(0).NewRow
            Add = True
        Else
            sfp_msgbox("Cannot add a new record to a read only recordset", MsgBoxStyle.Critical, "ERROR")
        End If

        Exit Sub
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-AddNew")
    End Sub

    Public Sub Update()
        On Error GoTo L0
        If Add Then
            ' Rows.Add attaches the row and the adapter inserts it; pointer does not move, and
            ' WorkingRow still refers to the new row.
            dataset.Tables(0).Rows.Add(WorkingRow)
            dataadapter.Update(dataset, _SQLFrom)
            recordcount = dataset.Tables(0).Rows.Count
            Add = False
        Else
            ' Writes back every pending change in the table, including edits made through SetField
            ' on the current row.
            dataadapter.Update(dataset, _SQLFrom)
        End If
        Exit Sub
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-Update")
    End Sub

    ''' <summary>
    ''' This is the default property, so rs("X") = v writes to WorkingRow; nothing reaches the
    ''' database until Update.
    ''' </summary>
    Default Public WriteOnly Property SetField(ByVal FieldName As String) As Object
        Set(ByVal value As Object)
            WorkingRow(FieldName) = value
        End Set

    End Property

    ' rs.Item("X") = v, rs.Field("X") = v and rs.Fields.Item("X").Value = v write through SetField too.
    Public Property Item(ByVal FieldName As String) As Object
        Get
            Return New FieldValue With {.Recordset = Me, .Name = FieldName}
        End Get
        Set(ByVal value As Object)
            SetField(FieldName) = value
        End Set
    End Property

    Public WriteOnly Property Field(ByVal FieldName As String) As Object
        Set(ByVal value As Object)
            SetField(FieldName) = value
        End Set
    End Property

    Public ReadOnly Property Fields() As KARecordset
        Get
            Return Me
        End Get
    End Property

    ''' <summary>
    ''' Item's getter returns this object so that assigning Value is routed back to SetField; it
    ''' holds no field value of its own.
    ''' </summary>
    Public Class FieldValue
        Public Recordset As KARecordset, Name As String
        Public WriteOnly Property Value() As Object
            Set(ByVal v As Object)
                Recordset.SetField(Name) = v
            End Set
        End Property
    End Class

    Public Function GetField(ByVal FieldName As String) As Object
        On Error GoTo L0
        ' On error the message is shown and the function falls out with Nothing as its result.
        If _ReadOnly Then
            Return rdr(FieldName)
        Else
            Return dataset.Tables(0).Rows(pointer)(FieldName)
        End If
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-GetField")
    End Function

    Public ReadOnly Property FieldCount() As Integer
        Get
            If _ReadOnly Then
                Return rdr.FieldCount
            Else
                Return dataset.Tables(0).Columns.Count
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same as SetField, but takes a zero-based column ordinal.
    ''' </summary>
    Public WriteOnly Property SetFieldNum(ByVal FieldNum As Integer) As Object
        Set(ByVal value As Object)
            WorkingRow(FieldNum) = value
        End Set

    End Property

    Public Function GetFieldNum(ByVal FieldNum As Integer) As Object
        On Error GoTo L0
        If _ReadOnly Then
            Return rdr(FieldNum)
        Else
            Return dataset.Tables(0).Rows(pointer)(FieldNum)
        End If
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-GetFieldNum")
    End Function

    Public Sub Read()
        ' Advances the reader without touching recordcount, so EOF does not see the end; only
        ' MoveNext updates it.
        rdr.Read()
    End Sub

    Public Sub MoveNext()

        On Error GoTo L0
        If _ReadOnly Then
            If Not rdr.Read Then
                recordcount = 0
            End If
        Else
            ' pointer may pass the last index by one, which EOF reports; WorkingRow then keeps the
            ' last row.
            pointer = pointer + 1
            If pointer < recordcount Then
                WorkingRow = dataset.Tables(0).Rows(pointer)
            End If
        End If
        Exit Sub
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-MoveNext")
    End Sub

    Public Sub MovePrevious()
        On Error GoTo L0
        If Not _ReadOnly Then

            ' At the first row nothing changes and no message is shown.
            If pointer > 0 Then
                pointer = pointer - 1
                WorkingRow = dataset.Tables(0).Rows(pointer)
            End If
        Else
            sfp_msgbox("Cannot move previous with a read only recordset", MsgBoxStyle.Critical, "ERROR")
        End If
        Exit Sub
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-MovePrevious")
    End Sub

    Public Sub MoveLast()

        On Error GoTo L0
        If Not _ReadOnly Then
            ' On an empty set pointer becomes -1, and the row lookup raises, ending in the
            ' MoveLast error message.
            pointer = recordcount - 1
            WorkingRow = dataset.Tables(0).Rows(pointer)
        Else
            sfp_msgbox("Cannot move last with a read only recordset", MsgBoxStyle.Critical, "ERROR")
        End If
        Exit Sub
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-MoveLast")
    End Sub

    Public Sub MoveFirst()

        On Error GoTo L0
        If Not _ReadOnly Then
            pointer = 0
            WorkingRow = dataset.Tables(0).Rows(pointer)
        Else
            sfp_msgbox("Cannot move first with a read only recordset", MsgBoxStyle.Critical, "ERROR")
        End If
        Exit Sub
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-MoveFirst")
    End Sub

    Public Sub Delete()
        On Error GoTo L0
        ' On success the adapter removes the deleted row from Rows, so the count shrinks. Example:
        ' with three rows, deleting pointer 2 gives recordcount 2; 2 > 1, so MovePrevious steps to
        ' row 1. Deleting the only row leaves pointer 0, where MovePrevious does nothing.
        dataset.Tables(0).Rows(pointer).Delete()
        dataadapter.Update(dataset, _SQLFrom)
        recordcount = dataset.Tables(0).Rows.Count

        If pointer > recordcount - 1 Then
            Call MovePrevious()
        Else
            WorkingRow = dataset.Tables(0).Rows(pointer)
        End If
        Exit Sub
L0:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-Delete")
    End Sub

    Public Property SQLString() As String
        Get

            Return _SQLString
        End Get
        Set(ByVal value As String)
            Dim s As Integer
            _SQLString = value
            Dim sql As String = _SQLString

            ' Clauses are cut off from the end, so each clause excludes those after it. Example:
            ' "SELECT a FROM t WHERE x=1" gives _SQLWhere "x=1", _SQLFrom "t" and _SQLSelect "a".
            ' Keywords match case-insensitively but need a trailing space, and a clause that is
            ' not found keeps its earlier value.
            s = InStr(1, SQLString, "ORDER BY ", CompareMethod.Text)

            If s > 0 Then
                ' The offsets 9, 6, 5 and 7 are the keyword lengths including the trailing space.
                _SQLOrderBy = Trim(Mid(sql, s + 9))
                sql = Left(sql, s - 1)
            End If

            s = InStr(1, SQLString, "WHERE ", CompareMethod.Text)

            If s > 0 Then
                _SQLWhere = Trim(Mid(sql, s + 6))
                sql = Left(sql, s - 1)
            End If

            s = InStr(1, SQLString, "FROM ", CompareMethod.Text)

            If s > 0 Then
                _SQLFrom = Trim(Mid(sql, s + 5))
                sql = Left(sql, s - 1)
            End If

            s = InStr(1, SQLString, "SELECT ", CompareMethod.Text)

            If s > 0 Then
                _SQLSelect = Trim(Mid(sql, s + 7))
            End If

        End Set
    End Property

    Public Property ConnectionString() As String

        Get
            Return _strCNN
        End Get
        Set(ByVal value As String)
            _strCNN = value
        End Set
    End Property

    Public Property MDB() As String

        Get
            Return _MDB
        End Get
        Set(ByVal value As String)
            _MDB = value
            ' Setting MDB replaces any ConnectionString with a Jet provider string for that file.
            _strCNN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MDB & ";Persist Security Info=True"
        End Set
    End Property

    Public Property SQLSelect() As String

        Get
            Return _SQLSelect
        End Get
        Set(ByVal value As String)
            ' Each part setter rebuilds the full query, so the parts can be set in any order
            ' before Open.
            _SQLSelect = value
            SetSQLString()
        End Set
    End Property

    Public Property SQLFrom() As String

        Get
            Return _SQLFrom
        End Get
        Set(ByVal value As String)
            _SQLFrom = value
            SetSQLString()
        End Set
    End Property

    Public Property SQLWhere() As String

        Get
            Return _SQLWhere
        End Get
        Set(ByVal value As String)
            _SQLWhere = value
            SetSQLString()
        End Set
    End Property

    Public Property SQLOrderBy() As String

        Get
            Return _SQLOrderBy
        End Get
        Set(ByVal value As String)
            _SQLOrderBy = value
            SetSQLString()
        End Set
    End Property

    Private Sub SetSQLString()

        ' Example: SQLFrom "t", SQLWhere "x=1" and empty SELECT and ORDER BY give "Select * FROM t
        ' WHERE x=1".
        _SQLString = "Select " & IIf(_SQLSelect = "", "*", _SQLSelect).ToString & " FROM " & _SQLFrom _
                    & IIf(_SQLWhere <> "", " WHERE " & _SQLWhere, "").ToString() _
                    & IIf(_SQLOrderBy <> "", " ORDER BY " & _SQLOrderBy, "").ToString()
    End Sub

End Class
