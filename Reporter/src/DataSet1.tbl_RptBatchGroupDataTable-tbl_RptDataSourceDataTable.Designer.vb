Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RptBatchGroupDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RptBatchGroupRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addtbl_RptBatchGroupRow(ByVal BatchGroupName As String) As tbl_RptBatchGroupRow
            Dim row_tbl_RptBatchGroupRow As tbl_RptBatchGroupRow = CType(Me.NewRow,tbl_RptBatchGroupRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, BatchGroupName}
            row_tbl_RptBatchGroupRow.ItemArray = columnValuesArray
            Me.Rows.Add(row_tbl_RptBatchGroupRow)
            Return row_tbl_RptBatchGroupRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByBatchGroupID(ByVal BatchGroupID As Integer) As tbl_RptBatchGroupRow
            Return CType(Me.Rows.Find(New Object() {BatchGroupID}),tbl_RptBatchGroupRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RptBatchGroupDataTable = CType(MyBase.Clone,tbl_RptBatchGroupDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RptBatchGroupDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBatchGroupID = MyBase.Columns("BatchGroupID")
            Me.columnBatchGroupName = MyBase.Columns("BatchGroupName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBatchGroupID = New Global.System.Data.DataColumn("BatchGroupID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchGroupID)
            Me.columnBatchGroupName = New Global.System.Data.DataColumn("BatchGroupName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchGroupName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBatchGroupID}, true))
            Me.columnBatchGroupID.AutoIncrement = true
            Me.columnBatchGroupID.AutoIncrementSeed = -1
            Me.columnBatchGroupID.AutoIncrementStep = -1
            Me.columnBatchGroupID.AllowDBNull = false
            Me.columnBatchGroupID.Unique = true
            Me.columnBatchGroupName.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newtbl_RptBatchGroupRow() As tbl_RptBatchGroupRow
            Return CType(Me.NewRow,tbl_RptBatchGroupRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_RptBatchGroupRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_RptBatchGroupRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_RptBatchGroupRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_RptBatchGroupRowChanged(Me, New tbl_RptBatchGroupRowChangeEvent(CType(e.Row,tbl_RptBatchGroupRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_RptBatchGroupRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_RptBatchGroupRowChanging(Me, New tbl_RptBatchGroupRowChangeEvent(CType(e.Row,tbl_RptBatchGroupRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_RptBatchGroupRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_RptBatchGroupRowDeleted(Me, New tbl_RptBatchGroupRowChangeEvent(CType(e.Row,tbl_RptBatchGroupRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_RptBatchGroupRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_RptBatchGroupRowDeleting(Me, New tbl_RptBatchGroupRowChangeEvent(CType(e.Row,tbl_RptBatchGroupRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removetbl_RptBatchGroupRow(ByVal row As tbl_RptBatchGroupRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbl_RptBatchGroupDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbl_RptDataSourceDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RptDataSourceRow)
        
        Private columnDataSourceID As Global.System.Data.DataColumn
        
        Private columnDataSourceName As Global.System.Data.DataColumn
        
        Private columnDataSourceType As Global.System.Data.DataColumn
        
        Private columnDSN As Global.System.Data.DataColumn
        
        Private columnDataSourceFile As Global.System.Data.DataColumn
        
        Private columnTableQueryView As Global.System.Data.DataColumn
        
        Private columnConnectionString As Global.System.Data.DataColumn
        
        Private columnUsername As Global.System.Data.DataColumn
        
        Private columnPassword As Global.System.Data.DataColumn
        
        Private columnQBType As Global.System.Data.DataColumn
        
        Private columnQBConnection As Global.System.Data.DataColumn
        
        Private columnQBSQL As Global.System.Data.DataColumn
        
        Private columnQBLayout As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_RptDataSource"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataSourceNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSourceName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataSourceTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSourceType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataSourceFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSourceFile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TableQueryViewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTableQueryView
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConnectionStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConnectionString
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsername
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QBTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQBType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QBConnectionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQBConnection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QBSQLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQBSQL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QBLayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQBLayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_RptDataSourceRow
            Get
                Return CType(Me.Rows(index),tbl_RptDataSourceRow)
            End Get
        End Property
        
        Public Event tbl_RptDataSourceRowChanging As tbl_RptDataSourceRowChangeEventHandler
        
        Public Event tbl_RptDataSourceRowChanged As tbl_RptDataSourceRowChangeEventHandler
        
        Public Event tbl_RptDataSourceRowDeleting As tbl_RptDataSourceRowChangeEventHandler
        
        Public Event tbl_RptDataSourceRowDeleted As tbl_RptDataSourceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addtbl_RptDataSourceRow(ByVal row As tbl_RptDataSourceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addtbl_RptDataSourceRow(ByVal DataSourceName As String, ByVal DataSourceType As String, ByVal DSN As String, ByVal DataSourceFile As String, ByVal TableQueryView As String, ByVal ConnectionString As String, ByVal Username As String, ByVal Password As String, ByVal QBType As String, ByVal QBConnection As String, ByVal QBSQL As String, ByVal QBLayout As String) As tbl_RptDataSourceRow
            Dim row_tbl_RptDataSourceRow As tbl_RptDataSourceRow = CType(Me.NewRow,tbl_RptDataSourceRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, DataSourceName, DataSourceType, DSN, DataSourceFile, TableQueryView, ConnectionString, Username, Password, QBType, QBConnection, QBSQL, QBLayout}
            row_tbl_RptDataSourceRow.ItemArray = columnValuesArray
            Me.Rows.Add(row_tbl_RptDataSourceRow)
            Return row_tbl_RptDataSourceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByDataSourceID(ByVal DataSourceID As Integer) As tbl_RptDataSourceRow
            Return CType(Me.Rows.Find(New Object() {DataSourceID}),tbl_RptDataSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RptDataSourceDataTable = CType(MyBase.Clone,tbl_RptDataSourceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RptDataSourceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDataSourceID = MyBase.Columns("DataSourceID")
            Me.columnDataSourceName = MyBase.Columns("DataSourceName")
            Me.columnDataSourceType = MyBase.Columns("DataSourceType")
            Me.columnDSN = MyBase.Columns("DSN")
            Me.columnDataSourceFile = MyBase.Columns("DataSourceFile")
            Me.columnTableQueryView = MyBase.Columns("TableQueryView")
            Me.columnConnectionString = MyBase.Columns("ConnectionString")
            Me.columnUsername = MyBase.Columns("Username")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnQBType = MyBase.Columns("QBType")
            Me.columnQBConnection = MyBase.Columns("QBConnection")
            Me.columnQBSQL = MyBase.Columns("QBSQL")
            Me.columnQBLayout = MyBase.Columns("QBLayout")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDataSourceID = New Global.System.Data.DataColumn("DataSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSourceID)
            Me.columnDataSourceName = New Global.System.Data.DataColumn("DataSourceName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSourceName)
            Me.columnDataSourceType = New Global.System.Data.DataColumn("DataSourceType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSourceType)
            Me.columnDSN = New Global.System.Data.DataColumn("DSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSN)
            Me.columnDataSourceFile = New Global.System.Data.DataColumn("DataSourceFile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSourceFile)
            Me.columnTableQueryView = New Global.System.Data.DataColumn("TableQueryView", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTableQueryView)
            Me.columnConnectionString = New Global.System.Data.DataColumn("ConnectionString", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConnectionString)
            Me.columnUsername = New Global.System.Data.DataColumn("Username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsername)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnQBType = New Global.System.Data.DataColumn("QBType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQBType)
            Me.columnQBConnection = New Global.System.Data.DataColumn("QBConnection", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQBConnection)
            Me.columnQBSQL = New Global.System.Data.DataColumn("QBSQL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQBSQL)
            Me.columnQBLayout = New Global.System.Data.DataColumn("QBLayout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQBLayout)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDataSourceID}, true))
            Me.columnDataSourceID.AutoIncrement = true
            Me.columnDataSourceID.AutoIncrementSeed = -1
            Me.columnDataSourceID.AutoIncrementStep = -1
            Me.columnDataSourceID.AllowDBNull = false
            Me.columnDataSourceID.Unique = true
            Me.columnDataSourceName.MaxLength = 50
            Me.columnDataSourceType.MaxLength = 50
            Me.columnDSN.MaxLength = 50
            Me.columnDataSourceFile.MaxLength = 255
            Me.columnTableQueryView.MaxLength = 50
            Me.columnConnectionString.MaxLength = 536870910
            Me.columnUsername.MaxLength = 50
            Me.columnPassword.MaxLength = 50
            Me.columnQBType.MaxLength = 50
            Me.columnQBConnection.MaxLength = 536870910
            Me.columnQBSQL.MaxLength = 536870910
            Me.columnQBLayout.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newtbl_RptDataSourceRow() As tbl_RptDataSourceRow
            Return CType(Me.NewRow,tbl_RptDataSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_RptDataSourceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_RptDataSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_RptDataSourceRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_RptDataSourceRowChanged(Me, New tbl_RptDataSourceRowChangeEvent(CType(e.Row,tbl_RptDataSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_RptDataSourceRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_RptDataSourceRowChanging(Me, New tbl_RptDataSourceRowChangeEvent(CType(e.Row,tbl_RptDataSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_RptDataSourceRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_RptDataSourceRowDeleted(Me, New tbl_RptDataSourceRowChangeEvent(CType(e.Row,tbl_RptDataSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_RptDataSourceRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_RptDataSourceRowDeleting(Me, New tbl_RptDataSourceRowChangeEvent(CType(e.Row,tbl_RptDataSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removetbl_RptDataSourceRow(ByVal row As tbl_RptDataSourceRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
