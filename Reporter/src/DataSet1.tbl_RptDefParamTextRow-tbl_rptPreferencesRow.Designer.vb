Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RptDefParamTextRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamIDNull()
            Me(Me.tabletbl_RptDefParamText.ParamIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamText.ParamNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamNameNull()
            Me(Me.tabletbl_RptDefParamText.ParamNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldTypeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamText.FieldTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldTypeNull()
            Me(Me.tabletbl_RptDefParamText.FieldTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultValueNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamText.DefaultValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultValueNull()
            Me(Me.tabletbl_RptDefParamText.DefaultValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_OperatorNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamText.OperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_OperatorNull()
            Me(Me.tabletbl_RptDefParamText.OperatorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_RptDefParamNumericRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptDefParamNumeric As tbl_RptDefParamNumericDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptDefParamNumeric = CType(Me.Table,tbl_RptDefParamNumericDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefParamID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptDefParamNumeric.RptDefParamIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptDefParamNumeric.RptDefParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamNumeric.RptDefIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefID' in table 'tbl_RptDefParamNumeric' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamNumeric.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamNumeric.ParamIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamID' in table 'tbl_RptDefParamNumeric' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamNumeric.ParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamNumeric.ParamNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamName' in table 'tbl_RptDefParamNumeric' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamNumeric.ParamNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamNumeric.FieldTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldType' in table 'tbl_RptDefParamNumeric' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamNumeric.FieldTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Operator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamNumeric.OperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Operator' in table 'tbl_RptDefParamNumeric' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamNumeric.OperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultValue() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamNumeric.DefaultValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultValue' in table 'tbl_RptDefParamNumeric' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamNumeric.DefaultValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamNumeric.RptDefIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefIDNull()
            Me(Me.tabletbl_RptDefParamNumeric.RptDefIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamNumeric.ParamIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamIDNull()
            Me(Me.tabletbl_RptDefParamNumeric.ParamIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamNumeric.ParamNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamNameNull()
            Me(Me.tabletbl_RptDefParamNumeric.ParamNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldTypeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamNumeric.FieldTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldTypeNull()
            Me(Me.tabletbl_RptDefParamNumeric.FieldTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_OperatorNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamNumeric.OperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_OperatorNull()
            Me(Me.tabletbl_RptDefParamNumeric.OperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultValueNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamNumeric.DefaultValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultValueNull()
            Me(Me.tabletbl_RptDefParamNumeric.DefaultValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_RptDefParamDateRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptDefParamDate As tbl_RptDefParamDateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptDefParamDate = CType(Me.Table,tbl_RptDefParamDateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefParamID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptDefParamDate.RptDefParamIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptDefParamDate.RptDefParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamDate.RptDefIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefID' in table 'tbl_RptDefParamDate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamDate.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamDate.ParamIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamID' in table 'tbl_RptDefParamDate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamDate.ParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamDate.ParamNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamName' in table 'tbl_RptDefParamDate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamDate.ParamNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamDate.FieldTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldType' in table 'tbl_RptDefParamDate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamDate.FieldTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Operator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamDate.OperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Operator' in table 'tbl_RptDefParamDate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamDate.OperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultValue() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamDate.DefaultValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultValue' in table 'tbl_RptDefParamDate' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamDate.DefaultValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamDate.RptDefIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefIDNull()
            Me(Me.tabletbl_RptDefParamDate.RptDefIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamDate.ParamIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamIDNull()
            Me(Me.tabletbl_RptDefParamDate.ParamIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamDate.ParamNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamNameNull()
            Me(Me.tabletbl_RptDefParamDate.ParamNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldTypeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamDate.FieldTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldTypeNull()
            Me(Me.tabletbl_RptDefParamDate.FieldTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_OperatorNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamDate.OperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_OperatorNull()
            Me(Me.tabletbl_RptDefParamDate.OperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultValueNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamDate.DefaultValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultValueNull()
            Me(Me.tabletbl_RptDefParamDate.DefaultValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_DateLookupRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_DateLookup As tbl_DateLookupDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_DateLookup = CType(Me.Table,tbl_DateLookupDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateRange() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DateLookup.DateRangeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateRange' in table 'tbl_DateLookup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DateLookup.DateRangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateRangeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DateLookup.DateRangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateRangeNull()
            Me(Me.tabletbl_DateLookup.DateRangeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_RptDefParamDataRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptDefParamData As tbl_RptDefParamDataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptDefParamData = CType(Me.Table,tbl_RptDefParamDataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefParamID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptDefParamData.RptDefParamIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptDefParamData.RptDefParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamData.RptDefIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefID' in table 'tbl_RptDefParamData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamData.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamData.ParamIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamID' in table 'tbl_RptDefParamData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamData.ParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamData.ParamNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamName' in table 'tbl_RptDefParamData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamData.ParamNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamData.FieldTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldType' in table 'tbl_RptDefParamData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamData.FieldTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Operator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamData.OperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Operator' in table 'tbl_RptDefParamData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamData.OperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultValue() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamData.DefaultValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultValue' in table 'tbl_RptDefParamData' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamData.DefaultValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamData.RptDefIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefIDNull()
            Me(Me.tabletbl_RptDefParamData.RptDefIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamData.ParamIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamIDNull()
            Me(Me.tabletbl_RptDefParamData.ParamIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamData.ParamNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamNameNull()
            Me(Me.tabletbl_RptDefParamData.ParamNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldTypeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamData.FieldTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldTypeNull()
            Me(Me.tabletbl_RptDefParamData.FieldTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_OperatorNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamData.OperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_OperatorNull()
            Me(Me.tabletbl_RptDefParamData.OperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultValueNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamData.DefaultValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultValueNull()
            Me(Me.tabletbl_RptDefParamData.DefaultValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbl_rptPreferencesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_rptPreferences As tbl_rptPreferencesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_rptPreferences = CType(Me.Table,tbl_rptPreferencesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrefID() As Integer
            Get
                Return CType(Me(Me.tabletbl_rptPreferences.PrefIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_rptPreferences.PrefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrefCategory() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptPreferences.PrefCategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrefCategory' in table 'tbl_rptPreferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptPreferences.PrefCategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrefName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptPreferences.PrefNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrefName' in table 'tbl_rptPreferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptPreferences.PrefNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrefUser() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptPreferences.PrefUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrefUser' in table 'tbl_rptPreferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptPreferences.PrefUserColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
