' Stands in for the DevExpress grid control (DevExpress.XtraGrid and .Columns): a UserControl that shows its
' MainView over the rows of DataSource/DataMember, with an embedded record navigator, and the grid columns.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Only Default and DisplayText exist in this stub; DevExpress's ColumnSortMode also has Value
    ''' and Custom.
    ''' </summary>
    Public Enum ColumnSortMode
        [Default]
        DisplayText
    End Enum

    Public Class GridSummaryItem
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        ''' <summary>
        ''' All four arguments are discarded, so this stub's item holds nothing. DevExpress's group
        ''' summary item keeps the summary type, field name, the column to show it under and the
        ''' display format.
        ''' </summary>
        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal showInColumn As Columns.GridColumn, ByVal displayFormat As String)
        End Sub
    End Class

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private _dataSource As Object, _dataMember As String = "", _mainView As BaseView, _init As Boolean
        Public ReadOnly Property ViewCollection As New ViewList
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property EmbeddedNavigator As New GridNavigator(Me)
        ''' <summary>The data source and member that the views bind to (a BindingSource with no member of its own
        ''' gives way to its DataSource when the grid names the member).</summary>
        Friend BindSource As Object, BindMember As String = ""
        Friend Manager As CurrencyManager

        Public Class ViewList
            Inherits ObjectModel.Collection(Of BaseView)
            Public Sub AddRange(ByVal views As BaseView())
                For Each v As BaseView In views
                    Add(v)
                Next
            End Sub
        End Class

        Public Sub New()
            EmbeddedNavigator.Dock = DockStyle.Bottom
            EmbeddedNavigator.Visible = False
            Controls.Add(EmbeddedNavigator)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(ByVal value As String)
                _dataMember = If(value, "")
                Bind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As BaseView)
                If _mainView IsNot Nothing Then Controls.Remove(_mainView.Display)
                _mainView = value
                If value IsNot Nothing Then
                    value.GridControl = Me
                    Controls.Add(value.Display)
                    value.Display.BringToFront()
                End If
                Bind()
            End Set
        End Property

        Public ReadOnly Property FocusedView As BaseView
            Get
                ' This stub always gives the main view. In DevExpress the focused view can be a
                ' detail view opened inside the main one.
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property Views(ByVal index As Integer) As BaseView
            Get
                Return ViewCollection(index)
            End Get
        End Property

        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return EmbeddedNavigator.Visible
            End Get
            Set(ByVal value As Boolean)
                EmbeddedNavigator.Visible = value
            End Set
        End Property

        ''' <summary>Reads the data source again and shows it.</summary>
        Public Sub RefreshDataSource()
            If Manager IsNot Nothing Then Manager.Refresh()
            If _mainView IsNot Nothing Then _mainView.Attach()
        End Sub

        Private Sub Bind()
            If _init Then Return
            BindSource = _dataSource
            BindMember = _dataMember
            Dim bs As BindingSource = TryCast(_dataSource, BindingSource)
            If bs IsNot Nothing AndAlso _dataMember <> "" AndAlso bs.DataMember = "" Then BindSource = bs.DataSource
            Manager = If(BindSource Is Nothing, Nothing, CType(BindingContext(BindSource, BindMember), CurrencyManager))
            If _mainView IsNot Nothing Then _mainView.Attach()
            EmbeddedNavigator.UpdateText()
        End Sub

        ''' <summary>Binds again once shown: the designer ends the grid's init before its BindingSource's.</summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Bind()
        End Sub

        ''' <summary>Leaving the grid posts the cell being edited and ends the focused row's edit, as DevExpress does;
        ''' a row the data source refuses keeps the focus.</summary>
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            MyBase.OnValidating(e)
            If _mainView IsNot Nothing AndAlso Not (_mainView.PostEditor() AndAlso _mainView.UpdateCurrentRow()) Then e.Cancel = True
        End Sub

        Friend Sub RaiseClick(ByVal e As EventArgs)
            OnClick(e)
        End Sub

        Friend Sub RaiseDoubleClick(ByVal e As EventArgs)
            OnDoubleClick(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
            Bind()
        End Sub
    End Class

    ''' <summary>The grid's record navigator: moves through the rows, appends, removes, ends and cancels edits,
    ''' raising ButtonClick first (Handled stops the button's own work).</summary>
    Public Class GridNavigator
        Inherits FlowLayoutPanel

        Public Class NavigatorButtons
            Public ReadOnly Property First As New NavigatorButton(NavigatorButtonType.First)
            Public ReadOnly Property Prev As New NavigatorButton(NavigatorButtonType.Prev)
            Public ReadOnly Property [Next] As New NavigatorButton(NavigatorButtonType.Next)
            Public ReadOnly Property Last As New NavigatorButton(NavigatorButtonType.Last)
            Public ReadOnly Property Append As New NavigatorButton(NavigatorButtonType.Append)
            Public ReadOnly Property Remove As New NavigatorButton(NavigatorButtonType.Remove)
            Public ReadOnly Property Edit As New NavigatorButton(NavigatorButtonType.Edit)
            Public ReadOnly Property EndEdit As New NavigatorButton(NavigatorButtonType.EndEdit)
            Public ReadOnly Property CancelEdit As New NavigatorButton(NavigatorButtonType.CancelEdit)
        End Class

        Private ReadOnly _grid As GridControl, _label As New Label With {.AutoSize = True, .Margin = New Padding(6, 6, 0, 0)}
        Private ReadOnly _shown As New Dictionary(Of Button, NavigatorButton)
        Public ReadOnly Property Buttons As New NavigatorButtons
        ''' <summary>
        ''' This stub stores the value but never reads it, so the buttons keep their default look.
        ''' DevExpress draws the navigator buttons in this border style.
        ''' </summary>
        Public Property ButtonStyle As BorderStyles
        ''' <summary>Kept as a value: the navigator stays docked at the grid's foot (an anchor would undock it).</summary>
        Public Shadows Property Anchor As AnchorStyles
        ''' <summary>
        ''' Only None has an effect in this stub: it hides the counter. Begin, Center and End all
        ''' leave the counter after the buttons, whereas DevExpress places the text at that
        ''' position.
        ''' </summary>
        Public Property TextLocation As NavigatorButtonsTextLocation = NavigatorButtonsTextLocation.Center
        Public Property TextStringFormat As String = "Record {0} of {1}"
        Public Event ButtonClick(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs)

        Friend Sub New(ByVal grid As GridControl)
            _grid = grid
            Height = 26
            For Each b As NavigatorButton In New NavigatorButton() {Buttons.First, Buttons.Prev, Buttons.Next, Buttons.Last, Buttons.Append, Buttons.Remove, Buttons.Edit, Buttons.EndEdit, Buttons.CancelEdit}
                Dim nb As NavigatorButton = b
                Dim btn As New Button With {.Text = Split("|<,<,>,>|,+,-,Edit,OK,X", ",")(Controls.Count), .Width = 36, .Height = 22, .Margin = New Padding(1)}
                AddHandler btn.Click, Sub() Press(nb)
                AddHandler nb.Changed, Sub() UpdateText()
                _shown.Add(btn, nb)
                Controls.Add(btn)
            Next
            Controls.Add(_label)
        End Sub

        ''' <summary>Shows the counter, and the buttons the view allows (no adding, removing or editing in a read-only
        ''' view).</summary>
        Friend Sub UpdateText()
            Dim cm As CurrencyManager = _grid.Manager, v As ColumnView = TryCast(_grid.MainView, ColumnView)
            For Each kv As KeyValuePair(Of Button, NavigatorButton) In _shown
                ' This stub hides a disabled button, so the remaining buttons shift along the
                ' panel. DevExpress shows a disabled button greyed out.
                kv.Key.Visible = kv.Value.Visible AndAlso kv.Value.Enabled AndAlso (v Is Nothing OrElse v.Allows(kv.Value.ButtonType))
            Next
            _label.Visible = TextLocation <> NavigatorButtonsTextLocation.None
            _label.Text = If(cm Is Nothing, "", String.Format(TextStringFormat, cm.Position + 1, cm.Count))
        End Sub

        Private Sub Press(ByVal b As NavigatorButton)
            Dim e As New NavigatorButtonClickEventArgs(b)
            RaiseEvent ButtonClick(Me, e)
            Dim cm As CurrencyManager = _grid.Manager
            If e.Handled OrElse cm Is Nothing Then Return
            Dim v As BaseView = _grid.MainView
            Select Case b.ButtonType
                Case NavigatorButtonType.First : cm.Position = 0
                Case NavigatorButtonType.Prev : cm.Position -= 1
                Case NavigatorButtonType.Next : cm.Position += 1
                Case NavigatorButtonType.Last : cm.Position = cm.Count - 1
                Case NavigatorButtonType.Append : CType(v, ColumnView).AddNewRow()
                Case NavigatorButtonType.Remove : If cm.Count > 0 Then v.CancelEditor() : cm.RemoveAt(cm.Position)
                Case NavigatorButtonType.Edit : v.Display.Focus()
                Case NavigatorButtonType.EndEdit : If v.PostEditor() Then v.UpdateCurrentRow()
                Case NavigatorButtonType.CancelEdit : v.CancelEditor() : cm.CancelCurrentEdit()
            End Select
            UpdateText()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridColumn
        Inherits Component
        Private _visibleIndex As Integer = -1, _groupIndex As Integer = -1
        Friend View As ColumnView
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public Property SortMode As ColumnSortMode
        Public Property ToolTip As String = ""
        Public Property Width As Integer = 75
        Public Property Visible As Boolean

        Public Property VisibleIndex As Integer
            Get
                Return If(Visible, _visibleIndex, -1)
            End Get
            Set(ByVal value As Integer)
                _visibleIndex = value
                Visible = value >= 0
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(ByVal value As Integer)
                _groupIndex = value
                If View IsNot Nothing Then View.ApplySort()
            End Set
        End Property

        ''' <summary>The header text: Caption, or FieldName split before each capital.</summary>
        Friend ReadOnly Property HeaderText As String
            Get
                If Caption <> "" Then Return Caption
                Return Text.RegularExpressions.Regex.Replace(FieldName, "([a-z])([A-Z])", "$1 $2")
            End Get
        End Property
    End Class

    Public Class LayoutViewColumn
        Inherits GridColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public Property LayoutViewField As Views.Layout.LayoutViewField
    End Class

    Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
        Public Sub New(ByVal column As GridColumn, ByVal sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
    End Class

    ''' <summary>A view's columns, by position or by FieldName.</summary>
    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As ColumnView
        Friend Sub New(ByVal view As ColumnView)
            _view = view
        End Sub
        Public Sub AddRange(ByVal columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
        End Sub
    End Class

End Namespace
