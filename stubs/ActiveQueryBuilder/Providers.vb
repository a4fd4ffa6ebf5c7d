' Stands in for ActiveQueryBuilder's metadata providers, syntax providers and metadata objects: each provider keeps
' its connection or settings and reads tables, views and their fields through the connection (GetSchema and an empty
' SELECT); the event provider asks its handlers. The metadata container keeps the objects and saves them as XML.
Namespace ActiveDatabaseSoftware.ActiveQueryBuilder

    Public Enum IdentCaseSensitivity
        None
    End Enum
    Public Enum OracleServerVersion
        None
    End Enum

    Public Class BaseMetadataProvider
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Connection As DbConnection
        Public ReadOnly Property Connected As Boolean
            Get
                Return Connection IsNot Nothing AndAlso Connection.State = ConnectionState.Open
            End Get
        End Property

        ''' <summary>Fills the container with the tables, then the views, each with its fields.</summary>
        Friend Sub LoadMetadata(ByVal container As MetadataContainer)
            For Each view As Boolean In {False, True}
                For Each name As String In ObjectNames(view)
                    Dim obj As New MetadataObject With {.FullNameStr = name, .IsView = view}
                    LoadObject(obj)
                    container.Objects.Add(obj)
                Next
            Next
        End Sub

        ''' <summary>The user tables (TABLE_TYPE holds "TABLE" but not "SYSTEM") or the views, opening the connection.</summary>
        Protected Overridable Function ObjectNames(ByVal view As Boolean) As List(Of String)
            ObjectNames = New List(Of String)
            If Connection Is Nothing Then Exit Function
            If Not Connected Then Connection.Open()
            For Each row As DataRow In Schema(If(view, "Views", "Tables")).Rows
                Dim type As String = If(row.Table.Columns.Contains("TABLE_TYPE"), row("TABLE_TYPE").ToString.ToUpper, "TABLE")
                If view OrElse (type.Contains("TABLE") AndAlso Not type.Contains("SYSTEM")) Then ObjectNames.Add(row("TABLE_NAME").ToString)
            Next
        End Function

        Protected Overridable Function Schema(ByVal collection As String) As DataTable
            Return Connection.GetSchema(collection)
        End Function

        ''' <summary>The object's fields: the column names of an empty SELECT from it.</summary>
        Protected Overridable Sub LoadObject(ByVal obj As MetadataObject)
            Using cmd As DbCommand = Connection.CreateCommand()
                cmd.CommandText = "SELECT * FROM " & Quote(obj.FullNameStr) & " WHERE 1 = 0"
                Using r As DbDataReader = cmd.ExecuteReader()
                    For i As Integer = 0 To r.FieldCount - 1
                        obj.Fields.AddField(r.GetName(i))
                    Next
                End Using
            End Using
        End Sub

        Protected Overridable Function Quote(ByVal name As String) As String
            Return name
        End Function
    End Class

    Public Class MSSQLMetadataProvider
        Inherits BaseMetadataProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
    Public Class OracleMetadataProvider
        Inherits BaseMetadataProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
    Public Class OLEDBMetadataProvider
        Inherits BaseMetadataProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Protected Overrides Function Quote(ByVal name As String) As String
            Return "[" & name & "]"
        End Function
    End Class
    Public Class ODBCMetadataProvider
        Inherits BaseMetadataProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        ''' <summary>Only the objects of the connection's database (the catalog the DSN opens).</summary>
        Protected Overrides Function Schema(ByVal collection As String) As DataTable
            Return Connection.GetSchema(collection, {Connection.Database})
        End Function
    End Class
    Public Class MySQLMetadataProvider
        Inherits BaseMetadataProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        ''' <summary>Only the objects of the connection's database.</summary>
        Protected Overrides Function Schema(ByVal collection As String) As DataTable
            Return Connection.GetSchema(collection, {Nothing, Connection.Database})
        End Function
        Protected Overrides Function Quote(ByVal name As String) As String
            Return "`" & name & "`"
        End Function
    End Class

    ''' <summary>A provider whose objects come from the handlers of its events.</summary>
    Public Class EventMetadataProvider
        Inherits BaseMetadataProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Event GetTables(ByVal sender As BaseMetadataProvider, ByVal databaseObjects As SQLQualifiedNameList)
        Public Event GetViews(ByVal sender As BaseMetadataProvider, ByVal databaseObjects As SQLQualifiedNameList)
        Public Event GetFields(ByVal sender As BaseMetadataProvider, ByVal obj As MetadataObject)
        Public Event GetRelations(ByVal sender As BaseMetadataProvider, ByVal obj As MetadataObject)
        Protected Overrides Function ObjectNames(ByVal view As Boolean) As List(Of String)
            Dim names As New SQLQualifiedNameList
            If view Then RaiseEvent GetViews(Me, names) Else RaiseEvent GetTables(Me, names)
            Return names
        End Function
        Protected Overrides Sub LoadObject(ByVal obj As MetadataObject)
            RaiseEvent GetFields(Me, obj)
            RaiseEvent GetRelations(Me, obj)
        End Sub
    End Class

    Public Class SQLQualifiedName
        Public Property QualifiedName As String = ""
        Public Sub Parse(ByVal name As String)
            QualifiedName = name
        End Sub
    End Class

    Public Class SQLQualifiedNameList
        Inherits List(Of String)
    End Class

    Public Class MetadataObject
        Public Property FullNameStr As String = ""
        Friend Property IsView As Boolean
        Public ReadOnly Property Fields As New MetadataFieldList
        Public ReadOnly Property Relations As New MetadataRelationList
    End Class

    Public Class MetadataFieldList
        Inherits List(Of String)
        Public Sub AddField(ByVal name As String)
            Add(name)
        End Sub
    End Class

    Public Class MetadataRelation
        Public ReadOnly Property KeyFields As New List(Of String)
        Public ReadOnly Property ChildFields As New List(Of String)
        Public ReadOnly Property ChildTable As New SQLQualifiedName
    End Class

    Public Class MetadataRelationList
        Inherits List(Of MetadataRelation)
        Public Overloads Function Add() As MetadataRelation
            Add = New MetadataRelation
            Add(Add)
        End Function
    End Class

    ''' <summary>The metadata the builder has loaded, kept in XML files of its own form.</summary>
    Public Class MetadataContainer
        Friend ReadOnly Objects As New List(Of MetadataObject)
        Friend Event Changed As EventHandler
        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Sub Clear()
            Objects.Clear()
            OnChanged()
        End Sub
        Public Sub LoadFromXMLFile(ByVal fileName As String)
            Objects.Clear()
            For Each x As XElement In XElement.Load(fileName).<Object>
                Dim obj As New MetadataObject With {.FullNameStr = x.@Name, .IsView = x.@View = "true"}
                obj.Fields.AddRange(From f In x.<Field> Select f.Value)
                For Each r As XElement In x.<Relation>
                    Dim relation As MetadataRelation = obj.Relations.Add()
                    relation.ChildTable.Parse(r.@Child)
                    relation.KeyFields.AddRange(From k In r.<Key> Select k.Value)
                    relation.ChildFields.AddRange(From k In r.<ChildField> Select k.Value)
                Next
                Objects.Add(obj)
            Next
            OnChanged()
        End Sub
        Public Sub SaveToXMLFile(ByVal fileName As String)
            Dim x As XElement = <Metadata>
                                    <%= From o In Objects Select
                                        <Object Name=<%= o.FullNameStr %> View=<%= If(o.IsView, "true", "false") %>>
                                            <%= From f In o.Fields Select <Field><%= f %></Field> %>
                                            <%= From r In o.Relations Select
                                                <Relation Child=<%= r.ChildTable.QualifiedName %>>
                                                    <%= From k In r.KeyFields Select <Key><%= k %></Key> %>
                                                    <%= From k In r.ChildFields Select <ChildField><%= k %></ChildField> %>
                                                </Relation> %>
                                        </Object> %>
                                </Metadata>
            x.Save(fileName)
        End Sub
    End Class

    ''' <summary>
    ''' The syntax providers in this stub only keep their property values and do nothing with them,
    ''' unlike ActiveQueryBuilder, where a syntax provider sets the SQL dialect that the builder
    ''' parses and writes.
    ''' </summary>
    Public Class BaseSyntaxProvider
        Inherits Component
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class
    Public Class MSAccessSyntaxProvider
        Inherits BaseSyntaxProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property IdentCaseSens As IdentCaseSensitivity
    End Class
    Public Class MSSQLSyntaxProvider
        Inherits BaseSyntaxProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property DefaultSchema As String = ""
    End Class
    Public Class MySQLSyntaxProvider
        Inherits BaseSyntaxProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
    Public Class OracleSyntaxProvider
        Inherits BaseSyntaxProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property ServerVersion As OracleServerVersion
    End Class
    Public Class UniversalSyntaxProvider
        Inherits BaseSyntaxProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property BuiltinFunctionNames As New List(Of String)
    End Class

End Namespace
