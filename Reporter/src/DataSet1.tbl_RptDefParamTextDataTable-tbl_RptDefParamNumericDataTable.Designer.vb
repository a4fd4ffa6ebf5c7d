Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RptDefParamTextDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RptDefParamTextRow)
        
        Public Event tbl_RptDefParamTextRowDeleted As tbl_RptDefParamTextRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addtbl_RptDefParamTextRow(ByVal row As tbl_RptDefParamTextRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addtbl_RptDefParamTextRow( _
                    ByVal RptDefID As Integer,  _
                    ByVal ParamID As Integer,  _
                    ByVal ParamName As String,  _
                    ByVal FieldType As String,  _
                    ByVal DefaultValue As String,  _
                    ByVal _Operator As String) As tbl_RptDefParamTextRow
            Dim rowtbl_RptDefParamTextRow As tbl_RptDefParamTextRow = CType(Me.NewRow,tbl_RptDefParamTextRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RptDefID, ParamID, ParamName, FieldType, DefaultValue, _Operator}
            rowtbl_RptDefParamTextRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_RptDefParamTextRow)
            Return rowtbl_RptDefParamTextRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByRptDefParamID(ByVal RptDefParamID As Integer) As tbl_RptDefParamTextRow
            Return CType(Me.Rows.Find(New Object() {RptDefParamID}),tbl_RptDefParamTextRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RptDefParamTextDataTable = CType(MyBase.Clone,tbl_RptDefParamTextDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RptDefParamTextDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRptDefParamID = MyBase.Columns("RptDefParamID")
            Me.columnRptDefID = MyBase.Columns("RptDefID")
            Me.columnParamID = MyBase.Columns("ParamID")
            Me.columnParamName = MyBase.Columns("ParamName")
            Me.columnFieldType = MyBase.Columns("FieldType")
            Me.columnDefaultValue = MyBase.Columns("DefaultValue")
            Me.columnOperator = MyBase.Columns("Operator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRptDefParamID = New Global.System.Data.DataColumn("RptDefParamID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefParamID)
            Me.columnRptDefID = New Global.System.Data.DataColumn("RptDefID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefID)
            Me.columnParamID = New Global.System.Data.DataColumn("ParamID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParamID)
            Me.columnParamName = New Global.System.Data.DataColumn("ParamName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParamName)
            Me.columnFieldType = New Global.System.Data.DataColumn("FieldType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldType)
            Me.columnDefaultValue = New Global.System.Data.DataColumn("DefaultValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultValue)
            Me.columnOperator = New Global.System.Data.DataColumn("Operator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnOperator.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "OperatorColumn")
            Me.columnOperator.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnOperator")
            Me.columnOperator.ExtendedProperties.Add("Generator_UserColumnName", "Operator")
            MyBase.Columns.Add(Me.columnOperator)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRptDefParamID}, true))
            Me.columnRptDefParamID.AutoIncrement = true
            Me.columnRptDefParamID.AutoIncrementSeed = -1
            Me.columnRptDefParamID.AutoIncrementStep = -1
            Me.columnRptDefParamID.AllowDBNull = false
            Me.columnRptDefParamID.Unique = true
            Me.columnParamName.MaxLength = 50
            Me.columnFieldType.MaxLength = 50
            Me.columnDefaultValue.MaxLength = 255
            Me.columnOperator.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newtbl_RptDefParamTextRow() As tbl_RptDefParamTextRow
            Return CType(Me.NewRow,tbl_RptDefParamTextRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_RptDefParamTextRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_RptDefParamTextRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_RptDefParamTextRowChanged(Me, New tbl_RptDefParamTextRowChangeEvent(CType(e.Row,tbl_RptDefParamTextRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_RptDefParamTextRowChanging(Me, New tbl_RptDefParamTextRowChangeEvent(CType(e.Row,tbl_RptDefParamTextRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_RptDefParamTextRowDeleted(Me, New tbl_RptDefParamTextRowChangeEvent(CType(e.Row,tbl_RptDefParamTextRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_RptDefParamTextRowDeleting(Me, New tbl_RptDefParamTextRowChangeEvent(CType(e.Row,tbl_RptDefParamTextRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removetbl_RptDefParamTextRow(ByVal row As tbl_RptDefParamTextRow)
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
            attribute2.FixedValue = "tbl_RptDefParamTextDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbl_RptDefParamNumericDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RptDefParamNumericRow)
        
        Private columnRptDefParamID As Global.System.Data.DataColumn
        
        Private columnRptDefID As Global.System.Data.DataColumn
        
        Private columnParamID As Global.System.Data.DataColumn
        
        Private columnParamName As Global.System.Data.DataColumn
        
        Private columnFieldType As Global.System.Data.DataColumn
        
        Private columnOperator As Global.System.Data.DataColumn
        
        Private columnDefaultValue As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_RptDefParamNumeric"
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
        Public ReadOnly Property RptDefParamIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRptDefParamID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RptDefIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRptDefID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParamIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParamID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParamNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParamName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FieldTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFieldType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultValue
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_RptDefParamNumericRow
            Get
                Return CType(Me.Rows(index),tbl_RptDefParamNumericRow)
            End Get
        End Property
        
        Public Event tbl_RptDefParamNumericRowChanging As tbl_RptDefParamNumericRowChangeEventHandler
        
        Public Event tbl_RptDefParamNumericRowChanged As tbl_RptDefParamNumericRowChangeEventHandler
        
        Public Event tbl_RptDefParamNumericRowDeleting As tbl_RptDefParamNumericRowChangeEventHandler
        
        Public Event tbl_RptDefParamNumericRowDeleted As tbl_RptDefParamNumericRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addtbl_RptDefParamNumericRow(ByVal row As tbl_RptDefParamNumericRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addtbl_RptDefParamNumericRow(ByVal RptDefID As Integer, ByVal ParamID As Integer, ByVal ParamName As String, ByVal FieldType As String, ByVal _Operator As String, ByVal DefaultValue As String) As tbl_RptDefParamNumericRow
            Dim rowtbl_RptDefParamNumericRow As tbl_RptDefParamNumericRow = CType(Me.NewRow,tbl_RptDefParamNumericRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RptDefID, ParamID, ParamName, FieldType, _Operator, DefaultValue}
            rowtbl_RptDefParamNumericRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_RptDefParamNumericRow)
            Return rowtbl_RptDefParamNumericRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByRptDefParamID(ByVal RptDefParamID As Integer) As tbl_RptDefParamNumericRow
            Return CType(Me.Rows.Find(New Object() {RptDefParamID}),tbl_RptDefParamNumericRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RptDefParamNumericDataTable = CType(MyBase.Clone,tbl_RptDefParamNumericDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RptDefParamNumericDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRptDefParamID = MyBase.Columns("RptDefParamID")
            Me.columnRptDefID = MyBase.Columns("RptDefID")
            Me.columnParamID = MyBase.Columns("ParamID")
            Me.columnParamName = MyBase.Columns("ParamName")
            Me.columnFieldType = MyBase.Columns("FieldType")
            Me.columnOperator = MyBase.Columns("Operator")
            Me.columnDefaultValue = MyBase.Columns("DefaultValue")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRptDefParamID = New Global.System.Data.DataColumn("RptDefParamID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefParamID)
            Me.columnRptDefID = New Global.System.Data.DataColumn("RptDefID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefID)
            Me.columnParamID = New Global.System.Data.DataColumn("ParamID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParamID)
            Me.columnParamName = New Global.System.Data.DataColumn("ParamName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParamName)
            Me.columnFieldType = New Global.System.Data.DataColumn("FieldType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldType)
            Me.columnOperator = New Global.System.Data.DataColumn("Operator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnOperator.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "OperatorColumn")
            Me.columnOperator.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnOperator")
            Me.columnOperator.ExtendedProperties.Add("Generator_UserColumnName", "Operator")
            MyBase.Columns.Add(Me.columnOperator)
            Me.columnDefaultValue = New Global.System.Data.DataColumn("DefaultValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRptDefParamID}, true))
            Me.columnRptDefParamID.AutoIncrement = true
            Me.columnRptDefParamID.AutoIncrementSeed = -1
            Me.columnRptDefParamID.AutoIncrementStep = -1
            Me.columnRptDefParamID.AllowDBNull = false
            Me.columnRptDefParamID.Unique = true
            Me.columnParamName.MaxLength = 50
            Me.columnFieldType.MaxLength = 50
            Me.columnOperator.MaxLength = 10
            Me.columnDefaultValue.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newtbl_RptDefParamNumericRow() As tbl_RptDefParamNumericRow
            Return CType(Me.NewRow,tbl_RptDefParamNumericRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_RptDefParamNumericRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_RptDefParamNumericRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_RptDefParamNumericRowChanged(Me, New tbl_RptDefParamNumericRowChangeEvent(CType(e.Row,tbl_RptDefParamNumericRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_RptDefParamNumericRowChanging(Me, New tbl_RptDefParamNumericRowChangeEvent(CType(e.Row,tbl_RptDefParamNumericRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_RptDefParamNumericRowDeleted(Me, New tbl_RptDefParamNumericRowChangeEvent(CType(e.Row,tbl_RptDefParamNumericRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_RptDefParamNumericRowDeleting(Me, New tbl_RptDefParamNumericRowChangeEvent(CType(e.Row,tbl_RptDefParamNumericRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removetbl_RptDefParamNumericRow(ByVal row As tbl_RptDefParamNumericRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
