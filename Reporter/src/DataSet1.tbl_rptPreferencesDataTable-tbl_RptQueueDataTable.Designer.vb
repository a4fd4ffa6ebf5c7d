Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_rptPreferencesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_rptPreferencesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addtbl_rptPreferencesRow(ByVal row As tbl_rptPreferencesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addtbl_rptPreferencesRow(ByVal PrefCategory As String, ByVal PrefName As String, ByVal PrefUser As String, ByVal PrefData As String, ByVal PrefList As String, ByVal Note As String) As tbl_rptPreferencesRow
            Dim rowtbl_rptPreferencesRow As tbl_rptPreferencesRow = CType(Me.NewRow,tbl_rptPreferencesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, PrefCategory, PrefName, PrefUser, PrefData, PrefList, Note}
            rowtbl_rptPreferencesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_rptPreferencesRow)
            Return rowtbl_rptPreferencesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPrefID(ByVal PrefID As Integer) As tbl_rptPreferencesRow
            Return CType(Me.Rows.Find(New Object() {PrefID}),tbl_rptPreferencesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_rptPreferencesDataTable = CType(MyBase.Clone,tbl_rptPreferencesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_rptPreferencesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPrefID = MyBase.Columns("PrefID")
            Me.columnPrefCategory = MyBase.Columns("PrefCategory")
            Me.columnPrefName = MyBase.Columns("PrefName")
            Me.columnPrefUser = MyBase.Columns("PrefUser")
            Me.columnPrefData = MyBase.Columns("PrefData")
            Me.columnPrefList = MyBase.Columns("PrefList")
            Me.columnNote = MyBase.Columns("Note")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPrefID = New Global.System.Data.DataColumn("PrefID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefID)
            Me.columnPrefCategory = New Global.System.Data.DataColumn("PrefCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefCategory)
            Me.columnPrefName = New Global.System.Data.DataColumn("PrefName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefName)
            Me.columnPrefUser = New Global.System.Data.DataColumn("PrefUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefUser)
            Me.columnPrefData = New Global.System.Data.DataColumn("PrefData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefData)
            Me.columnPrefList = New Global.System.Data.DataColumn("PrefList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefList)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPrefID}, true))
            Me.columnPrefID.AutoIncrement = true
            Me.columnPrefID.AutoIncrementSeed = -1
            Me.columnPrefID.AutoIncrementStep = -1
            Me.columnPrefID.AllowDBNull = false
            Me.columnPrefID.Unique = true
            Me.columnPrefCategory.MaxLength = 50
            Me.columnPrefName.MaxLength = 100
            Me.columnPrefUser.MaxLength = 50
            Me.columnPrefData.MaxLength = 255
            Me.columnPrefList.MaxLength = 536870910
            Me.columnNote.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newtbl_rptPreferencesRow() As tbl_rptPreferencesRow
            Return CType(Me.NewRow,tbl_rptPreferencesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_rptPreferencesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_rptPreferencesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_rptPreferencesRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_rptPreferencesRowChanged(Me, New tbl_rptPreferencesRowChangeEvent(CType(e.Row,tbl_rptPreferencesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_rptPreferencesRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_rptPreferencesRowChanging(Me, New tbl_rptPreferencesRowChangeEvent(CType(e.Row,tbl_rptPreferencesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_rptPreferencesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_rptPreferencesRowDeleted(Me, New tbl_rptPreferencesRowChangeEvent(CType(e.Row,tbl_rptPreferencesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_rptPreferencesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_rptPreferencesRowDeleting(Me, New tbl_rptPreferencesRowChangeEvent(CType(e.Row,tbl_rptPreferencesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removetbl_rptPreferencesRow(ByVal row As tbl_rptPreferencesRow)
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
            attribute2.FixedValue = "tbl_rptPreferencesDataTable"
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
    Partial Public Class tbl_RptQueueDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RptQueueRow)
        
        Private columnRptDefID As Global.System.Data.DataColumn
        
        Private columnPriority As Global.System.Data.DataColumn
        
        Private columnFormat As Global.System.Data.DataColumn
        
        Private columnDestinationFolder As Global.System.Data.DataColumn
        
        Private columnEmailTo As Global.System.Data.DataColumn
        
        Private columnEmailCC As Global.System.Data.DataColumn
        
        Private columnEmailSubject As Global.System.Data.DataColumn
        
        Private columnEmailMessage As Global.System.Data.DataColumn
        
        Private columnDateTimeAdded As Global.System.Data.DataColumn
        
        Private columnDateTimeProcessed As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnStatusMessage As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnAllDay As Global.System.Data.DataColumn
        
        Private columnSubject As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnLabel As Global.System.Data.DataColumn
        
        Private columnResourceID As Global.System.Data.DataColumn
        
        Private columnRecurrenceInfo As Global.System.Data.DataColumn
        
        Private columnReminderInfo As Global.System.Data.DataColumn
        
        Private columnUniqueID As Global.System.Data.DataColumn
        
        Private columnPrinter As Global.System.Data.DataColumn
        
        Private columnNumCopies As Global.System.Data.DataColumn
        
        Private columnTimeStampFile As Global.System.Data.DataColumn
        
        Private columnFTP As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_RptQueue"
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
        Public ReadOnly Property PriorityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriority
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DestinationFolderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestinationFolder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailCCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailCC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailSubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeAddedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTimeAdded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeProcessedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTimeProcessed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatusMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLabel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ResourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecurrenceInfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecurrenceInfo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReminderInfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReminderInfo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UniqueIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUniqueID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrinterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrinter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumCopiesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumCopies
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeStampFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeStampFile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTP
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_RptQueueRow
            Get
                Return CType(Me.Rows(index),tbl_RptQueueRow)
            End Get
        End Property
        
        Public Event tbl_RptQueueRowChanging As tbl_RptQueueRowChangeEventHandler
        
        Public Event tbl_RptQueueRowChanged As tbl_RptQueueRowChangeEventHandler
        
        Public Event tbl_RptQueueRowDeleting As tbl_RptQueueRowChangeEventHandler
        
        Public Event tbl_RptQueueRowDeleted As tbl_RptQueueRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addtbl_RptQueueRow(ByVal row As tbl_RptQueueRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addtbl_RptQueueRow(ByVal RptDefID As Integer, ByVal Priority As Short, ByVal Format As String, ByVal DestinationFolder As String, ByVal EmailTo As String, ByVal EmailCC As String, ByVal EmailSubject As String, ByVal EmailMessage As String, ByVal DateTimeAdded As Date, ByVal DateTimeProcessed As Date, ByVal UserID As String, ByVal StatusMessage As String, ByVal Type As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal AllDay As Boolean, ByVal Subject As String, ByVal Location As String, ByVal Description As String, ByVal Status As Integer, ByVal Label As Integer, ByVal ResourceID As Integer, ByVal RecurrenceInfo As String, ByVal ReminderInfo As String, ByVal Printer As String, ByVal NumCopies As Short, ByVal TimeStampFile As Boolean, ByVal FTP As Boolean) As tbl_RptQueueRow
            Dim rowtbl_RptQueueRow As tbl_RptQueueRow = CType(Me.NewRow,tbl_RptQueueRow)
            Dim columnValuesArray() As Object = New Object() {RptDefID, Priority, Format, DestinationFolder, EmailTo, EmailCC, EmailSubject, EmailMessage, DateTimeAdded, DateTimeProcessed, UserID, StatusMessage, Type, StartDate, EndDate, AllDay, Subject, Location, Description, Status, Label, ResourceID, RecurrenceInfo, ReminderInfo, Nothing, Printer, NumCopies, TimeStampFile, FTP}
            rowtbl_RptQueueRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_RptQueueRow)
            Return rowtbl_RptQueueRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByUniqueID(ByVal UniqueID As Integer) As tbl_RptQueueRow
            Return CType(Me.Rows.Find(New Object() {UniqueID}),tbl_RptQueueRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RptQueueDataTable = CType(MyBase.Clone,tbl_RptQueueDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RptQueueDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRptDefID = MyBase.Columns("RptDefID")
            Me.columnPriority = MyBase.Columns("Priority")
            Me.columnFormat = MyBase.Columns("Format")
            Me.columnDestinationFolder = MyBase.Columns("DestinationFolder")
            Me.columnEmailTo = MyBase.Columns("EmailTo")
            Me.columnEmailCC = MyBase.Columns("EmailCC")
            Me.columnEmailSubject = MyBase.Columns("EmailSubject")
            Me.columnEmailMessage = MyBase.Columns("EmailMessage")
            Me.columnDateTimeAdded = MyBase.Columns("DateTimeAdded")
            Me.columnDateTimeProcessed = MyBase.Columns("DateTimeProcessed")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnStatusMessage = MyBase.Columns("StatusMessage")
            Me.columnType = MyBase.Columns("Type")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnAllDay = MyBase.Columns("AllDay")
            Me.columnSubject = MyBase.Columns("Subject")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnLabel = MyBase.Columns("Label")
            Me.columnResourceID = MyBase.Columns("ResourceID")
            Me.columnRecurrenceInfo = MyBase.Columns("RecurrenceInfo")
            Me.columnReminderInfo = MyBase.Columns("ReminderInfo")
            Me.columnUniqueID = MyBase.Columns("UniqueID")
            Me.columnPrinter = MyBase.Columns("Printer")
            Me.columnNumCopies = MyBase.Columns("NumCopies")
            Me.columnTimeStampFile = MyBase.Columns("TimeStampFile")
            Me.columnFTP = MyBase.Columns("FTP")
        End Sub
        
    End Class
    
End Class
