' Stands in for ActiveQueryBuilder's metadata providers, syntax providers and metadata objects: each provider keeps
' its connection or settings. Reading tables, views and fields through the connection comes with issue 11.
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
    End Class
    Public Class ODBCMetadataProvider
        Inherits BaseMetadataProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
    Public Class MySQLMetadataProvider
        Inherits BaseMetadataProvider
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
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

    ''' <summary>The metadata the builder has loaded; keeping it in XML comes with issue 11.</summary>
    Public Class MetadataContainer
        Public Sub Clear()
            Throw New NotImplementedException("issue 11")
        End Sub
        Public Sub LoadFromXMLFile(ByVal fileName As String)
            Throw New NotImplementedException("issue 11")
        End Sub
        Public Sub SaveToXMLFile(ByVal fileName As String)
            Throw New NotImplementedException("issue 11")
        End Sub
    End Class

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
