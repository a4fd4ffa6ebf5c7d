' The TableAdapters of DataSet1, as the typed-DataSet generator makes them for an OleDb (Jet)
' connection, with the members the forms use. Each adapter reads the columns of its DataTable from
' the table or view of the same name (the four tbl_RptDefParam* ones from tbl_RptDefParam, by
' FieldType) and writes them back by the DataTable's key with positional ? parameters. An inserted
' row reads its new key back (SELECT @@IDENTITY in RowUpdated), so saving it again updates it.
Imports System.Data.OleDb

Namespace DataSet1TableAdapters

    ''' <summary>
    ''' What every adapter has: ClearBeforeFill, Connection, Adapter and the query runner.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public MustInherit Class DataSet1TableAdapter(Of T As {DataTable, New})
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Built on the first read of Adapter and then kept; FillWhere replaces only its
        ''' SelectCommand on each call, so the insert, update and delete commands and the RowUpdated
        ''' handler are set up once per adapter instance.
        ''' </summary>
        Private _adapter As OleDbDataAdapter
        Private _connection As OleDbConnection

        ''' <summary>
        ''' When True, FillWhere empties the DataTable before filling it; set it to False to keep
        ''' the rows already there, where Fill merges rows that have a matching key.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' The table or view the adapter reads and writes.
        ''' </summary>
        Protected Overridable ReadOnly Property Source As String
            Get
                ' A new T is made only to read its TableName, so each adapter reads and writes the
                ' table or view named like its DataTable unless a subclass overrides Source.
                Return New T().TableName
            End Get
        End Property

        Friend ReadOnly Property Connection As OleDbConnection
            Get
                ' The setting is read only when the connection is first made; a later change to it
                ' does not reach an adapter whose connection already exists.
                If _connection Is Nothing Then _connection = New OleDbConnection(My.Settings.db_reporterConnectionString)
                Return _connection
            End Get
        End Property

        ''' <summary>
        ''' Insert, update and delete commands by the DataTable's key; a view without a key gets none.
        ''' </summary>
        Protected Friend ReadOnly Property Adapter As OleDbDataAdapter
            Get
                If _adapter Is Nothing Then
                    _adapter = New OleDbDataAdapter
                    Dim t As New T
                    ' Only a single-column primary key gets these commands; a DataTable with no
                    ' key or a composite key keeps an adapter with nothing but the select command.
                    If t.PrimaryKey.Length = 1 Then
                        Dim key As String = t.PrimaryKey(0).ColumnName
                        ' All columns but the key, in DataTable order; this one array lists the
                        ' columns in the SQL and adds the parameters, and OleDb binds ? parameters
                        ' by position, so the two orders must stay the same.
                        Dim cols = (From c As DataColumn In t.Columns Where c.ColumnName <> key Select c.ColumnName).ToArray
                        _adapter.InsertCommand = Command("INSERT INTO [" & Source & "] ([" & String.Join("], [", cols) & "]) VALUES (" & String.Join(", ", cols.Select(Function(c) "?")) & ")", cols)
                        ' For columns ID (the key), Name and Sort, this gives UPDATE [src] SET
                        ' [Name] = ?, [Sort] = ? WHERE ([ID] = ?), and the insert above gives
                        ' INSERT INTO [src] ([Name], [Sort]) VALUES (?, ?), leaving the key for
                        ' the database to assign.
                        _adapter.UpdateCommand = Command("UPDATE [" & Source & "] SET [" & String.Join("] = ?, [", cols) & "] = ? WHERE ([" & key & "] = ?)", cols, key)
                        ' The empty column list makes the key's original value the single
                        ' parameter.
                        _adapter.DeleteCommand = Command("DELETE FROM [" & Source & "] WHERE ([" & key & "] = ?)", {}, key)
                        ' After each successful insert, SELECT @@IDENTITY on the same connection
                        ' returns the key the database just assigned; writing it into the row lets
                        ' later updates and deletes of that row find it by key.
                        AddHandler _adapter.RowUpdated, Sub(s, e) If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then e.Row(key) = New OleDbCommand("SELECT @@IDENTITY", Connection).ExecuteScalar()
                    End If
                End If
                Return _adapter
            End Get
        End Property

        ''' <summary>
        ''' A command whose parameters take the current values of cols and the original value of key.
        ''' </summary>
        Private Function Command(ByVal sql As String, ByVal cols As String(), Optional ByVal key As String = Nothing) As OleDbCommand
            ' Parameters are added in the order of the ? marks: the cols first, in their order,
            ' then the key.
            Command = New OleDbCommand(sql, Connection)
            For Each c As String In cols
                Command.Parameters.Add(New OleDbParameter With {.SourceColumn = c})
            Next
            ' The key takes its Original version, which is the only version a deleted row still
            ' has and the value stored in the database for an edited one.
            If key IsNot Nothing Then Command.Parameters.Add(New OleDbParameter With {.SourceColumn = key, .SourceVersion = DataRowVersion.Original})
        End Function

        ''' <summary>
        ''' Fills dataTable with the rows of Source that fit where (Nothing: all), its ? taking values.
        ''' </summary>
        Protected Function FillWhere(ByVal dataTable As T, ByVal where As String, ByVal ParamArray values As Object()) As Integer
            ' The select lists the DataTable's own columns by name, so Fill maps them one to one
            ' whatever other columns Source has.
            Dim cols = From c As DataColumn In dataTable.Columns Select "[" & c.ColumnName & "]"
            ' The where text goes into the SQL as given, and its ? marks take values in order;
            ' e.g. RptDefParamTableAdapter passes (RptDefID = ?) AND (FieldType = ?) with 12 and
            ' text, binding 12 to the first mark and text to the second.
            Adapter.SelectCommand = New OleDbCommand("SELECT " & String.Join(", ", cols) & " FROM [" & Source & "]" & If(where Is Nothing, "", " WHERE " & where), Connection)
            For Each v As Object In values
                ' Nothing is passed as DBNull.Value so that every parameter carries a value.
                Adapter.SelectCommand.Parameters.Add(New OleDbParameter With {.Value = If(v, DBNull.Value)})
            Next
            If ClearBeforeFill Then dataTable.Clear()
            ' Returns the number of rows Fill added or refreshed in dataTable.
            Return Adapter.Fill(dataTable)
        End Function

    End Class

    ''' <summary>
    ''' Adds Update for the table adapters; vw_Param, vw_RptDef and tbl_DateLookup derive from the
    ''' base class directly and have none.
    ''' </summary>
    Public MustInherit Class DataSet1UpdatableTableAdapter(Of T As {DataTable, New})
        Inherits DataSet1TableAdapter(Of T)

        ''' <summary>
        ''' Writes each added, changed and deleted row through the commands built in Adapter and
        ''' returns the number of rows the database reports as affected.
        ''' </summary>
        Public Overridable Function Update(ByVal dataTable As T) As Integer
            Return Adapter.Update(dataTable)
        End Function

    End Class

    ''' <summary>
    ''' The rows of tbl_RptDefParam of one FieldType.
    ''' </summary>
    Public MustInherit Class RptDefParamTableAdapter(Of T As {DataTable, New})
        Inherits DataSet1UpdatableTableAdapter(Of T)

        ''' <summary>
        ''' The FieldType value shared by this adapter's rows, given by each subclass constructor.
        ''' </summary>
        Private ReadOnly FieldType As String

        Protected Sub New(ByVal fieldType As String)
            Me.FieldType = fieldType
        End Sub

        ''' <summary>
        ''' All four FieldType adapters share this one table, so their inserts, updates and deletes
        ''' also go to tbl_RptDefParam.
        ''' </summary>
        Protected Overrides ReadOnly Property Source As String
            Get
                Return "tbl_RptDefParam"
            End Get
        End Property

        Public Overridable Function Fill(ByVal dataTable As T, ByVal RptDefID As Integer) As Integer
            ' Both RptDefID and FieldType must match; e.g. Fill(table, 7) on the numeric adapter
            ' reads the rows with RptDefID 7 and FieldType numeric.
            Return FillWhere(dataTable, "(RptDefID = ?) AND (FieldType = ?)", RptDefID, FieldType)
        End Function

    End Class

    Partial Public Class tbl_RptCategoryTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptCategoryDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptCategoryDataTable) As Integer
            ' Nothing as where reads every row of Source.
            Return FillWhere(dataTable, Nothing)
        End Function

    End Class

    Partial Public Class tbl_RptBatchGroupTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptBatchGroupDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptBatchGroupDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

    End Class

    Partial Public Class tbl_RptDataSourceTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptDataSourceDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptDataSourceDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

        Public Overridable Function FillBy(ByVal dataTable As DataSet1.tbl_RptDataSourceDataTable, ByVal DataSourceID As Integer) As Integer
            ' Reads the single data source with this key, or no row if none matches.
            Return FillWhere(dataTable, "(DataSourceID = ?)", DataSourceID)
        End Function

    End Class

    Partial Public Class tbl_RptDesignTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptDesignDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptDesignDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

        ''' <summary>
        ''' The user's own designs and those whose Private flag is RptDesignPrivate.
        ''' </summary>
        Public Overridable Function FillBy(ByVal dataTable As DataSet1.tbl_RptDesignDataTable, ByVal UserID As String, ByVal RptDesignPrivate As Boolean) As Integer
            ' Returns the user's own rows plus every row with the given flag, whoever owns it;
            ' UserID and the flag fill the two ? marks in that order.
            Return FillWhere(dataTable, "(UserID = ?) OR (RptDesignPrivate = ?)", UserID, RptDesignPrivate)
        End Function

    End Class

    Partial Public Class vw_ParamTableAdapter
        Inherits DataSet1TableAdapter(Of DataSet1.vw_ParamDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.vw_ParamDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

    End Class

    Partial Public Class tbl_RptParamTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptParamDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptParamDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

        Public Overridable Function FillBy(ByVal dataTable As DataSet1.tbl_RptParamDataTable, ByVal ParamID As Integer) As Integer
            ' Reads the one parameter row with this key.
            Return FillWhere(dataTable, "(ParamID = ?)", ParamID)
        End Function

    End Class

    Partial Public Class tbl_RptDefTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptDefDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptDefDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

        Public Overridable Function FillBy(ByVal dataTable As DataSet1.tbl_RptDefDataTable, ByVal RptDefID As Integer) As Integer
            Return FillWhere(dataTable, "(RptDefID = ?)", RptDefID)
        End Function

        ''' <summary>
        ''' The user's own definitions and those whose Private flag is RptDefPrivate.
        ''' </summary>
        Public Overridable Function FillBy1(ByVal dataTable As DataSet1.tbl_RptDefDataTable, ByVal UserID As String, ByVal RptDefPrivate As Boolean) As Integer
            Return FillWhere(dataTable, "(UserID = ?) OR (RptDefPrivate = ?)", UserID, RptDefPrivate)
        End Function

    End Class

    Partial Public Class vw_RptDefTableAdapter
        Inherits DataSet1TableAdapter(Of DataSet1.vw_RptDefDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.vw_RptDefDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

        Public Overridable Function FillByCategory(ByVal dataTable As DataSet1.vw_RptDefDataTable, ByVal CategoryName As String) As Integer
            ' A null CategoryName becomes DBNull, and an = comparison with Null matches no row.
            Return FillWhere(dataTable, "(CategoryName = ?)", CategoryName)
        End Function

        Public Overridable Function FillByUserID(ByVal dataTable As DataSet1.vw_RptDefDataTable, ByVal UserID As String) As Integer
            Return FillWhere(dataTable, "(UserID = ?)", UserID)
        End Function

        Public Overridable Function FillByCategoryUserID(ByVal dataTable As DataSet1.vw_RptDefDataTable, ByVal UserID As String, ByVal CategoryName As String) As Integer
            ' UserID comes first in the arguments to match the order of the ? marks, even though
            ' CategoryName is the other filter.
            Return FillWhere(dataTable, "(UserID = ?) AND (CategoryName = ?)", UserID, CategoryName)
        End Function

    End Class

    Partial Public Class tbl_rptParametersTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_rptParametersDataTable)

        Public Overridable Function FillBy(ByVal dataTable As DataSet1.tbl_rptParametersDataTable, ByVal UserID As String) As Integer
            Return FillWhere(dataTable, "(UserID = ?)", UserID)
        End Function

        Public Overridable Function FillByGlobal(ByVal dataTable As DataSet1.tbl_rptParametersDataTable) As Integer
            ' IS NULL rather than = ?, since a comparison with Null matches no row.
            Return FillWhere(dataTable, "(UserID IS NULL)")
        End Function

    End Class

    Partial Public Class tbl_RptDefCategoryTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptDefCategoryDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptDefCategoryDataTable, ByVal RptDefID As Integer) As Integer
            Return FillWhere(dataTable, "(RptDefID = ?)", RptDefID)
        End Function

    End Class

    Partial Public Class tbl_RptDefBatchGroupTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptDefBatchGroupDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptDefBatchGroupDataTable, ByVal RptDefID As Integer) As Integer
            Return FillWhere(dataTable, "(RptDefID = ?)", RptDefID)
        End Function

    End Class

    Partial Public Class tbl_RptDefParamTextTableAdapter
        Inherits RptDefParamTableAdapter(Of DataSet1.tbl_RptDefParamTextDataTable)

        Public Sub New()
            ' Sets the FieldType that Fill filters these rows by.
            MyBase.New("text")
        End Sub

    End Class

    Partial Public Class tbl_RptDefParamNumericTableAdapter
        Inherits RptDefParamTableAdapter(Of DataSet1.tbl_RptDefParamNumericDataTable)

        Public Sub New()
            MyBase.New("numeric")
        End Sub

    End Class

    Partial Public Class tbl_RptDefParamDateTableAdapter
        Inherits RptDefParamTableAdapter(Of DataSet1.tbl_RptDefParamDateDataTable)

        Public Sub New()
            MyBase.New("date")
        End Sub

    End Class

    Partial Public Class tbl_RptDefParamDataTableAdapter
        Inherits RptDefParamTableAdapter(Of DataSet1.tbl_RptDefParamDataDataTable)

        Public Sub New()
            MyBase.New("data")
        End Sub

    End Class

    Partial Public Class tbl_DateLookupTableAdapter
        Inherits DataSet1TableAdapter(Of DataSet1.tbl_DateLookupDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_DateLookupDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

    End Class

    Partial Public Class tbl_rptPreferencesTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_rptPreferencesDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_rptPreferencesDataTable, ByVal PrefUser As String) As Integer
            ' Reads only the preference rows of the given user.
            Return FillWhere(dataTable, "(PrefUser = ?)", PrefUser)
        End Function

    End Class

    Partial Public Class tbl_RptQueueTableAdapter
        Inherits DataSet1UpdatableTableAdapter(Of DataSet1.tbl_RptQueueDataTable)

        Public Overridable Function Fill(ByVal dataTable As DataSet1.tbl_RptQueueDataTable) As Integer
            Return FillWhere(dataTable, Nothing)
        End Function

        Public Overridable Function FillBy(ByVal dataTable As DataSet1.tbl_RptQueueDataTable, ByVal UniqueID As Integer) As Integer
            Return FillWhere(dataTable, "(UniqueID = ?)", UniqueID)
        End Function

        Public Overridable Overloads Function Update(ByVal dataSet As DataSet1) As Integer
            ' Writes only the tbl_RptQueue table of the DataSet, through this adapter's commands.
            Return Adapter.Update(dataSet, "tbl_RptQueue")
        End Function

    End Class

End Namespace
