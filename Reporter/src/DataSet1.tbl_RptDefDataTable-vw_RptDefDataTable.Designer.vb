Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RptDefDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RptDefRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As tbl_RptDefRow
            Get
                Return CType(Me.Rows(index),tbl_RptDefRow)
            End Get
        End Property
        
        Public Event tbl_RptDefRowChanging As tbl_RptDefRowChangeEventHandler
        
        Public Event tbl_RptDefRowChanged As tbl_RptDefRowChangeEventHandler
        
        Public Event tbl_RptDefRowDeleting As tbl_RptDefRowChangeEventHandler
        
        Public Event tbl_RptDefRowDeleted As tbl_RptDefRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addtbl_RptDefRow(ByVal row As tbl_RptDefRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addtbl_RptDefRow(ByVal RptDefName As String, ByVal RptDefDescription As String, ByVal UserID As String, ByVal RptDefPrivate As Boolean, ByVal RptDesignID As Integer, ByVal Title1 As String, ByVal Title2 As String, ByVal UseCustomFilter As Boolean) As tbl_RptDefRow
            Dim rowtbl_RptDefRow As tbl_RptDefRow = CType(Me.NewRow,tbl_RptDefRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RptDefName, RptDefDescription, UserID, RptDefPrivate, RptDesignID, Title1, Title2, UseCustomFilter}
            rowtbl_RptDefRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_RptDefRow)
            Return rowtbl_RptDefRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByRptDefID(ByVal RptDefID As Integer) As tbl_RptDefRow
            Return CType(Me.Rows.Find(New Object() {RptDefID}),tbl_RptDefRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RptDefDataTable = CType(MyBase.Clone,tbl_RptDefDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RptDefDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRptDefID = MyBase.Columns("RptDefID")
            Me.columnRptDefName = MyBase.Columns("RptDefName")
            Me.columnRptDefDescription = MyBase.Columns("RptDefDescription")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnRptDefPrivate = MyBase.Columns("RptDefPrivate")
            Me.columnRptDesignID = MyBase.Columns("RptDesignID")
            Me.columnTitle1 = MyBase.Columns("Title1")
            Me.columnTitle2 = MyBase.Columns("Title2")
            Me.columnUseCustomFilter = MyBase.Columns("UseCustomFilter")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRptDefID = New Global.System.Data.DataColumn("RptDefID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefID)
            Me.columnRptDefName = New Global.System.Data.DataColumn("RptDefName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefName)
            Me.columnRptDefDescription = New Global.System.Data.DataColumn("RptDefDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefDescription)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnRptDefPrivate = New Global.System.Data.DataColumn("RptDefPrivate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefPrivate)
            Me.columnRptDesignID = New Global.System.Data.DataColumn("RptDesignID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDesignID)
            Me.columnTitle1 = New Global.System.Data.DataColumn("Title1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle1)
            Me.columnTitle2 = New Global.System.Data.DataColumn("Title2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle2)
            Me.columnUseCustomFilter = New Global.System.Data.DataColumn("UseCustomFilter", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseCustomFilter)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRptDefID}, true))
            Me.columnRptDefID.AutoIncrement = true
            Me.columnRptDefID.AutoIncrementSeed = -1
            Me.columnRptDefID.AutoIncrementStep = -1
            Me.columnRptDefID.AllowDBNull = false
            Me.columnRptDefID.Unique = true
            Me.columnRptDefName.MaxLength = 100
            Me.columnRptDefDescription.MaxLength = 536870910
            Me.columnUserID.MaxLength = 20
            Me.columnTitle1.MaxLength = 100
            Me.columnTitle2.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newtbl_RptDefRow() As tbl_RptDefRow
            Return CType(Me.NewRow,tbl_RptDefRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_RptDefRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_RptDefRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_RptDefRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_RptDefRowChanged(Me, New tbl_RptDefRowChangeEvent(CType(e.Row,tbl_RptDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_RptDefRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_RptDefRowChanging(Me, New tbl_RptDefRowChangeEvent(CType(e.Row,tbl_RptDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_RptDefRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_RptDefRowDeleted(Me, New tbl_RptDefRowChangeEvent(CType(e.Row,tbl_RptDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_RptDefRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_RptDefRowDeleting(Me, New tbl_RptDefRowChangeEvent(CType(e.Row,tbl_RptDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removetbl_RptDefRow(ByVal row As tbl_RptDefRow)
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
            attribute2.FixedValue = "tbl_RptDefDataTable"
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
    Partial Public Class vw_RptDefDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw_RptDefRow)
        
        Private columnRptDefID As Global.System.Data.DataColumn
        
        Private columnRptDefName As Global.System.Data.DataColumn
        
        Private columnRptDefDescription As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnRptDefPrivate As Global.System.Data.DataColumn
        
        Private columnRptDesignID As Global.System.Data.DataColumn
        
        Private columnTitle1 As Global.System.Data.DataColumn
        
        Private columnTitle2 As Global.System.Data.DataColumn
        
        Private columnCategoryName As Global.System.Data.DataColumn
        
        Private columnUseCustomFilter As Global.System.Data.DataColumn
        
        Private columnImage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vw_RptDef"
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
        Public ReadOnly Property RptDefIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRptDefID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RptDefNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRptDefName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RptDefDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRptDefDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RptDefPrivateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRptDefPrivate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RptDesignIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRptDesignID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Title1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Title2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoryName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UseCustomFilterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseCustomFilter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As vw_RptDefRow
            Get
                Return CType(Me.Rows(index),vw_RptDefRow)
            End Get
        End Property
        
        Public Event vw_RptDefRowChanging As vw_RptDefRowChangeEventHandler
        
        Public Event vw_RptDefRowChanged As vw_RptDefRowChangeEventHandler
        
        Public Event vw_RptDefRowDeleting As vw_RptDefRowChangeEventHandler
        
        Public Event vw_RptDefRowDeleted As vw_RptDefRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addvw_RptDefRow(ByVal row As vw_RptDefRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addvw_RptDefRow(ByVal RptDefName As String, ByVal RptDefDescription As String, ByVal UserID As String, ByVal RptDefPrivate As Boolean, ByVal RptDesignID As Integer, ByVal Title1 As String, ByVal Title2 As String, ByVal CategoryName As String, ByVal UseCustomFilter As Boolean, ByVal Image() As Byte) As vw_RptDefRow
            Dim rowvw_RptDefRow As vw_RptDefRow = CType(Me.NewRow,vw_RptDefRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RptDefName, RptDefDescription, UserID, RptDefPrivate, RptDesignID, Title1, Title2, CategoryName, UseCustomFilter, Image}
            rowvw_RptDefRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw_RptDefRow)
            Return rowvw_RptDefRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw_RptDefDataTable = CType(MyBase.Clone,vw_RptDefDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw_RptDefDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRptDefID = MyBase.Columns("RptDefID")
            Me.columnRptDefName = MyBase.Columns("RptDefName")
            Me.columnRptDefDescription = MyBase.Columns("RptDefDescription")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnRptDefPrivate = MyBase.Columns("RptDefPrivate")
            Me.columnRptDesignID = MyBase.Columns("RptDesignID")
            Me.columnTitle1 = MyBase.Columns("Title1")
            Me.columnTitle2 = MyBase.Columns("Title2")
            Me.columnCategoryName = MyBase.Columns("CategoryName")
            Me.columnUseCustomFilter = MyBase.Columns("UseCustomFilter")
            Me.columnImage = MyBase.Columns("Image")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRptDefID = New Global.System.Data.DataColumn("RptDefID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefID)
            Me.columnRptDefName = New Global.System.Data.DataColumn("RptDefName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefName)
            Me.columnRptDefDescription = New Global.System.Data.DataColumn("RptDefDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefDescription)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnRptDefPrivate = New Global.System.Data.DataColumn("RptDefPrivate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDefPrivate)
            Me.columnRptDesignID = New Global.System.Data.DataColumn("RptDesignID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptDesignID)
            Me.columnTitle1 = New Global.System.Data.DataColumn("Title1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle1)
            Me.columnTitle2 = New Global.System.Data.DataColumn("Title2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle2)
            Me.columnCategoryName = New Global.System.Data.DataColumn("CategoryName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryName)
            Me.columnUseCustomFilter = New Global.System.Data.DataColumn("UseCustomFilter", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseCustomFilter)
            Me.columnImage = New Global.System.Data.DataColumn("Image", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage)
            Me.columnRptDefID.AutoIncrement = true
            Me.columnRptDefID.AutoIncrementSeed = -1
            Me.columnRptDefID.AutoIncrementStep = -1
            Me.columnRptDefName.MaxLength = 100
            Me.columnRptDefDescription.MaxLength = 536870910
            Me.columnUserID.MaxLength = 20
            Me.columnTitle1.MaxLength = 100
            Me.columnTitle2.MaxLength = 100
            Me.columnCategoryName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newvw_RptDefRow() As vw_RptDefRow
            Return CType(Me.NewRow,vw_RptDefRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_RptDefRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_RptDefRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.vw_RptDefRowChangedEvent) Is Nothing) Then
                RaiseEvent vw_RptDefRowChanged(Me, New vw_RptDefRowChangeEvent(CType(e.Row,vw_RptDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.vw_RptDefRowChangingEvent) Is Nothing) Then
                RaiseEvent vw_RptDefRowChanging(Me, New vw_RptDefRowChangeEvent(CType(e.Row,vw_RptDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.vw_RptDefRowDeletedEvent) Is Nothing) Then
                RaiseEvent vw_RptDefRowDeleted(Me, New vw_RptDefRowChangeEvent(CType(e.Row,vw_RptDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.vw_RptDefRowDeletingEvent) Is Nothing) Then
                RaiseEvent vw_RptDefRowDeleting(Me, New vw_RptDefRowChangeEvent(CType(e.Row,vw_RptDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removevw_RptDefRow(ByVal row As vw_RptDefRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
