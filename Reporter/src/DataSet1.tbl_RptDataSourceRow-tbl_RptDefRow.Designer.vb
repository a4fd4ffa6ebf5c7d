Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RptDataSourceRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQBConnectionNull()
            Me(Me.tabletbl_RptDataSource.QBConnectionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQBSQLNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDataSource.QBSQLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQBSQLNull()
            Me(Me.tabletbl_RptDataSource.QBSQLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQBLayoutNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDataSource.QBLayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQBLayoutNull()
            Me(Me.tabletbl_RptDataSource.QBLayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_RptDesignRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptDesign As tbl_RptDesignDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptDesign = CType(Me.Table,tbl_RptDesignDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDesignID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptDesign.RptDesignIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptDesign.RptDesignIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDesignName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDesign.RptDesignNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDesignName' in table 'tbl_RptDesign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDesign.RptDesignNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptStream() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDesign.RptStreamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptStream' in table 'tbl_RptDesign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDesign.RptStreamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDesign.UserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'tbl_RptDesign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDesign.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDesignPrivate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDesign.RptDesignPrivateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDesignPrivate' in table 'tbl_RptDesign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDesign.RptDesignPrivateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSourceType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDesign.DataSourceTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSourceType' in table 'tbl_RptDesign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDesign.DataSourceTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDesignNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDesign.RptDesignNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDesignNameNull()
            Me(Me.tabletbl_RptDesign.RptDesignNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptStreamNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDesign.RptStreamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptStreamNull()
            Me(Me.tabletbl_RptDesign.RptStreamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDesign.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tabletbl_RptDesign.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDesignPrivateNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDesign.RptDesignPrivateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDesignPrivateNull()
            Me(Me.tabletbl_RptDesign.RptDesignPrivateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataSourceTypeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDesign.DataSourceTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataSourceTypeNull()
            Me(Me.tabletbl_RptDesign.DataSourceTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class vw_ParamRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_Param As vw_ParamDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_Param = CType(Me.Table,vw_ParamDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_Param.ParamIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamID' in table 'vw_Param' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Param.ParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Param.ParamNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamName' in table 'vw_Param' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Param.ParamNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSourceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_Param.DataSourceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSourceID' in table 'vw_Param' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Param.DataSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSourceField() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Param.DataSourceFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSourceField' in table 'vw_Param' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Param.DataSourceFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldType() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Param.FieldTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldType' in table 'vw_Param' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Param.FieldTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSourceName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Param.DataSourceNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSourceName' in table 'vw_Param' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Param.DataSourceNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property List() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_Param.ListColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'List' in table 'vw_Param' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_Param.ListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_Param.ParamIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamIDNull()
            Me(Me.tablevw_Param.ParamIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamNameNull() As Boolean
            Return Me.IsNull(Me.tablevw_Param.ParamNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamNameNull()
            Me(Me.tablevw_Param.ParamNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataSourceIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_Param.DataSourceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataSourceIDNull()
            Me(Me.tablevw_Param.DataSourceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataSourceFieldNull() As Boolean
            Return Me.IsNull(Me.tablevw_Param.DataSourceFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataSourceFieldNull()
            Me(Me.tablevw_Param.DataSourceFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldTypeNull() As Boolean
            Return Me.IsNull(Me.tablevw_Param.FieldTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldTypeNull()
            Me(Me.tablevw_Param.FieldTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataSourceNameNull() As Boolean
            Return Me.IsNull(Me.tablevw_Param.DataSourceNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataSourceNameNull()
            Me(Me.tablevw_Param.DataSourceNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListNull() As Boolean
            Return Me.IsNull(Me.tablevw_Param.ListColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListNull()
            Me(Me.tablevw_Param.ListColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_RptParamRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptParam As tbl_RptParamDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptParam = CType(Me.Table,tbl_RptParamDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptParam.ParamIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptParam.ParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptParam.ParamNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamName' in table 'tbl_RptParam' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptParam.ParamNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSourceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptParam.DataSourceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSourceID' in table 'tbl_RptParam' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptParam.DataSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSourceField() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptParam.DataSourceFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSourceField' in table 'tbl_RptParam' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptParam.DataSourceFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptParam.FieldTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldType' in table 'tbl_RptParam' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptParam.FieldTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property List() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptParam.ListColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'List' in table 'tbl_RptParam' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptParam.ListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptParam.ParamNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParamNameNull()
            Me(Me.tabletbl_RptParam.ParamNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataSourceIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptParam.DataSourceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataSourceIDNull()
            Me(Me.tabletbl_RptParam.DataSourceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataSourceFieldNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptParam.DataSourceFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataSourceFieldNull()
            Me(Me.tabletbl_RptParam.DataSourceFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldTypeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptParam.FieldTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldTypeNull()
            Me(Me.tabletbl_RptParam.FieldTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptParam.ListColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListNull()
            Me(Me.tabletbl_RptParam.ListColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbl_RptDefRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptDef As tbl_RptDefDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptDef = CType(Me.Table,tbl_RptDefDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptDef.RptDefIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptDef.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDef.RptDefNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefName' in table 'tbl_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDef.RptDefNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDef.RptDefDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefDescription' in table 'tbl_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDef.RptDefDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDef.UserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'tbl_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDef.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefPrivate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDef.RptDefPrivateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefPrivate' in table 'tbl_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDef.RptDefPrivateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDesignID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDef.RptDesignIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDesignID' in table 'tbl_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDef.RptDesignIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDef.Title1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title1' in table 'tbl_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDef.Title1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDef.Title2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title2' in table 'tbl_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDef.Title2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UseCustomFilter() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDef.UseCustomFilterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseCustomFilter' in table 'tbl_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDef.UseCustomFilterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDef.RptDefNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefNameNull()
            Me(Me.tabletbl_RptDef.RptDefNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDef.RptDefDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefDescriptionNull()
            Me(Me.tabletbl_RptDef.RptDefDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDef.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tabletbl_RptDef.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefPrivateNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDef.RptDefPrivateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefPrivateNull()
            Me(Me.tabletbl_RptDef.RptDefPrivateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDesignIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDef.RptDesignIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDesignIDNull()
            Me(Me.tabletbl_RptDef.RptDesignIDColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
