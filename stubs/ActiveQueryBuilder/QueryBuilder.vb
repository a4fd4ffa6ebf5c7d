' Stands in for ActiveQueryBuilder's QueryBuilder control and PlainTextSQLBuilder: the SQL is edited as text beside a
' tree of the provider's tables and views (a double-click puts a name into the text), SQLUpdated is raised on each
' change, and the parameters and statistics are read from the SQL text.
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

    ''' <summary>
    ''' In this stub the query is a plain text box beside a tree of tables and views, with no query
    ''' diagram, and SQL returns the text exactly as typed; ActiveQueryBuilder builds and shows the
    ''' query visually.
    ''' </summary>
    Public Class QueryBuilder
        Inherits UserControl

        Private WithEvents Editor As New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Private WithEvents Tree As New TreeView With {.Dock = DockStyle.Left, .Width = 200}
        Private WithEvents Metadata As New MetadataContainer
        Private Provider As BaseMetadataProvider
        Public Event SQLUpdated As EventHandler

        Public Sub New()
            Controls.AddRange({Editor, New Splitter With {.Dock = DockStyle.Left}, Tree})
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

        ''' <summary>The query as text: there is no diagram to keep besides it.</summary>
        Public Property LayoutSQL As String
            Get
                Return SQL
            End Get
            Set(ByVal value As String)
                SQL = value
            End Set
        End Property

        ''' <summary>Setting a provider loads its metadata into the tree, as the builder shows it.</summary>
        Public Property MetadataProvider As BaseMetadataProvider
            Get
                Return Provider
            End Get
            Set(ByVal value As BaseMetadataProvider)
                Provider = value
                If value IsNot Nothing Then RefreshMetadata()
            End Set
        End Property
        ''' <summary>
        ''' SyntaxProvider is stored but never read here, so the text is not checked against any SQL
        ''' dialect; the library's builder parses the query with it.
        ''' </summary>
        Public Property SyntaxProvider As BaseSyntaxProvider
        Public ReadOnly Property MetadataContainer As MetadataContainer
            Get
                Return Metadata
            End Get
        End Property
        Public Property MetadataFilter As Object

        Public Sub RefreshMetadata()
            Metadata.Objects.Clear()
            If Provider IsNot Nothing Then Provider.LoadMetadata(Metadata)
            Metadata.OnChanged()
        End Sub

        Private Sub Metadata_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles Metadata.Changed
            FillTree(Tree, Metadata)
        End Sub

        Private Sub Tree_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles Tree.NodeMouseDoubleClick
            If e.Node.Parent IsNot Nothing Then Editor.SelectedText = e.Node.Text
        End Sub

        ''' <summary>Tables and Views, each object with its fields; a node's Tag is the object it belongs to.</summary>
        Private Shared Sub FillTree(ByVal tree As TreeView, ByVal container As MetadataContainer)
            tree.BeginUpdate()
            tree.Nodes.Clear()
            For Each view As Boolean In {False, True}
                Dim group As TreeNode = tree.Nodes.Add(If(view, "Views", "Tables"))
                For Each obj As MetadataObject In container.Objects.Where(Function(o) o.IsView = view)
                    Dim node As TreeNode = group.Nodes.Add(obj.FullNameStr)
                    node.Tag = obj
                    node.Nodes.AddRange((From f In obj.Fields Select New TreeNode(f) With {.Tag = obj}).ToArray)
                Next
                group.Expand()
            Next
            tree.EndUpdate()
        End Sub

        ''' <summary>The `:name`, `@name` and `?` marks outside quotes, each name once and each `?` on its own.</summary>
        Public ReadOnly Property Parameters As List(Of QueryParameter)
            Get
                Parameters = New List(Of QueryParameter)
                For Each m As Match In Regex.Matches(SQL, "'[^']*'|""[^""]*""|`[^`]*`|\[[^\]]*\]|(?<![\w:@])([:@]\w+|\?)")
                    Dim name As String = m.Groups(1).Value
                    If name = "?" OrElse (name <> "" AndAlso Not Parameters.Exists(Function(p) p.FullName = name)) Then
                        Parameters.Add(New QueryParameter With {.FullName = name, .DataType = DbType.String})
                    End If
                Next
            End Get
        End Property

        ''' <summary>
        ''' From the SQL text: the output expressions of the select list, the objects named in FROM and its joins, and
        ''' those objects' fields (as loaded in the metadata) that the text names.
        ''' </summary>
        Public ReadOnly Property QueryStatistics As QueryStatistics
            Get
                QueryStatistics = New QueryStatistics
                ' Only the first SELECT ... FROM that this pattern finds is read, so subqueries
                ' and later UNION parts add nothing to these statistics; the library gathers them
                ' from the whole parsed query.
                Dim m As Match = Regex.Match(SQL, "\bSELECT\s+(?:DISTINCT\s+|TOP\s+\d+\s+)*(.*?)\s*\bFROM\b(.*?)(?=\bWHERE\b|\bGROUP\b|\bORDER\b|\bHAVING\b|\bUNION\b|;|$)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Dim depth, start As Integer
                Dim list As String = m.Groups(1).Value & ","
                For i As Integer = 0 To list.Length - 1
                    If list(i) = "("c Then depth += 1
                    If list(i) = ")"c Then depth -= 1
                    If list(i) = ","c AndAlso depth = 0 Then
                        If list.Substring(start, i - start).Trim <> "" Then QueryStatistics.OutputColumns.Add(New StatisticsItem With {.Expression = list.Substring(start, i - start).Trim})
                        start = i + 1
                    End If
                Next
                For Each part As String In Regex.Split(m.Groups(2).Value, ",|\bJOIN\b", RegexOptions.IgnoreCase)
                    Dim name As String = Regex.Match(part, "^\s*([^\s()]+)").Groups(1).Value.Trim("[]`""".ToCharArray)
                    If name = "" Then Continue For
                    Dim item As New StatisticsItem
                    item.FullName.Parse(name)
                    QueryStatistics.UsedDatabaseObjects.Add(item)
                    For Each obj As MetadataObject In Metadata.Objects.Where(Function(o) String.Equals(o.FullNameStr, name, StringComparison.OrdinalIgnoreCase))
                        For Each f As String In obj.Fields.Where(Function(x) Regex.IsMatch(SQL, "\b" & Regex.Escape(x) & "\b", RegexOptions.IgnoreCase))
                            Dim column As New StatisticsItem
                            column.FullName.Parse(name & "." & f)
                            QueryStatistics.UsedDatabaseObjectColumns.Add(column)
                        Next
                    Next
                Next
            End Get
        End Property

        ''' <summary>Shows the container's objects; unless read-only, Delete removes the chosen object or field.</summary>
        Public Shared Sub EditMetadataContainer(ByVal container As MetadataContainer, ByVal readOnlyMode As Boolean, ByVal filter As Object)
            ' The filter argument is ignored here and every object is listed, and the only edit is
            ' deleting with the Delete key; the library opens a full metadata editor and uses the
            ' filter to limit what it shows.
            Using f As New Form With {.Text = "Metadata", .ClientSize = New Size(320, 420), .StartPosition = FormStartPosition.CenterParent}
                Dim tree As New TreeView With {.Dock = DockStyle.Fill}
                FillTree(tree, container)
                If Not readOnlyMode Then
                    AddHandler tree.KeyDown, Sub(s, e)
                                                 Dim node As TreeNode = tree.SelectedNode
                                                 If e.KeyCode <> Keys.Delete OrElse node Is Nothing OrElse node.Tag Is Nothing Then Exit Sub
                                                 Dim obj As MetadataObject = node.Tag
                                                 If node.Parent.Tag Is Nothing Then container.Objects.Remove(obj) Else obj.Fields.Remove(node.Text)
                                                 node.Remove()
                                             End Sub
                End If
                f.Controls.Add(tree)
                f.ShowDialog()
            End Using
            container.OnChanged()
        End Sub
        Public Shared Sub ShowAboutDialog()
            ' A plain message box stands in for the library's About dialog.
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
        ''' <summary>
        ''' KeywordFormat is kept but never applied: SQL below is the editor text as typed, while
        ''' the library's builder writes keywords in the chosen case.
        ''' </summary>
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
