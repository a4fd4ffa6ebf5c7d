Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_RptCategory As tbl_RptCategoryDataTable
    
    Private tabletbl_RptBatchGroup As tbl_RptBatchGroupDataTable
    
    Private tabletbl_RptDataSource As tbl_RptDataSourceDataTable
    
    Private tabletbl_RptDesign As tbl_RptDesignDataTable
    
    Private tablevw_Param As vw_ParamDataTable
    
    Private tabletbl_RptParam As tbl_RptParamDataTable
    
    Private tabletbl_RptDef As tbl_RptDefDataTable
    
    Private tablevw_RptDef As vw_RptDefDataTable
    
    Private tabletbl_rptParameters As tbl_rptParametersDataTable
    
    Private tabletbl_RptDefCategory As tbl_RptDefCategoryDataTable
    
    Private tabletbl_RptDefBatchGroup As tbl_RptDefBatchGroupDataTable
    
    Private tabletbl_RptDefParamText As tbl_RptDefParamTextDataTable
    
    Private tabletbl_RptDefParamNumeric As tbl_RptDefParamNumericDataTable
    
    Private tabletbl_RptDefParamDate As tbl_RptDefParamDateDataTable
    
    Private tabletbl_DateLookup As tbl_DateLookupDataTable
    
    Private tabletbl_RptDefParamData As tbl_RptDefParamDataDataTable
    
    Private tabletbl_rptPreferences As tbl_rptPreferencesDataTable
    
    Private tabletbl_RptQueue As tbl_RptQueueDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tbl_RptCategory")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptCategoryDataTable(ds.Tables("tbl_RptCategory")))
            End If
            If (Not (ds.Tables("tbl_RptBatchGroup")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptBatchGroupDataTable(ds.Tables("tbl_RptBatchGroup")))
            End If
            If (Not (ds.Tables("tbl_RptDataSource")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDataSourceDataTable(ds.Tables("tbl_RptDataSource")))
            End If
            If (Not (ds.Tables("tbl_RptDesign")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDesignDataTable(ds.Tables("tbl_RptDesign")))
            End If
            If (Not (ds.Tables("vw_Param")) Is Nothing) Then
                MyBase.Tables.Add(New vw_ParamDataTable(ds.Tables("vw_Param")))
            End If
            If (Not (ds.Tables("tbl_RptParam")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptParamDataTable(ds.Tables("tbl_RptParam")))
            End If
            If (Not (ds.Tables("tbl_RptDef")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefDataTable(ds.Tables("tbl_RptDef")))
            End If
            If (Not (ds.Tables("vw_RptDef")) Is Nothing) Then
                MyBase.Tables.Add(New vw_RptDefDataTable(ds.Tables("vw_RptDef")))
            End If
            If (Not (ds.Tables("tbl_rptParameters")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_rptParametersDataTable(ds.Tables("tbl_rptParameters")))
            End If
            If (Not (ds.Tables("tbl_RptDefCategory")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefCategoryDataTable(ds.Tables("tbl_RptDefCategory")))
            End If
            If (Not (ds.Tables("tbl_RptDefBatchGroup")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefBatchGroupDataTable(ds.Tables("tbl_RptDefBatchGroup")))
            End If
            If (Not (ds.Tables("tbl_RptDefParamText")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefParamTextDataTable(ds.Tables("tbl_RptDefParamText")))
            End If
            If (Not (ds.Tables("tbl_RptDefParamNumeric")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefParamNumericDataTable(ds.Tables("tbl_RptDefParamNumeric")))
            End If
            If (Not (ds.Tables("tbl_RptDefParamDate")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefParamDateDataTable(ds.Tables("tbl_RptDefParamDate")))
            End If
            If (Not (ds.Tables("tbl_DateLookup")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DateLookupDataTable(ds.Tables("tbl_DateLookup")))
            End If
            If (Not (ds.Tables("tbl_RptDefParamData")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefParamDataDataTable(ds.Tables("tbl_RptDefParamData")))
            End If
            If (Not (ds.Tables("tbl_rptPreferences")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_rptPreferencesDataTable(ds.Tables("tbl_rptPreferences")))
            End If
            If (Not (ds.Tables("tbl_RptQueue")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptQueueDataTable(ds.Tables("tbl_RptQueue")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptCategory() As tbl_RptCategoryDataTable
        Get
            Return Me.tabletbl_RptCategory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptBatchGroup() As tbl_RptBatchGroupDataTable
        Get
            Return Me.tabletbl_RptBatchGroup
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDataSource() As tbl_RptDataSourceDataTable
        Get
            Return Me.tabletbl_RptDataSource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDesign() As tbl_RptDesignDataTable
        Get
            Return Me.tabletbl_RptDesign
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_Param() As vw_ParamDataTable
        Get
            Return Me.tablevw_Param
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptParam() As tbl_RptParamDataTable
        Get
            Return Me.tabletbl_RptParam
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDef() As tbl_RptDefDataTable
        Get
            Return Me.tabletbl_RptDef
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_RptDef() As vw_RptDefDataTable
        Get
            Return Me.tablevw_RptDef
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_rptParameters() As tbl_rptParametersDataTable
        Get
            Return Me.tabletbl_rptParameters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDefCategory() As tbl_RptDefCategoryDataTable
        Get
            Return Me.tabletbl_RptDefCategory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDefBatchGroup() As tbl_RptDefBatchGroupDataTable
        Get
            Return Me.tabletbl_RptDefBatchGroup
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDefParamText() As tbl_RptDefParamTextDataTable
        Get
            Return Me.tabletbl_RptDefParamText
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDefParamNumeric() As tbl_RptDefParamNumericDataTable
        Get
            Return Me.tabletbl_RptDefParamNumeric
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDefParamDate() As tbl_RptDefParamDateDataTable
        Get
            Return Me.tabletbl_RptDefParamDate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_DateLookup() As tbl_DateLookupDataTable
        Get
            Return Me.tabletbl_DateLookup
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptDefParamData() As tbl_RptDefParamDataDataTable
        Get
            Return Me.tabletbl_RptDefParamData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_rptPreferences() As tbl_rptPreferencesDataTable
        Get
            Return Me.tabletbl_rptPreferences
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RptQueue() As tbl_RptQueueDataTable
        Get
            Return Me.tabletbl_RptQueue
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tbl_RptCategory")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptCategoryDataTable(ds.Tables("tbl_RptCategory")))
            End If
            If (Not (ds.Tables("tbl_RptBatchGroup")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptBatchGroupDataTable(ds.Tables("tbl_RptBatchGroup")))
            End If
            If (Not (ds.Tables("tbl_RptDataSource")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDataSourceDataTable(ds.Tables("tbl_RptDataSource")))
            End If
            If (Not (ds.Tables("tbl_RptDesign")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDesignDataTable(ds.Tables("tbl_RptDesign")))
            End If
            If (Not (ds.Tables("vw_Param")) Is Nothing) Then
                MyBase.Tables.Add(New vw_ParamDataTable(ds.Tables("vw_Param")))
            End If
            If (Not (ds.Tables("tbl_RptParam")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptParamDataTable(ds.Tables("tbl_RptParam")))
            End If
            If (Not (ds.Tables("tbl_RptDef")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefDataTable(ds.Tables("tbl_RptDef")))
            End If
            If (Not (ds.Tables("vw_RptDef")) Is Nothing) Then
                MyBase.Tables.Add(New vw_RptDefDataTable(ds.Tables("vw_RptDef")))
            End If
            If (Not (ds.Tables("tbl_rptParameters")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_rptParametersDataTable(ds.Tables("tbl_rptParameters")))
            End If
            If (Not (ds.Tables("tbl_RptDefCategory")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefCategoryDataTable(ds.Tables("tbl_RptDefCategory")))
            End If
            If (Not (ds.Tables("tbl_RptDefBatchGroup")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefBatchGroupDataTable(ds.Tables("tbl_RptDefBatchGroup")))
            End If
            If (Not (ds.Tables("tbl_RptDefParamText")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefParamTextDataTable(ds.Tables("tbl_RptDefParamText")))
            End If
            If (Not (ds.Tables("tbl_RptDefParamNumeric")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefParamNumericDataTable(ds.Tables("tbl_RptDefParamNumeric")))
            End If
            If (Not (ds.Tables("tbl_RptDefParamDate")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefParamDateDataTable(ds.Tables("tbl_RptDefParamDate")))
            End If
            If (Not (ds.Tables("tbl_DateLookup")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DateLookupDataTable(ds.Tables("tbl_DateLookup")))
            End If
            If (Not (ds.Tables("tbl_RptDefParamData")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptDefParamDataDataTable(ds.Tables("tbl_RptDefParamData")))
            End If
            If (Not (ds.Tables("tbl_rptPreferences")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_rptPreferencesDataTable(ds.Tables("tbl_rptPreferences")))
            End If
            If (Not (ds.Tables("tbl_RptQueue")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RptQueueDataTable(ds.Tables("tbl_RptQueue")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletbl_RptCategory = CType(MyBase.Tables("tbl_RptCategory"),tbl_RptCategoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptCategory) Is Nothing) Then
                Me.tabletbl_RptCategory.InitVars
            End If
        End If
        Me.tabletbl_RptBatchGroup = CType(MyBase.Tables("tbl_RptBatchGroup"),tbl_RptBatchGroupDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptBatchGroup) Is Nothing) Then
                Me.tabletbl_RptBatchGroup.InitVars
            End If
        End If
        Me.tabletbl_RptDataSource = CType(MyBase.Tables("tbl_RptDataSource"),tbl_RptDataSourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDataSource) Is Nothing) Then
                Me.tabletbl_RptDataSource.InitVars
            End If
        End If
        Me.tabletbl_RptDesign = CType(MyBase.Tables("tbl_RptDesign"),tbl_RptDesignDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDesign) Is Nothing) Then
                Me.tabletbl_RptDesign.InitVars
            End If
        End If
        Me.tablevw_Param = CType(MyBase.Tables("vw_Param"),vw_ParamDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevw_Param) Is Nothing) Then
                Me.tablevw_Param.InitVars
            End If
        End If
        Me.tabletbl_RptParam = CType(MyBase.Tables("tbl_RptParam"),tbl_RptParamDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptParam) Is Nothing) Then
                Me.tabletbl_RptParam.InitVars
            End If
        End If
        Me.tabletbl_RptDef = CType(MyBase.Tables("tbl_RptDef"),tbl_RptDefDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDef) Is Nothing) Then
                Me.tabletbl_RptDef.InitVars
            End If
        End If
        Me.tablevw_RptDef = CType(MyBase.Tables("vw_RptDef"),vw_RptDefDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevw_RptDef) Is Nothing) Then
                Me.tablevw_RptDef.InitVars
            End If
        End If
        Me.tabletbl_rptParameters = CType(MyBase.Tables("tbl_rptParameters"),tbl_rptParametersDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_rptParameters) Is Nothing) Then
                Me.tabletbl_rptParameters.InitVars
            End If
        End If
        Me.tabletbl_RptDefCategory = CType(MyBase.Tables("tbl_RptDefCategory"),tbl_RptDefCategoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDefCategory) Is Nothing) Then
                Me.tabletbl_RptDefCategory.InitVars
            End If
        End If
        Me.tabletbl_RptDefBatchGroup = CType(MyBase.Tables("tbl_RptDefBatchGroup"),tbl_RptDefBatchGroupDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDefBatchGroup) Is Nothing) Then
                Me.tabletbl_RptDefBatchGroup.InitVars
            End If
        End If
        Me.tabletbl_RptDefParamText = CType(MyBase.Tables("tbl_RptDefParamText"),tbl_RptDefParamTextDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDefParamText) Is Nothing) Then
                Me.tabletbl_RptDefParamText.InitVars
            End If
        End If
        Me.tabletbl_RptDefParamNumeric = CType(MyBase.Tables("tbl_RptDefParamNumeric"),tbl_RptDefParamNumericDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDefParamNumeric) Is Nothing) Then
                Me.tabletbl_RptDefParamNumeric.InitVars
            End If
        End If
        Me.tabletbl_RptDefParamDate = CType(MyBase.Tables("tbl_RptDefParamDate"),tbl_RptDefParamDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDefParamDate) Is Nothing) Then
                Me.tabletbl_RptDefParamDate.InitVars
            End If
        End If
        Me.tabletbl_DateLookup = CType(MyBase.Tables("tbl_DateLookup"),tbl_DateLookupDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_DateLookup) Is Nothing) Then
                Me.tabletbl_DateLookup.InitVars
            End If
        End If
        Me.tabletbl_RptDefParamData = CType(MyBase.Tables("tbl_RptDefParamData"),tbl_RptDefParamDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptDefParamData) Is Nothing) Then
                Me.tabletbl_RptDefParamData.InitVars
            End If
        End If
        Me.tabletbl_rptPreferences = CType(MyBase.Tables("tbl_rptPreferences"),tbl_rptPreferencesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_rptPreferences) Is Nothing) Then
                Me.tabletbl_rptPreferences.InitVars
            End If
        End If
        Me.tabletbl_RptQueue = CType(MyBase.Tables("tbl_RptQueue"),tbl_RptQueueDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RptQueue) Is Nothing) Then
                Me.tabletbl_RptQueue.InitVars
            End If
        End If
    End Sub
    
End Class
