' Stands in for ActiveQueryBuilder's QueryBuilder control and PlainTextSQLBuilder: the SQL is edited as text and
' SQLUpdated is raised on each change. The query's parameters and statistics and the metadata tree come with issue 11.
Namespace ActiveDatabaseSoftware.ActiveQueryBuilder

    Public Enum KeywordFormat
        None
    End Enum
    Public Enum ObjectsGroupingType
        None
    End Enum
    Public Enum ObjectsSortingType
        None
    End Enum
    Public Enum QueryBuilderProperties
        None
    End Enum

    Public Class QueryBuilder
        Inherits UserControl

        Private WithEvents Editor As New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Public Event SQLUpdated As EventHandler

        Public Sub New()
            Controls.Add(Editor)
        End Sub

        Public Property SQL As String
            Get
                Return Editor.Text
            End Get
            Set(ByVal value As String)
                Editor.Text = value
            End Set
        End Property

        Private Sub Editor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Editor.TextChanged
            RaiseEvent SQLUpdated(Me, e)
        End Sub

        Public Property LayoutSQL As String = ""
        Public Property MetadataProvider As BaseMetadataProvider
        Public Property SyntaxProvider As BaseSyntaxProvider
        Public ReadOnly Property MetadataContainer As New MetadataContainer
        Public Property MetadataFilter As Object

        Public Sub RefreshMetadata()
            Throw New NotImplementedException("issue 11")
        End Sub
        Public ReadOnly Property Parameters As List(Of QueryParameter)
            Get
                Throw New NotImplementedException("issue 11")
            End Get
        End Property
        Public ReadOnly Property QueryStatistics As QueryStatistics
            Get
                Throw New NotImplementedException("issue 11")
            End Get
        End Property
        Public Shared Sub EditMetadataContainer(ByVal container As MetadataContainer, ByVal readOnlyMode As Boolean, ByVal filter As Object)
            Throw New NotImplementedException("issue 11")
        End Sub
        Public Shared Sub ShowAboutDialog()
            MsgBox("Query builder stand-in: the SQL is edited as text.")
        End Sub

        ' Look of the visual builder: kept as set.
        Public ReadOnly Property AddObjectFormOptions As New AddObjectFormOptions
        Public ReadOnly Property CriteriaListOptions As New CriteriaListOptions
        Public ReadOnly Property FieldListOptions As New FieldListOptions
        Public ReadOnly Property MetadataTreeOptions As New MetadataTreeOptions
        Public ReadOnly Property QueryStructureTreeOptions As New QueryStructureTreeOptions
        Public Property DiagramObjectColor As Color
        Public Property FocusedDiagramObjectColor As Color
        Public Property DiagramObjectFont As Font
        Public Property TreeFont As Font
        Public Property SleepModeText As String
        Public Property SnapSize As Size
    End Class

    Public Class AddObjectFormOptions
        Public Property Height As Integer
        Public Property Width As Integer
        Public Property MinimumSize As Size
    End Class
    Public Class CriteriaListOptions
        Public Property CriteriaListFont As Font
    End Class
    Public Class FieldListOptions
        Public ReadOnly Property DescriptionColumnOptions As New ColumnOptions
        Public ReadOnly Property MarkColumnOptions As New ColumnOptions
        Public ReadOnly Property NameColumnOptions As New ColumnOptions
        Public ReadOnly Property TypeColumnOptions As New ColumnOptions
    End Class
    Public Class ColumnOptions
        Public Property Color As Color
        Public Property PKColor As Color
        Public Property PKIcon As Image
    End Class
    Public Class MetadataTreeOptions
        Public Property ImageList As ImageList
        Public Property GroupingType As ObjectsGroupingType
        Public Property SortingType As ObjectsSortingType
        Public Property TreeWidth As Integer
        Public Property DatabaseImageIndex As Integer
        Public Property SchemaImageIndex As Integer
        Public Property TablesNodeImageIndex As Integer
        Public Property ViewsNodeImageIndex As Integer
        Public Property ProceduresNodeImageIndex As Integer
        Public Property SystemTablesImageIndex As Integer
        Public Property SystemViewsImageIndex As Integer
        Public Property SystemProceduresImageIndex As Integer
        Public Property UserTablesImageIndex As Integer
        Public Property UserViewsImageIndex As Integer
        Public Property UserProceduresImageIndex As Integer
        Public Property TablesNodeText As String
        Public Property ViewsNodeText As String
        Public Property ProceduresNodeText As String
        Public Property SynonymsNodeText As String
    End Class
    Public Class QueryStructureTreeOptions
        Public Property ImageList As ImageList
        Public Property FieldImageIndex As Integer
        Public Property FieldsImageIndex As Integer
        Public Property FromImageIndex As Integer
        Public Property FromObjImageIndex As Integer
        Public Property QueriesImageIndex As Integer
        Public Property FieldsNodeText As String
        Public Property FromNodeText As String
        Public Property UnionsNodeText As String
    End Class

    Public Class QueryParameter
        Public Property FullName As String
        Public Property DataType As DbType
    End Class

    Public Class QueryStatistics
        Public ReadOnly Property UsedDatabaseObjects As New List(Of StatisticsItem)
        Public ReadOnly Property UsedDatabaseObjectColumns As New List(Of StatisticsItem)
        Public ReadOnly Property OutputColumns As New List(Of StatisticsItem)
    End Class
    Public Class StatisticsItem
        Public Property FullName As New SQLQualifiedName
        Public Property Expression As String
    End Class

    Public Class BaseSQLBuilder
        Inherits Component
    End Class

    ''' <summary>Gives the SQL of its QueryBuilder as plain text and passes on its SQLUpdated.</summary>
    Public Class PlainTextSQLBuilder
        Inherits BaseSQLBuilder
        Private WithEvents Builder As QueryBuilder
        Public Event SQLUpdated As EventHandler
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property KeywordFormat As KeywordFormat
        Public Property QueryBuilder As QueryBuilder
            Get
                Return Builder
            End Get
            Set(ByVal value As QueryBuilder)
                Builder = value
            End Set
        End Property
        Public ReadOnly Property SQL As String
            Get
                Return Builder.SQL
            End Get
        End Property
        Private Sub Builder_SQLUpdated(ByVal sender As Object, ByVal e As EventArgs) Handles Builder.SQLUpdated
            RaiseEvent SQLUpdated(Me, e)
        End Sub
    End Class

End Namespace
