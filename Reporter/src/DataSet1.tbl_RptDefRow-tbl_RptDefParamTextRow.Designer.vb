Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RptDefRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitle1Null() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDef.Title1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitle1Null()
            Me(Me.tabletbl_RptDef.Title1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitle2Null() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDef.Title2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitle2Null()
            Me(Me.tabletbl_RptDef.Title2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUseCustomFilterNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDef.UseCustomFilterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUseCustomFilterNull()
            Me(Me.tabletbl_RptDef.UseCustomFilterColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class vw_RptDefRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_RptDef As vw_RptDefDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_RptDef = CType(Me.Table,vw_RptDefDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.RptDefIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefID' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.RptDefNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefName' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.RptDefNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.RptDefDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefDescription' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.RptDefDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.UserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefPrivate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.RptDefPrivateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefPrivate' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.RptDefPrivateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDesignID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.RptDesignIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDesignID' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.RptDesignIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title1() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.Title1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title1' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.Title1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title2() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.Title2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title2' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.Title2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.CategoryNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryName' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.CategoryNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UseCustomFilter() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.UseCustomFilterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseCustomFilter' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.UseCustomFilterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablevw_RptDef.ImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image' in table 'vw_RptDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_RptDef.ImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.RptDefIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefIDNull()
            Me(Me.tablevw_RptDef.RptDefIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefNameNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.RptDefNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefNameNull()
            Me(Me.tablevw_RptDef.RptDefNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.RptDefDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefDescriptionNull()
            Me(Me.tablevw_RptDef.RptDefDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tablevw_RptDef.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefPrivateNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.RptDefPrivateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefPrivateNull()
            Me(Me.tablevw_RptDef.RptDefPrivateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDesignIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.RptDesignIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDesignIDNull()
            Me(Me.tablevw_RptDef.RptDesignIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitle1Null() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.Title1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitle1Null()
            Me(Me.tablevw_RptDef.Title1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitle2Null() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.Title2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitle2Null()
            Me(Me.tablevw_RptDef.Title2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNameNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.CategoryNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNameNull()
            Me(Me.tablevw_RptDef.CategoryNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUseCustomFilterNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.UseCustomFilterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUseCustomFilterNull()
            Me(Me.tablevw_RptDef.UseCustomFilterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImageNull() As Boolean
            Return Me.IsNull(Me.tablevw_RptDef.ImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImageNull()
            Me(Me.tablevw_RptDef.ImageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_rptParametersRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_rptParameters As tbl_rptParametersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_rptParameters = CType(Me.Table,tbl_rptParametersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParaID() As Integer
            Get
                Return CType(Me(Me.tabletbl_rptParameters.ParaIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_rptParameters.ParaIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptParameters.UserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'tbl_rptParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptParameters.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParaName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptParameters.ParaNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParaName' in table 'tbl_rptParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptParameters.ParaNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParaData() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptParameters.ParaDataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParaData' in table 'tbl_rptParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptParameters.ParaDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptParameters.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tabletbl_rptParameters.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParaNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptParameters.ParaNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParaNameNull()
            Me(Me.tabletbl_rptParameters.ParaNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParaDataNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptParameters.ParaDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParaDataNull()
            Me(Me.tabletbl_rptParameters.ParaDataColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_RptDefCategoryRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptDefCategory As tbl_RptDefCategoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptDefCategory = CType(Me.Table,tbl_RptDefCategoryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefCategoryID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptDefCategory.RptDefCategoryIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptDefCategory.RptDefCategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefCategory.RptDefIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefID' in table 'tbl_RptDefCategory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefCategory.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefCategory.CategoryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryID' in table 'tbl_RptDefCategory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefCategory.CategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefCategory.RptDefIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefIDNull()
            Me(Me.tabletbl_RptDefCategory.RptDefIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefCategory.CategoryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryIDNull()
            Me(Me.tabletbl_RptDefCategory.CategoryIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbl_RptDefBatchGroupRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptDefBatchGroup As tbl_RptDefBatchGroupDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptDefBatchGroup = CType(Me.Table,tbl_RptDefBatchGroupDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefBatchGroupID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptDefBatchGroup.RptDefBatchGroupIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptDefBatchGroup.RptDefBatchGroupIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefBatchGroup.RptDefIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefID' in table 'tbl_RptDefBatchGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefBatchGroup.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchGroupID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefBatchGroup.BatchGroupIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchGroupID' in table 'tbl_RptDefBatchGroup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefBatchGroup.BatchGroupIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefBatchGroup.RptDefIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefIDNull()
            Me(Me.tabletbl_RptDefBatchGroup.RptDefIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchGroupIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefBatchGroup.BatchGroupIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchGroupIDNull()
            Me(Me.tabletbl_RptDefBatchGroup.BatchGroupIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbl_RptDefParamTextRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptDefParamText As tbl_RptDefParamTextDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptDefParamText = CType(Me.Table,tbl_RptDefParamTextDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefParamID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptDefParamText.RptDefParamIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptDefParamText.RptDefParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamText.RptDefIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefID' in table 'tbl_RptDefParamText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamText.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamText.ParamIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamID' in table 'tbl_RptDefParamText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamText.ParamIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParamName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamText.ParamNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParamName' in table 'tbl_RptDefParamText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamText.ParamNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamText.FieldTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldType' in table 'tbl_RptDefParamText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamText.FieldTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultValue() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamText.DefaultValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultValue' in table 'tbl_RptDefParamText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamText.DefaultValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Operator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptDefParamText.OperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Operator' in table 'tbl_RptDefParamText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptDefParamText.OperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamText.RptDefIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefIDNull()
            Me(Me.tabletbl_RptDefParamText.RptDefIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParamIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptDefParamText.ParamIDColumn)
        End Function
        
    End Class
    
End Class
