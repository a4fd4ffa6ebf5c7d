''' <summary>
''' Wraps OLE DB access in a recordset-style cursor with two modes: read mode runs a forward-only
''' data reader, while read-write mode fills a DataSet through a data adapter whose update, insert
''' and delete commands come from a command builder. A pointer and WorkingRow pair tracks the
''' current row in read-write mode. Query text is held both whole and split into SELECT, FROM, WHERE
''' and ORDER BY parts, and setting either form updates the other. Callers set the query, call Open,
''' navigate and read or write fields, call Update to save, then Close. DoCmd runs single
''' statements, and veltenorUtil builds aggregate lookups on KARecordset and adds parsing, text-file
''' and log helpers, with errors passed to sfp_msgbox instead of being raised.
''' </summary>
Public Class KARecordset
    Private cnn As New OleDb.OleDbConnection
    Private cmd As New OleDb.OleDbCommand
    ''' <summary>
    ''' Used only in read mode; Open advances it to the first row, so it always holds the current
    ''' row.
    ''' </summary>
    Private rdr As OleDb.OleDbDataReader
    Private dataadapter As OleDb.OleDbDataAdapter
    Private dataset As New DataSet
    Private cmdbuilder As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Target of SetField and SetFieldNum. In read-write mode it follows pointer, except after
    ''' AddNew, when it is a detached new row until Update appends it.
    ''' </summary>
    Private WorkingRow As DataRow
    ''' <summary>
    ''' pointer is a zero-based index into Tables(0), and pointer equal to recordcount means past
    ''' the last row. In read mode recordcount is 1 while the reader has a row and 0 once it runs
    ''' out.
    ''' </summary>
    Private pointer, recordcount As Integer
    Private _strCNN As String
    Private _SQLString As String
    Private _SQLSelect As String
    Private _SQLFrom As String
    Private _SQLWhere As String
    Private _SQLOrderBy As String
    ''' <summary>
    ''' Chooses the branch every method takes: True for read mode, False for read-write.
    ''' </summary>
    Private _ReadOnly As Boolean
    Private _MDB As String

    ''' <summary>
    ''' Open converts the mode with CBool, so Read (1) gives True and ReadWrite (0) gives False for
    ''' _ReadOnly.
    ''' </summary>
    Public Enum DataMode
        Read = 1
        ReadWrite = 0
    End Enum
    ''' <summary>
    ''' Set by AddNew and cleared by Update, telling Update to append WorkingRow before saving.
    ''' </summary>
    Private Add As Boolean

    Public Sub Open(Optional ByVal ForReadOnly As DataMode = DataMode.Read)
        On Error GoTo ERR_LABEL
        'Open the db, set _ReadOnly varibles 
        If cnn.State <> ConnectionState.Open Then
            ' With no connection string set through ConnectionString or MDB, the application
            ' setting is used.
            If _strCNN = "" Then _strCNN = My.Settings.ConnectionString
            cnn.ConnectionString = _strCNN
        Else
            sfp_msgbox("Connection already opened", MsgBoxStyle.Critical, "ERROR-OPen")
        End If
        _ReadOnly = CBool(ForReadOnly)
        If _ReadOnly Then
            cnn.Open()
            cmd.CommandText = _SQLString
            cmd.Connection = cnn
            rdr = cmd.ExecuteReader
            ' Reading the first row here lets GetField work straight after Open without a separate
            ' Read call.
            rdr.Read()
            If rdr.HasRows Then
                recordcount = 1
            Else
                recordcount = 0
            End If
        Else
            cnn.Open()
            ' The generated statements wrap table and column names in square brackets, so names
            ' with spaces or reserved words still work.
            dataadapter = New OleDb.OleDbDataAdapter(_SQLString, cnn)
            cmdbuilder = New OleDb.OleDbCommandBuilder(dataadapter)
            cmdbuilder.QuotePrefix = "["
            cmdbuilder.QuoteSuffix = "]"
            ' The commands are built eagerly, so a query the builder cannot handle fails here,
            ' before any rows are filled.
            dataadapter.UpdateCommand = cmdbuilder.GetUpdateCommand()
            dataadapter.InsertCommand = cmdbuilder.GetInsertCommand()
            dataadapter.DeleteCommand = cmdbuilder.GetDeleteCommand()
            ' The table is named after _SQLFrom, the same name Update and Delete pass back to the
            ' adapter; all other access goes through Tables(0).
            dataadapter.Fill(dataset, _SQLFrom)
            recordcount = dataset.Tables(0).Rows.Count
            ' With no rows WorkingRow stays unset and pointer 0 equals recordcount 0, so EOF is
            ' True at once and writing needs AddNew first.
            If recordcount = 0 Then
                pointer = 0
            Else
                pointer = 0
                WorkingRow = dataset.Tables(0).Rows.Item(pointer)
            End If
        End If
        Exit Sub
ERR_LABEL:
        ' Errors close the connection and log the message with the query text; Open still returns
        ' normally, so callers learn of failure only through later calls.
        If cnn.State = ConnectionState.Open Then cnn.Close()
        sfp_msgbox(Err.Description & vbNewLine & _SQLString, MsgBoxStyle.Exclamation, "ERROR-OPEN")
    End Sub

    ''' <summary>
    ''' Releases the reader or the adapter and builder according to the mode, then closes and
    ''' disposes the connection and clears every query part, so any later Open needs the SQL set
    ''' again.
    ''' </summary>
    Public Sub Close()
        On Error GoTo ERR_LABEL
        If _ReadOnly Then
            If rdr IsNot Nothing Then rdr.Close()
        Else
            dataadapter.Dispose()
            cmdbuilder.Dispose()
        End If
        cnn.Close()
        cnn.Dispose()
        _SQLString = ""
        _SQLSelect = ""
        _SQLFrom = ""
        _SQLWhere = ""
        _SQLOrderBy = ""
        ' Skips the error report on success; both paths meet at ERR_EXIT.
        GoTo ERR_EXIT
ERR_LABEL:
        sfp_msgbox(Err.Description & vbNewLine & _ReadOnly & _SQLString, MsgBoxStyle.OkOnly, "")
ERR_EXIT:
        MyBase.Finalize()
    End Sub

    ''' <summary>
    ''' In read-write mode with 3 rows, MoveNext takes pointer 0 to 1 to 2 to 3; 3 equals
    ''' recordcount, so EOF turns True. In read mode it relies on MoveNext setting recordcount to 0.
    ''' </summary>
    Public Function EOF() As Boolean
        'Return true if no more records in recordset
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
    ''' True while on the first row in read-write mode, not only before it; always False in read
    ''' mode.
    ''' </summary>
    Public Function BOF() As Boolean
        If Not _ReadOnly AndAlso pointer = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' In read-write mode this is the filled row count, refreshed by Update after AddNew and by
    ''' Delete.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
        Get
            Count = recordcount
        End Get
    End Property

    ''' <summary>
    ''' Read mode asks the reader, which keeps reporting rows after MoveNext has exhausted it;
    ''' unlike EOF, this stays True at the end.
    ''' </summary>
    Public Function HasRecords() As Boolean
        'Return true if there are records in the recordset
        If _ReadOnly Then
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

    ''' <summary>
    ''' NewRow gives a row with the table's columns that is not yet in the table. Update must follow
    ''' before any Move call, since moves reassign WorkingRow.
    ''' </summary>
    Public Sub AddNew()
        On Error GoTo ERR_LABEL
        ' Set flag for a new working row
        If Not _ReadOnly Then
            WorkingRow = dataset.Tables(0).NewRow
            Add = True
        Else
            sfp_msgbox("Cannot add a new record to a read only recordset", MsgBoxStyle.Critical, "ERROR")
        End If
        Exit Sub
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-AddNew")
    End Sub

    ''' <summary>
    ''' The adapter saves every pending change in the DataSet, not only the current row. After an
    ''' add, pointer stays where it was and does not move to the new row.
    ''' </summary>
    Public Sub Update()
        On Error GoTo ERR_LABEL
        ' Add a new row is necessary & update dataadapter
        If Add Then
            dataset.Tables(0).Rows.Add(WorkingRow)
            dataadapter.Update(dataset, _SQLFrom)
            recordcount = dataset.Tables(0).Rows.Count
            Add = False
        Else
            dataadapter.Update(dataset, _SQLFrom)
        End If
        Exit Sub
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-Update")
    End Sub

    ''' <summary>
    ''' As the default property it allows rs("X") = v. It writes only to WorkingRow, which read mode
    ''' never sets, and the change reaches the database only through Update.
    ''' </summary>
    Default Public WriteOnly Property SetField(ByVal FieldName As String) As Object
        Set(ByVal value As Object)
            ' Set a field in current record by name
            WorkingRow.Item(FieldName) = value
        End Set
    End Property

    ' rs.Field("X") = v writes through SetField too.
    Public WriteOnly Property Field(ByVal FieldName As String) As Object
        Set(ByVal value As Object)
            SetField(FieldName) = value
        End Set
    End Property

    ''' <summary>
    ''' Read-write mode reads Rows(pointer), not WorkingRow, so after AddNew it still returns the
    ''' stored current row. A bad name or a read past the end is logged, and Nothing is returned.
    ''' </summary>
    Public Function GetField(ByVal FieldName As String) As Object
        ' Get a field from the current record by name
        On Error GoTo ERR_LABEL
        If _ReadOnly Then
            Return rdr.Item(FieldName)
        Else
            Return dataset.Tables(0).Rows(pointer).Item(FieldName)
        End If
        Exit Function
ERR_LABEL:
        sfp_msgbox(Err.Description & ":" & FieldName, MsgBoxStyle.Exclamation, "ERROR-GetField")
    End Function

    Public ReadOnly Property FieldCount() As Integer
        Get
            If _ReadOnly Then
                ' Read mode gives the reader's column count; read-write mode gives the filled
                ' table's.
                Return rdr.FieldCount
            Else
                Return dataset.Tables(0).Columns.Count
            End If
        End Get
    End Property

    ''' <summary>
    ''' FieldNum is the zero-based column ordinal, with the same WorkingRow rules as SetField.
    ''' </summary>
    Public WriteOnly Property SetFieldNum(ByVal FieldNum As Integer) As Object
        Set(ByVal value As Object)
            ' Set a field in current record by field number
            WorkingRow.Item(FieldNum) = value
        End Set
    End Property

    ''' <summary>
    ''' Zero-based ordinal, read from the same source as GetField.
    ''' </summary>
    Public Function GetFieldNum(ByVal FieldNum As Integer) As Object
        On Error GoTo ERR_LABEL
        ' Get a field from the current record by field number
        If _ReadOnly Then
            Return rdr.Item(FieldNum)
        Else
            Return dataset.Tables(0).Rows(pointer).Item(FieldNum)
        End If
        Exit Function
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-GetFieldNum")
    End Function

    Public Sub Read()
        'Should be used if Open with DataMode.Read
        rdr.Read()
    End Sub

    ''' <summary>
    ''' In read-write mode pointer may reach recordcount while WorkingRow stays on the last row. In
    ''' read mode a failed Read sets recordcount to 0, which is what ends EOF loops.
    ''' </summary>
    Public Sub MoveNext()
        On Error GoTo ERR_LABEL
        If _ReadOnly Then
            If Not rdr.Read Then recordcount = 0
        Else
            pointer = pointer + 1
            If pointer < recordcount Then
                WorkingRow = dataset.Tables(0).Rows(pointer)
            End If
        End If
        Exit Sub
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-MoveNext")
    End Sub

    Public Sub MovePrevious()
        On Error GoTo ERR_LABEL
        If Not _ReadOnly Then
            ' At the first row this does nothing and reports nothing.
            If pointer > 0 Then
                pointer = pointer - 1
                WorkingRow = dataset.Tables(0).Rows(pointer)
            End If
        Else
            sfp_msgbox("Cannot move previous with a read only recordset", MsgBoxStyle.Critical, "ERROR")
        End If
        Exit Sub
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-MovePrevious")
    End Sub

    Public Sub MoveLast()
        On Error GoTo ERR_LABEL
        If Not _ReadOnly Then
            ' On an empty recordset pointer becomes -1 and the row lookup raises, which is logged.
            pointer = recordcount - 1
            WorkingRow = dataset.Tables(0).Rows(pointer)
        Else
            sfp_msgbox("Cannot move last with a read only recordset", MsgBoxStyle.Critical, "ERROR")
        End If
        Exit Sub
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-MoveLast")
    End Sub

    Public Sub MoveFirst()
        On Error GoTo ERR_LABEL
        If Not _ReadOnly Then
            pointer = 0
            WorkingRow = dataset.Tables(0).Rows(pointer)
        Else
            sfp_msgbox("Cannot move first with a read only recordset", MsgBoxStyle.Critical, "ERROR")
        End If
        Exit Sub
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-MoveFirst")
    End Sub

    ''' <summary>
    ''' Read-write mode only; in read mode the DataSet has no table, so Tables(0) raises and is
    ''' logged.
    ''' </summary>
    Public Sub Delete()
        On Error GoTo ERR_LABEL
        dataset.Tables(0).Rows(pointer).Delete()
        dataadapter.Update(dataset, _SQLFrom)
        ' The adapter accepts the deletion, so the row leaves Rows and the count drops.
        recordcount = dataset.Tables(0).Rows.Count
        ' Deleting pointer 2 of 3 rows leaves a count of 2; 2 > 1, so the cursor moves back to row
        ' 1. Deleting row 0 leaves the old second row at index 0 as current.
        If pointer > recordcount - 1 Then
            MovePrevious()
        Else
            WorkingRow = dataset.Tables(0).Rows(pointer)
        End If
        Exit Sub
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-Delete")
    End Sub

    Public Property SQLString() As String
        Get
            'Get the SQL SELECT 
            Return _SQLString
        End Get
        Set(ByVal value As String)
            'Break up the SQL string into parts and save each part
            _SQLString = value
            ' Keywords are searched from the end backwards, and each part is cut off before its
            ' keyword. Positions found in the full string still fit strPart because strPart is
            ' always a prefix of it.
            Dim strPart As String = _SQLString
            ' The match is case-insensitive and takes the first occurrence. A part whose keyword
            ' is absent keeps its earlier value.
            Dim iLoc As Integer = InStr(1, SQLString, "ORDER BY ", CompareMethod.Text)
            If iLoc > 0 Then
                ' For "SELECT a FROM t WHERE x=1 ORDER BY a", ORDER BY is at 27, giving "a". WHERE
                ' at 17 gives "x=1", FROM at 10 gives "t" and SELECT at 1 gives "a".
                _SQLOrderBy = Trim(Mid(strPart, iLoc + 9))
                strPart = Left(strPart, iLoc - 1)
            End If
            iLoc = InStr(1, SQLString, "WHERE ", CompareMethod.Text)
            If iLoc > 0 Then
                _SQLWhere = Trim(Mid(strPart, iLoc + 6))
                strPart = Left(strPart, iLoc - 1)
            End If
            iLoc = InStr(1, SQLString, "FROM ", CompareMethod.Text)
            If iLoc > 0 Then
                _SQLFrom = Trim(Mid(strPart, iLoc + 5))
                strPart = Left(strPart, iLoc - 1)
            End If
            iLoc = InStr(1, SQLString, "SELECT ", CompareMethod.Text)
            If iLoc > 0 Then
                _SQLSelect = Trim(Mid(strPart, iLoc + 7))
            End If
        End Set
    End Property

    Public Property ConnectionString() As String
        Get
            ConnectionString = _strCNN
        End Get
        Set(ByVal value As String)
            _strCNN = value
        End Set
    End Property

    ''' <summary>
    ''' Setting the file path rebuilds the connection string and overwrites any ConnectionString set
    ''' earlier; whichever is set last wins.
    ''' </summary>
    Public Property MDB() As String
        Get
            Return _MDB
        End Get
        Set(ByVal value As String)
            _MDB = value
            _strCNN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MDB & ";Persist Security Info=True"
        End Set
    End Property

    Public Property SQLSelect() As String
        Get
            Return _SQLSelect
        End Get
        Set(ByVal value As String)
            'The select part of the SQLstring
            _SQLSelect = value
            ' Each part setter rebuilds _SQLString at once, so parts can be set in any order.
            SetSQLString()
        End Set
    End Property

    Public Property SQLFrom() As String
        Get
            Return _SQLFrom
        End Get
        Set(ByVal value As String)
            'The from part of the SQLstring
            _SQLFrom = value
            SetSQLString()
        End Set
    End Property

    Public Property SQLWhere() As String
        Get
            Return _SQLWhere
        End Get
        Set(ByVal value As String)
            'The where part of the SQLstring
            _SQLWhere = value
            SetSQLString()
        End Set
    End Property

    Public Property SQLOrderBy() As String
        Get
            Return _SQLOrderBy
        End Get
        Set(ByVal value As String)
            'The orderby part of the SQLstring
            _SQLOrderBy = value
            SetSQLString()
        End Set
    End Property

    ''' <summary>
    ''' An empty select becomes *, and WHERE and ORDER BY appear only when non-empty. Select "",
    ''' From "t", Where "x=1" gives "Select * FROM t WHERE x=1".
    ''' </summary>
    Private Sub SetSQLString()
        'Combine the parts of the SQLstring and save
        _SQLString = "Select " & IIf(_SQLSelect = "", "*", _SQLSelect).ToString & " FROM " & _SQLFrom & IIf(_SQLWhere <> "", " WHERE " & _SQLWhere, "").ToString & IIf(_SQLOrderBy <> "", " ORDER BY " & _SQLOrderBy, "").ToString
    End Sub
End Class

Public Class DoCmd

    ''' <summary>
    ''' Opens its own connection from the application setting and returns the affected row count. On
    ''' error it logs and returns 0, the same as a statement that touched no rows.
    ''' </summary>
    Public Shared Function RunSQL(ByVal strSQL As String) As Integer
        Dim cnn As New System.Data.OleDb.OleDbConnection
        On Error GoTo ERR_LABEL
        cnn.ConnectionString = My.Settings.ConnectionString
        cnn.Open()
        Dim cmd As New System.Data.OleDb.OleDbCommand(strSQL, cnn)
        Dim rows As Integer = cmd.ExecuteNonQuery()
        cnn.Close()
        Return rows
ERR_LABEL:
        cnn.Close()
        sfp_msgbox(Err.Description & ":" & strSQL, MsgBoxStyle.Critical, "ERROR")
        Return 0
    End Function
End Class

Public Class veltenorUtil


    ''' <summary>
    ''' Only DBNull is replaced; Nothing passes through unchanged. The default substitute is 0.
    ''' </summary>
    Public Shared Function nz(ByVal Value As Object, Optional ByVal ValueIfNull As Object = 0) As Object
        'return ValueIfNull if Value is Null
        If IsDBNull(Value) Then
            Return ValueIfNull
        Else
            Return Value
        End If
    End Function

    ''' <summary>
    ''' i counts from 1: getarg("a,b,c", 2) gives "b" and i = 4 gives "". An i of 0 or less indexes
    ''' below the array and raises.
    ''' </summary>
    Public Shared Function getarg(ByVal str As String, ByVal i As Integer, Optional ByVal d As String = ",") As String
        'Parse a string and return the ith element
        Dim strTemp As String = str
        Dim foo() As String = strTemp.Split(d)
        If i > foo.GetUpperBound(0) + 1 Then Return "" 'unparsed err
        Return foo(i - 1)
    End Function

    ''' <summary>
    ''' Counts delimiter occurrences plus one: "a,b,c" has 2, so 3, and "a," gives 2. An empty
    ''' string gives 0.
    ''' </summary>
    Public Shared Function countargs(ByVal str As String, Optional ByVal d As String = ",") As Integer
        'return the number of elements in a string
        If str = "" Then Return 0
        Dim i As Integer = 1
        Dim intLoc As Integer = InStr(str, d)
        Do While intLoc > 0
            i = i + 1
            intLoc = InStr(intLoc + 1, str, d)
        Loop
        Return i
    End Function

    ''' <summary>
    ''' An empty Filter leaves out the WHERE clause, so any row in DataSource makes the result True.
    ''' </summary>
    Public Shared Function dHasRecords(ByVal FieldNames As String, ByVal DataSource As String, Optional ByVal Filter As String = "") As Boolean
        Dim Flag As Boolean
        Dim fsql As New KARecordset
        On Error GoTo ERR_LABEL
        With fsql
            .SQLSelect = FieldNames
            .SQLFrom = DataSource
            .SQLWhere = Filter

            .Open(KARecordset.DataMode.Read)

            If .HasRecords Then
                Flag = True
            Else
                Flag = False
            End If
        End With
        fsql.Close()
        fsql = Nothing
        Return Flag
ERR_LABEL:
        fsql.Close()
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Return Flag
    End Function

    Public Shared Function dcount(ByVal FieldNames As String, ByVal DataSource As String, Optional ByVal Filter As String = "") As Integer
        Dim cnt As Integer
        Dim fsql As New KARecordset
        On Error GoTo ERR_LABEL
        With fsql
            .SQLSelect = FieldNames
            .SQLFrom = DataSource
            .SQLWhere = Filter
            ' Read mode is used, since the DataSet path needs key information to build its
            ' commands. Count would give only 0 or 1 here, so the rows are counted one by one.
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                ' For 3 matching rows, Open reads row 1, each pass counts and moves, and the third
                ' MoveNext fails its Read, setting recordcount to 0 so EOF ends the loop at 3.
                Do While Not .EOF
                    cnt = cnt + 1
                    .MoveNext()
                Loop
            Else
                cnt = 0
            End If
        End With
        fsql.Close()
        fsql = Nothing
        Return cnt
ERR_LABEL:
        fsql.Close()
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Return cnt
    End Function

    Public Shared Function dlookup(ByVal FieldNames As String, ByVal DataSource As String, Optional ByVal Filter As String = "") As Object
        Dim FieldValue As Object
        Dim fsql As New KARecordset
        On Error GoTo ERR_LABEL
        With fsql
            ' The alias lets GetField find the value whatever expression FieldNames holds, such as
            ' "a+b". Only the first row is read, and it may yield DBNull; no rows gives Nothing.
            .SQLSelect = FieldNames & " as FieldNames"
            .SQLFrom = DataSource
            .SQLWhere = Filter
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                FieldValue = .GetField("FieldNames")
            Else
                FieldValue = Nothing
            End If
        End With
        fsql.Close()
        fsql = Nothing
        Return FieldValue
ERR_LABEL:
        fsql.Close()
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Return FieldValue
    End Function

    Public Shared Function dmin(ByVal FieldName As String, ByVal DataSource As String, Optional ByVal Filter As String = "") As Object
        Dim FieldValue As Object
        Dim fsql As New KARecordset
        On Error GoTo ERR_LABEL
        With fsql
            .SQLSelect = FieldName
            .SQLFrom = DataSource
            If Filter <> "" Then
                ' Nulls are excluded and the sort is ascending, so the first row, read by Open,
                ' holds the minimum. GetField looks it up by FieldName, so FieldName must be a
                ' plain column name.
                .SQLWhere = Filter & " AND " & FieldName & " is Not Null"
            Else
                .SQLWhere = FieldName & " is Not Null"
            End If
            .SQLOrderBy = FieldName & " ASC"
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                FieldValue = .GetField(FieldName)
            Else
                FieldValue = Nothing
            End If
        End With
        fsql.Close()
        fsql = Nothing
        Return FieldValue
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Return FieldValue
    End Function

    Public Shared Function dmax(ByVal FieldName As String, ByVal DataSource As String, Optional ByVal Filter As String = "") As Object
        Dim FieldValue As Object
        Dim fsql As New KARecordset
        On Error GoTo ERR_LABEL
        With fsql
            .SQLSelect = FieldName
            .SQLFrom = DataSource
            If Filter <> "" Then
                .SQLWhere = Filter & " AND " & FieldName & " is Not Null"
            Else
                .SQLWhere = FieldName & " is Not Null"
            End If
            ' Same as dmin, but the descending sort puts the maximum in the first row.
            .SQLOrderBy = FieldName & " DESC"
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                FieldValue = .GetField(FieldName)
            Else
                FieldValue = Nothing
            End If
        End With
        fsql.Close()
        fsql = Nothing
        Return FieldValue
ERR_LABEL:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Return FieldValue
    End Function

    Public Shared Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As Boolean
        'Save strData to FullPath
        Dim bAns As Boolean = False
        Try
            ' The writer replaces any existing file, and Using closes it even when Write throws.
            ' True is returned only when writing and closing succeed.
            Using objReader As New System.IO.StreamWriter(FullPath)
                objReader.Write(strData)
            End Using
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function

    Public Shared Function ReadTextFromFile(ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As String
        'Read strData from FullPath
        Dim strAns As String = ""
        Try
            Dim objReader As System.IO.StreamReader
            ' The whole file is read into one string.
            objReader = New System.IO.StreamReader(FullPath)
            ' On failure an empty string is returned, and ErrInfo holds the exception message.
            strAns = objReader.ReadToEnd()
            objReader.Close()
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return strAns
    End Function

    Public Shared Function WriteLog(ByVal strText As String)
        ' The service's log, the file the Reporter's Logs > Report Processor menu opens.
        Dim filename As String
        ' The log sits in a folder named after the application setting under the common
        ' application data folder; FileStream does not create that folder.
        filename = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & My.Settings.ApplicationName & "\ReportProcessor.log"

        Dim fs As New System.IO.FileStream(filename, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
        Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(fs)
        ' Seeking to the end makes each call append a line stamped with the current local time.
        sw.BaseStream.Seek(0, System.IO.SeekOrigin.End)
        sw.WriteLine(Now.ToString & " " & strText)
        sw.Flush()
        sw.Close()

    End Function

    ''' <summary>
    ''' Buttons is ignored and nothing is returned, so callers get MsgBoxResult's default of 0,
    ''' which matches no button.
    ''' </summary>
    Public Shared Function sfp_msgbox(ByVal prompt As Object, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = "") As MsgBoxResult
        ' A service shows no message box: the message goes to the log.
        WriteLog(Title.ToString & " - " & prompt.ToString)
    End Function

End Class
