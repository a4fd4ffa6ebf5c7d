' Stands in for the DevExpress grid views (DevExpress.XtraGrid.Views.Base, .Grid, .Card, .Layout): GridView shows
' the rows in a DataGridView; CardView and LayoutView show the focused record's fields one card at a time.
' Row handles are the positions in the grid's CurrencyManager list.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum GridAnimationType
        [Default]
        AnimateAllContent
    End Enum

    Public Enum ScrollVisibility
        Auto
    End Enum

    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property GridControl As GridControl
        Friend MustOverride ReadOnly Property Display As Control
        Friend MustOverride Sub Attach()
        Public MustOverride Sub SaveLayoutToStream(ByVal stream As IO.Stream)
        Public MustOverride Sub RestoreLayoutFromStream(ByVal stream As IO.Stream)

        ''' <summary>Ends the cell editor, writing its value to the row; False when the value is refused.</summary>
        Public Overridable Function PostEditor() As Boolean
            ' Card and layout views keep this body, so nothing is posted and True always comes
            ' back. DevExpress views post the active editor's value and return False when it is
            ' refused.
            Return True
        End Function

        Friend Overridable Sub CancelEditor()
        End Sub

        ''' <summary>Ends the edit of the focused row in the data source; False (after a message) when it fails.</summary>
        Public Function UpdateCurrentRow() As Boolean
            Try
                If GridControl IsNot Nothing AndAlso GridControl.Manager IsNot Nothing Then GridControl.Manager.EndCurrentEdit()
                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message, Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' BeginInit and EndInit are both empty here, so a property set between them takes effect
        ''' at once. DevExpress views hold back their updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class ColumnView
        Inherits BaseView
        Friend Const InvalidRowHandle As Integer = Integer.MinValue
        Private _cm As CurrencyManager, _list As IBindingList, _lastPos As Integer = InvalidRowHandle, _lastCount As Integer
        Private ReadOnly _pictures As New Dictionary(Of PictureBox, GridColumn)
        Private _waiting As Boolean
        Public ReadOnly Property Columns As GridColumnCollection
        Public Event FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)
        Public Event InitNewRow(ByVal sender As Object, ByVal e As Grid.InitNewRowEventArgs)
        Public Event CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
        Public Event RowCountChanged(ByVal sender As Object, ByVal e As EventArgs)

        Protected Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        ''' <summary>Shows the rows of the grid's data source; MustOverride part: BindDisplay.</summary>
        Friend Overrides Sub Attach()
            If _cm IsNot Nothing Then RemoveHandler _cm.CurrentChanged, AddressOf CheckChanges
            If _list IsNot Nothing Then RemoveHandler _list.ListChanged, AddressOf ListChanged
            _cm = If(GridControl Is Nothing, Nothing, GridControl.Manager)
            _list = If(_cm Is Nothing, Nothing, TryCast(_cm.List, IBindingList))
            If _cm Is Nothing Then Return
            AddHandler _cm.CurrentChanged, AddressOf CheckChanges
            If _list IsNot Nothing Then AddHandler _list.ListChanged, AddressOf ListChanged
            ' A BindingSource still in BeginInit has no fields yet; its Reset at EndInit brings them.
            _waiting = _cm.GetItemProperties().Count = 0
            If _waiting Then Return
            If Columns.Count = 0 Then
                For Each p As PropertyDescriptor In _cm.GetItemProperties()
                    Columns.Add(New GridColumn With {.FieldName = p.Name, .Name = "col" & p.Name, .VisibleIndex = Columns.Count})
                Next
            End If
            ApplySort()
            Rebuild()
            CheckChanges(Me, EventArgs.Empty)
        End Sub

        Protected MustOverride Sub BindDisplay()

        ''' <summary>Whether the view lets the navigator button of this type act.</summary>
        Friend Overridable Function Allows(ByVal type As XtraEditors.NavigatorButtonType) As Boolean
            Return True
        End Function

        ''' <summary>Adding and removing rows and editing need an editable view that allows them.</summary>
        Protected Shared Function Allows(ByVal type As XtraEditors.NavigatorButtonType, ByVal editable As Boolean, ByVal add As DefaultBoolean, ByVal remove As DefaultBoolean) As Boolean
            Select Case type
                Case XtraEditors.NavigatorButtonType.Append : Return editable AndAlso add <> DefaultBoolean.False
                Case XtraEditors.NavigatorButtonType.Remove : Return editable AndAlso remove <> DefaultBoolean.False
                Case XtraEditors.NavigatorButtonType.Edit, XtraEditors.NavigatorButtonType.EndEdit, XtraEditors.NavigatorButtonType.CancelEdit : Return editable
            End Select
            Return True
        End Function

        ''' <summary>Orders the data source by the view's group and sort columns.</summary>
        Friend Overridable Sub ApplySort()
        End Sub

        Protected Property SortText As String
            Get
                If TypeOf _list Is BindingSource Then Return CType(_list, BindingSource).Sort
                If TypeOf _list Is DataView Then Return CType(_list, DataView).Sort
                Return ""
            End Get
            Set(ByVal value As String)
                If TypeOf _list Is BindingSource Then CType(_list, BindingSource).Sort = value
                If TypeOf _list Is DataView Then CType(_list, DataView).Sort = value
            End Set
        End Property

        Private Sub ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If _waiting Then
                If _cm.GetItemProperties().Count > 0 Then Attach()
                Return
            End If
            If e.ListChangedType = ListChangedType.ItemAdded AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < _list.Count Then
                Dim r As DataRowView = TryCast(_list(e.NewIndex), DataRowView)
                If r IsNot Nothing AndAlso r.IsNew Then RaiseEvent InitNewRow(Me, New Grid.InitNewRowEventArgs(e.NewIndex))
            End If
            CheckChanges(Me, EventArgs.Empty)
            If Display.IsHandleCreated Then Display.BeginInvoke(New MethodInvoker(AddressOf ListShown))
        End Sub

        ''' <summary>Runs after the display has taken in a change of the list.</summary>
        Protected Overridable Sub ListShown()
        End Sub

        Private Sub CheckChanges(ByVal sender As Object, ByVal e As EventArgs)
            If RowCount <> _lastCount Then
                _lastCount = RowCount
                RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            End If
            Dim prev As Integer = _lastPos
            _lastPos = FocusedRowHandle
            If prev <> _lastPos Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _lastPos))
            ShowPictures()
            If GridControl IsNot Nothing Then GridControl.EmbeddedNavigator.UpdateText()
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(_cm Is Nothing, 0, _cm.Count)
            End Get
        End Property

        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                If _cm Is Nothing OrElse _cm.Count = 0 Then Return InvalidRowHandle
                Return _cm.Position
            End Get
        End Property

        Public Sub MoveFirst()
            If _cm IsNot Nothing Then _cm.Position = 0
        End Sub

        Public Sub MoveNext()
            If _cm IsNot Nothing Then _cm.Position += 1
        End Sub

        ''' <summary>Ends the row being added, then adds a row to the data source and focuses it (InitNewRow is
        ''' raised); ending it first keeps Mono's grid from showing a stray row when a sorted list moves it.</summary>
        Public Sub AddNewRow()
            If _cm Is Nothing OrElse Not PostEditor() OrElse Not UpdateCurrentRow() Then Return
            ListShown()
            _cm.AddNew()
        End Sub

        ''' <summary>Reads the data source again.</summary>
        Public Sub RefreshData()
            If _cm IsNot Nothing Then _cm.Refresh()
            CheckChanges(Me, EventArgs.Empty)
        End Sub

        Private Function Column(ByVal col As Object) As GridColumn
            Return If(TypeOf col Is GridColumn, CType(col, GridColumn), Columns(CStr(col)))
        End Function

        Private Function Field(ByVal col As Object) As PropertyDescriptor
            If _cm Is Nothing OrElse col Is Nothing Then Return Nothing
            Return _cm.GetItemProperties().Find(If(TypeOf col Is GridColumn, CType(col, GridColumn).FieldName, CStr(col)), True)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal col As Object) As Object
            Dim p As PropertyDescriptor = Field(col)
            If p Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= _cm.Count Then Return Nothing
            Return p.GetValue(_cm.List(rowHandle))
        End Function

        Public Function GetFocusedRowCellValue(ByVal col As Object) As Object
            Return GetRowCellValue(FocusedRowHandle, col)
        End Function

        ''' <summary>The focused row's value as the column shows it (lookup text, DisplayFormat).</summary>
        Public Function GetFocusedRowCellDisplayText(ByVal col As Object) As String
            Return DisplayText(Column(col), GetFocusedRowCellValue(col))
        End Function

        Friend Shared Function DisplayText(ByVal c As GridColumn, ByVal v As Object) As String
            If c IsNot Nothing AndAlso TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then Return CType(c.ColumnEdit, RepositoryItemLookUpEdit).GetDisplayText(v)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            ' The FormatString is applied whatever the FormatType. In DevExpress it takes effect
            ' only when FormatType is not None.
            If c IsNot Nothing AndAlso c.DisplayFormat.FormatString <> "" AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(c.DisplayFormat.FormatString, Nothing)
            Return v.ToString()
        End Function

        ''' <summary>Writes a value to a row of the data source and raises CellValueChanged; no column, no change.</summary>
        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal col As Object, ByVal value As Object)
            Dim c As GridColumn = Column(col), p As PropertyDescriptor = Field(c)
            If p Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= _cm.Count Then Return
            p.SetValue(_cm.List(rowHandle), If(value Is Nothing, DBNull.Value, value))
            OnCellValueChanged(New CellValueChangedEventArgs(rowHandle, c, value))
        End Sub

        Friend Sub OnCellValueChanged(ByVal e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanged(Me, e)
        End Sub

        ''' <summary>The editor for a column in a card: bound to the focused record through the grid's data source.</summary>
        Friend Function CreateEditor(ByVal c As GridColumn, ByVal editable As Boolean) As Control
            Dim p As PropertyDescriptor = Field(c)
            If p Is Nothing Then Return Nothing
            Dim path As String = If(GridControl.BindMember = "", c.FieldName, GridControl.BindMember & "." & c.FieldName)
            Dim ed As Control, b As Binding
            If TypeOf c.ColumnEdit Is RepositoryItemPictureEdit OrElse p.PropertyType Is GetType(Byte()) Then
                ed = New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom}
                _pictures(CType(ed, PictureBox)) = c
                Return ed
            ElseIf p.PropertyType Is GetType(Boolean) Then
                ed = New CheckBox With {.AutoCheck = editable}
                b = New Binding("Checked", GridControl.BindSource, path, True) With {.NullValue = False}
            ElseIf TypeOf c.ColumnEdit Is RepositoryItemComboBox Then
                Dim cb As New ComboBox With {.Enabled = editable}
                AddHandler cb.DropDown, Sub()
                                            cb.Items.Clear()
                                            cb.Items.AddRange(CType(c.ColumnEdit, RepositoryItemComboBox).Items.Cast(Of Object)().ToArray())
                                        End Sub
                ed = cb
                b = New Binding("Text", GridControl.BindSource, path, True)
            Else
                ed = New TextBox With {.ReadOnly = Not editable, .Multiline = TypeOf c.ColumnEdit Is RepositoryItemMemoEdit}
                If CType(ed, TextBox).Multiline Then CType(ed, TextBox).ScrollBars = ScrollBars.Vertical
                b = New Binding("Text", GridControl.BindSource, path, True, DataSourceUpdateMode.OnValidation, "", c.DisplayFormat.FormatString)
            End If
            ed.DataBindings.Add(b)
            Return ed
        End Function

        ''' <summary>Pictures are shown from the focused row's bytes (read only, not bound).</summary>
        Private Sub ShowPictures()
            For Each kv As KeyValuePair(Of PictureBox, GridColumn) In _pictures
                kv.Key.Image = ToImage(GetFocusedRowCellValue(kv.Value))
            Next
        End Sub

        Private Sub Rebuild()
            _pictures.Clear()
            BindDisplay()
            ShowPictures()
        End Sub

        Private Shared Function ToImage(ByVal v As Object) As Image
            Try
                If TypeOf v Is Byte() Then Return Image.FromStream(New IO.MemoryStream(CType(v, Byte())))
            Catch ex As ArgumentException
            End Try
            Return Nothing
        End Function

        ''' <summary>Card views keep the column settings as their layout.</summary>
        Public Overrides Sub SaveLayoutToStream(ByVal stream As IO.Stream)
            ' The layout is written as lines of text: the sort string, then one tab-separated line
            ' per column with its name, visibility, visible index and width. This is not the XML
            ' layout that DevExpress views write.
            Using w As New IO.StreamWriter(stream, Text.Encoding.UTF8, 1024, True)
                w.WriteLine(SortText)
                For Each c As GridColumn In Columns
                    w.WriteLine(String.Join(vbTab, c.Name, c.Visible, c.VisibleIndex, c.Width))
                Next
            End Using
        End Sub

        Public Overrides Sub RestoreLayoutFromStream(ByVal stream As IO.Stream)
            Using r As New IO.StreamReader(stream, Text.Encoding.UTF8, False, 1024, True)
                SortText = r.ReadLine()
                Dim line As String = r.ReadLine()
                Do While line IsNot Nothing
                    Dim f() As String = line.Split(CChar(vbTab))
                    Dim c As GridColumn = Columns.FirstOrDefault(Function(x) x.Name = f(0))
                    If c IsNot Nothing Then
                        c.VisibleIndex = CInt(f(2))
                        c.Visible = CBool(f(1))
                        c.Width = CInt(f(3))
                    End If
                    line = r.ReadLine()
                Loop
            End Using
            Rebuild()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AutoExpandAllGroups As Boolean
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowRowSizing As Boolean
    End Class

    Public Class GridOptionsView
        Friend Owner As GridView
        Private _columnAutoWidth As Boolean = True
        ''' <summary>
        ''' Only a change of ColumnAutoWidth reaches the grid at once. NewItemRowPosition and
        ''' RowAutoHeight, and the behavior and customization options, are applied at the next
        ''' ApplyOptions, which runs when the grid is bound again. DevExpress updates the view as
        ''' soon as such an option changes.
        ''' </summary>
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ColumnAutoWidth As Boolean
            Get
                Return _columnAutoWidth
            End Get
            Set(ByVal value As Boolean)
                _columnAutoWidth = value
                Owner.ApplyOptions()
            End Set
        End Property
    End Class

    Public Class GridView
        Inherits Base.ColumnView
        Private WithEvents Grid As New GridDisplay With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToOrderColumns = True,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = SystemColors.Window}
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsView As New GridOptionsView With {.Owner = Me}
        Public ReadOnly Property SortInfo As New List(Of GridColumnSortInfo)
        Public ReadOnly Property GroupSummary As New List(Of GridSummaryItem)
        Public Property GroupCount As Integer
        Public Property GroupFormat As String = ""
        ''' <summary>The new item row: Mono's DataGridView adds stray rows to a bound list from its own new row, so
        ''' the grid has none and this strip adds the row instead.</summary>
        Private WithEvents NewItemRow As New Label With {.Text = "Click here to add a new row", .Height = 22, .TextAlign = ContentAlignment.MiddleLeft,
            .BorderStyle = BorderStyle.FixedSingle, .BackColor = SystemColors.Window, .ForeColor = SystemColors.GrayText, .Visible = False}
        Private ReadOnly _panel As New Panel With {.Dock = DockStyle.Fill}

        Public Sub New()
            _panel.Controls.AddRange(New Control() {Grid, NewItemRow})
        End Sub

        Friend Overrides ReadOnly Property Display As Control
            Get
                Return _panel
            End Get
        End Property

        ''' <summary>Adds a row (InitNewRow is raised) and edits its first editable cell; the row is dropped again if it is
        ''' left or posted before a cell of it is edited, as the new item row only becomes a row once edited.</summary>
        Private Sub NewItemRow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewItemRow.Click
            Dim was As Object = If(Grid.CurrentRow Is Nothing, Nothing, Grid.CurrentRow.DataBoundItem)
            AddNewRow()
            Dim col As DataGridViewColumn = Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso Not c.ReadOnly).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
            Grid.Focus()
            If col Is Nothing OrElse FocusedRowHandle < 0 OrElse FocusedRowHandle >= Grid.Rows.Count Then Return
            Grid.CurrentCell = Grid(col.Index, FocusedRowHandle)
            Dim r As DataRowView = TryCast(Grid.CurrentRow.DataBoundItem, DataRowView)
            If r IsNot was AndAlso r IsNot Nothing AndAlso r.IsNew Then Grid.Fresh = r : Grid.FreshValues = String.Join(vbTab, r.Row.ItemArray)
            Grid.BeginEdit(True)
        End Sub

        Protected Overrides Sub BindDisplay()
            Dim props As PropertyDescriptorCollection = GridControl.Manager.GetItemProperties()
            Grid.DataSource = Nothing
            Grid.Columns.Clear()
            ' Added in the order shown (Mono's grid renumbers its columns' places at each one set, ties in any order).
            For Each c As GridColumn In Columns.OrderBy(Function(x) If(x.Visible, x.VisibleIndex, Integer.MaxValue)).ToList()
                Dim p As PropertyDescriptor = props.Find(c.FieldName, True), col As DataGridViewColumn
                If TypeOf c.ColumnEdit Is RepositoryItemComboBox OrElse TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then
                    col = New DataGridViewColumn(New ComboEditCell)
                ElseIf p IsNot Nothing AndAlso p.PropertyType Is GetType(Boolean) Then
                    col = New DataGridViewCheckBoxColumn
                ElseIf p IsNot Nothing AndAlso p.PropertyType Is GetType(Byte()) Then
                    col = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                Else
                    col = New DataGridViewTextBoxColumn
                End If
                col.Name = c.Name
                col.DataPropertyName = c.FieldName
                col.HeaderText = c.HeaderText
                col.ToolTipText = c.ToolTip
                col.Width = c.Width
                col.FillWeight = c.Width
                col.Visible = c.Visible
                col.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly OrElse Not c.OptionsColumn.AllowFocus
                col.Tag = c
                If TypeOf c.ColumnEdit Is RepositoryItemMemoEdit Then col.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                Grid.Columns.Add(col)
            Next
            Grid.DataSource = GridControl.BindSource
            Grid.DataMember = GridControl.BindMember
            ApplyOptions()
        End Sub

        ''' <summary>Mono's DataGridView can keep a stale row after a new row is committed into a sorted list: bind again.</summary>
        Protected Overrides Sub ListShown()
            If Grid.DataSource IsNot Nothing AndAlso Not Grid.IsCurrentCellInEditMode AndAlso Grid.Rows.Count <> RowCount Then
                Grid.DataSource = Nothing
                Grid.DataSource = GridControl.BindSource
                Grid.DataMember = GridControl.BindMember
            End If
        End Sub

        Friend Overrides Function Allows(ByVal type As XtraEditors.NavigatorButtonType) As Boolean
            Return Allows(type, OptionsBehavior.Editable, OptionsBehavior.AllowAddRows, OptionsBehavior.AllowDeleteRows)
        End Function

        Friend Sub ApplyOptions()
            Dim editable As Boolean = OptionsBehavior.Editable
            Grid.ReadOnly = Not editable
            Grid.AllowUserToAddRows = False
            NewItemRow.Visible = editable AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None AndAlso OptionsBehavior.AllowAddRows <> DefaultBoolean.False
            NewItemRow.Dock = If(OptionsView.NewItemRowPosition = NewItemRowPosition.Top, DockStyle.Top, DockStyle.Bottom)
            Grid.AllowUserToDeleteRows = editable AndAlso OptionsBehavior.AllowDeleteRows <> DefaultBoolean.False
            Grid.AllowUserToResizeRows = OptionsCustomization.AllowRowSizing
            Grid.AutoSizeRowsMode = If(OptionsView.RowAutoHeight, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
            Grid.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
        End Sub

        ''' <summary>Group columns (GroupIndex, or the first GroupCount sort columns) first, then the sort columns.</summary>
        Private Function GroupColumns() As List(Of GridColumn)
            Dim g As List(Of GridColumn) = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
            g.AddRange(SortInfo.Take(GroupCount).Select(Function(s) s.Column).Except(g))
            Return g
        End Function

        Friend Overrides Sub ApplySort()
            Dim parts As New List(Of String), seen As New List(Of GridColumn)
            For Each c As GridColumn In GroupColumns()
                parts.Add(c.FieldName)
                seen.Add(c)
            Next
            ' Descending sort columns are left out, and the sort is set on the bound BindingSource
            ' or DataView itself, which reorders that list. DevExpress sorts inside the view in
            ' either direction and leaves the data source's order alone.
            For Each s As GridColumnSortInfo In SortInfo.Where(Function(x) x.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending AndAlso Not seen.Contains(x.Column))
                parts.Add(s.Column.FieldName)
            Next
            If parts.Count > 0 Then SortText = String.Join(", ", parts)
        End Sub

        Public Overrides Function PostEditor() As Boolean
            If Grid.IsCurrentCellInEditMode AndAlso Not Grid.EndEdit() Then Return False
            Grid.DropFresh(Grid.Fresh)
            Return True
        End Function

        Friend Overrides Sub CancelEditor()
            Grid.CancelEdit()
        End Sub

        ''' <summary>Keeps what the user changed in the grid (order, width, visibility, sorting), then writes it.</summary>
        Public Overrides Sub SaveLayoutToStream(ByVal stream As IO.Stream)
            Dim shown As List(Of DataGridViewColumn) = Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(x) x.Visible).OrderBy(Function(x) x.DisplayIndex).ToList()
            For Each col As DataGridViewColumn In Grid.Columns
                Dim c As GridColumn = CType(col.Tag, GridColumn)
                c.VisibleIndex = shown.IndexOf(col)
                c.Width = col.Width
            Next
            MyBase.SaveLayoutToStream(stream)
        End Sub

        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles Grid.CellFormatting
            Dim c As GridColumn = CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If TypeOf c.ColumnEdit Is RepositoryItemMemoEdit Then e.CellStyle.WrapMode = DataGridViewTriState.True
            ' Grouping is imitated by blanking a group column's cell where its value repeats the
            ' row above. DevExpress shows collapsible group rows with negative row handles of
            ' their own. GroupSummary, GroupFormat and AutoExpandAllGroups have no effect in this
            ' view.
            If e.RowIndex > 0 AndAlso e.RowIndex < RowCount AndAlso GroupColumns().Contains(c) AndAlso Object.Equals(GetRowCellValue(e.RowIndex - 1, c), GetRowCellValue(e.RowIndex, c)) Then
                e.Value = ""
                e.FormattingApplied = True
            ElseIf TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then
                e.Value = DisplayText(c, e.Value)
                e.FormattingApplied = True
            ElseIf c.DisplayFormat.FormatString <> "" Then
                e.CellStyle.Format = c.DisplayFormat.FormatString
            End If
        End Sub

        Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellValueChanged
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then OnCellValueChanged(New Base.CellValueChangedEventArgs(e.RowIndex, CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn), Grid(e.ColumnIndex, e.RowIndex).Value))
        End Sub

        Private Sub Grid_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.CurrentCellDirtyStateChanged
            If TypeOf Grid.CurrentCell Is DataGridViewCheckBoxCell AndAlso Grid.IsCurrentCellDirty Then Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub Grid_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles Grid.DataError
            e.ThrowException = False
            If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then MessageBox.Show(e.Exception.Message, Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Private Sub Grid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.Click
            GridControl.RaiseClick(e)
        End Sub

        Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.DoubleClick
            GridControl.RaiseDoubleClick(e)
        End Sub
    End Class

    ''' <summary>Mono's DataGridView rebuilds its rows when a sorted list moves the row being left, while it is
    ''' moving to the next cell or ending the cell's edit, and then fails: the row being left keeps the cell's value
    ''' in its edit, and the row being added or edited is ended, before the move starts.</summary>
    Friend Class GridDisplay
        Inherits DataGridView
        ''' <summary>The row added from the new item row, and its values then as text (an empty cell ended unchanged
        ''' becomes "").</summary>
        Friend Fresh As DataRowView, FreshValues As String

        ''' <summary>Cancels r if it is the row added from the new item row and none of its cells has been edited.</summary>
        Friend Function DropFresh(ByVal r As DataRowView) As Boolean
            If r Is Nothing OrElse r IsNot Fresh OrElse Not r.IsNew OrElse String.Join(vbTab, r.Row.ItemArray) <> FreshValues Then Return False
            Fresh = Nothing
            r.CancelEdit()
            Return True
        End Function

        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCellValue As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            Dim r As DataRowView = If(CurrentRow Is Nothing OrElse rowIndex < 0 OrElse rowIndex = CurrentRow.Index, Nothing, TryCast(CurrentRow.DataBoundItem, DataRowView))
            If r IsNot Nothing AndAlso IsCurrentCellInEditMode Then r.BeginEdit()
            If r IsNot Nothing AndAlso EndEdit() AndAlso (r.IsNew OrElse r.IsEdit) Then
                If Not DropFresh(r) Then BindingContext(DataSource, DataMember).EndCurrentEdit()
                rowIndex = Math.Min(rowIndex, RowCount - 1)
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCellValue, throughMouseClick)
        End Function
    End Class

    ''' <summary>A text cell edited in a drop-down: a combo's items (free text), or a lookup's display texts.</summary>
    Friend Class ComboEditCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(ComboEditor)
            End Get
        End Property

        Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal style As DataGridViewCellStyle)
            Dim ed As ComboEditor = CType(DataGridView.EditingControl, ComboEditor)
            Dim item As RepositoryItem = CType(OwningColumn.Tag, GridColumn).ColumnEdit
            ed.Items.Clear()
            If TypeOf item Is RepositoryItemLookUpEdit Then
                Dim lu As RepositoryItemLookUpEdit = CType(item, RepositoryItemLookUpEdit)
                ed.DropDownStyle = ComboBoxStyle.DropDownList
                For Each r As Object In lu.Rows()
                    ed.Items.Add(Convert.ToString(lu.Field(r, lu.DisplayMember)))
                Next
            Else
                ed.DropDownStyle = ComboBoxStyle.DropDown
                ed.Items.AddRange(CType(item, RepositoryItemComboBox).Items.Cast(Of Object)().ToArray())
            End If
            ed.Font = style.Font
            ed.Text = Convert.ToString(initialFormattedValue)
            ed.EditingControlValueChanged = False
        End Sub

        ''' <summary>A lookup cell keeps the value of the row whose display text was chosen.</summary>
        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            Dim lu As RepositoryItemLookUpEdit = TryCast(CType(OwningColumn.Tag, GridColumn).ColumnEdit, RepositoryItemLookUpEdit)
            If lu IsNot Nothing Then Return lu.GetValue(Convert.ToString(formattedValue))
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function
    End Class

    Friend Class ComboEditor
        Inherits ComboBox
        Implements IDataGridViewEditingControl
        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged

        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = Convert.ToString(value)
            End Set
        End Property

        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.Default
            End Get
        End Property

        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property

        Public Sub ApplyCellStyleToEditingControl(ByVal style As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            Font = style.Font
        End Sub

        Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            Select Case key And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Enter, Keys.Escape : Return DroppedDown
                Case Keys.Left, Keys.Right, Keys.Home, Keys.End : Return DropDownStyle = ComboBoxStyle.DropDown
            End Select
            Return Not dataGridViewWantsInputKey
        End Function

        Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return Text
        End Function

        Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If EditingControlDataGridView IsNot Nothing AndAlso Focused Then
                EditingControlValueChanged = True
                EditingControlDataGridView.NotifyCurrentCellDirty(True)
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Card

    Public Class CardViewAppearances
        Public ReadOnly Property FieldCaption As New AppearanceObject
    End Class

    Public Class CardOptionsBehavior
        Public Property FieldAutoHeight As Boolean
    End Class

    Public Class CardOptionsFilter
        Public Property AllowColumnMRUFilterList As Boolean = True
    End Class

    Public Class CardOptionsView
        Public Property ShowCardCaption As Boolean = True
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode
        Public Property ShowQuickCustomizeButton As Boolean = True
    End Class

    ''' <summary>Shows the focused record as a card: each visible column's caption and editor, one under the other.</summary>
    Public Class CardView
        Inherits Base.ColumnView
        Private ReadOnly _panel As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Public ReadOnly Property Appearance As New CardViewAppearances
        Public ReadOnly Property OptionsBehavior As New CardOptionsBehavior
        Public ReadOnly Property OptionsFilter As New CardOptionsFilter
        Public ReadOnly Property OptionsView As New CardOptionsView
        Public Property CardWidth As Integer = 200
        Public Property FocusedCardTopFieldIndex As Integer
        Public Property VertScrollVisibility As Base.ScrollVisibility

        Friend Overrides ReadOnly Property Display As Control
            Get
                Return _panel
            End Get
        End Property

        Protected Overrides Sub BindDisplay()
            _panel.Controls.Clear()
            Dim y As Integer = 8
            For Each c As GridColumn In Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                Dim ed As Control = CreateEditor(c, True)
                If ed Is Nothing Then Continue For
                Dim cap As New Label With {.Text = c.HeaderText & ":", .Location = New Point(8, y + 3), .Size = New Size(100, 20)}
                If Appearance.FieldCaption.Options.UseBackColor Then cap.BackColor = Appearance.FieldCaption.BackColor
                ed.Location = New Point(112, y)
                ed.Width = CardWidth - 112
                If TypeOf ed Is TextBox AndAlso CType(ed, TextBox).Multiline Then ed.Height = 80
                _panel.Controls.AddRange(New Control() {cap, ed})
                y += ed.Height + 6
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Layout

    Public Enum LayoutViewMode
        SingleRecord
        Carousel
    End Enum

    Public Class LayoutViewAppearances
        Public ReadOnly Property Card As New AppearanceObject
        Public ReadOnly Property FieldCaption As New AppearanceObject
        Public ReadOnly Property ViewBackground As New AppearanceObject
    End Class

    Public Class LayoutOptionsBehavior
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property Editable As Boolean = True
    End Class

    Public Class LayoutOptionsCarouselMode
        Public Property BottomCardAlphaLevel As Double
        Public Property PitchAngle As Double
        Public Property Radius As Integer
        Public Property RollAngle As Double
    End Class

    Public Class LayoutOptionsView
        Public Property AnimationType As Base.GridAnimationType
        Public Property ShowCardCaption As Boolean = True
        Public Property ShowCardExpandButton As Boolean = True
        Public Property ShowCardFieldBorders As Boolean
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode
        Public Property ShowHeaderPanel As Boolean = True
        Public Property ViewMode As LayoutViewMode
    End Class

    Public Class LayoutOptionsItemText
        Public Property TextToControlDistance As Integer = 5
    End Class

    ''' <summary>The card template: which fields a card shows (its Items).</summary>
    Public Class LayoutViewCard
        Inherits LayoutControlGroup
        Public Property ExpandButtonLocation As GroupElementLocation
        Public ReadOnly Property OptionsItemText As New LayoutOptionsItemText
    End Class

    ''' <summary>One field of the card template: where the column's caption and editor sit on the card.</summary>
    Public Class LayoutViewField
        Inherits BaseLayoutItem
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public Property EditorPreferredWidth As Integer
        Public Property ImageAlignment As ContentAlignment
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextLocation As Locations
    End Class

    ''' <summary>Shows the focused record as one card laid out by TemplateCard (the carousel shows one card at a
    ''' time; the navigator and MoveFirst/MoveNext move between them).</summary>
    Public Class LayoutView
        Inherits Base.ColumnView
        Private ReadOnly _panel As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Private ReadOnly _card As New Panel With {.BorderStyle = BorderStyle.FixedSingle}
        Public ReadOnly Property Appearance As New LayoutViewAppearances
        Public ReadOnly Property HiddenItems As New List(Of BaseLayoutItem)
        Public ReadOnly Property OptionsBehavior As New LayoutOptionsBehavior
        Public ReadOnly Property OptionsCarouselMode As New LayoutOptionsCarouselMode
        Public ReadOnly Property OptionsView As New LayoutOptionsView
        Public Property CardMinSize As Size
        Public Property TemplateCard As LayoutViewCard

        Public Sub New()
            _panel.Controls.Add(_card)
            AddHandler _panel.Resize, Sub() _card.Location = New Point(Math.Max(0, (_panel.Width - _card.Width) \ 2), Math.Max(0, (_panel.Height - _card.Height) \ 2))
        End Sub

        Friend Overrides ReadOnly Property Display As Control
            Get
                Return _panel
            End Get
        End Property

        Friend Overrides Function Allows(ByVal type As XtraEditors.NavigatorButtonType) As Boolean
            Return Allows(type, OptionsBehavior.Editable, OptionsBehavior.AllowAddRows, OptionsBehavior.AllowDeleteRows)
        End Function

        Protected Overrides Sub BindDisplay()
            If Appearance.ViewBackground.Options.UseBackColor Then _panel.BackColor = Appearance.ViewBackground.BackColor
            _card.BackColor = If(Appearance.Card.Options.UseBackColor, Appearance.Card.BackColor, SystemColors.Window)
            _card.Controls.Clear()
            Dim bottom As New Size(CardMinSize.Width, CardMinSize.Height), y As Integer = 0
            For Each c As GridColumn In Columns
                Dim f As LayoutViewField = If(TypeOf c Is LayoutViewColumn, CType(c, LayoutViewColumn).LayoutViewField, Nothing)
                If If(f Is Nothing, Not c.Visible, TemplateCard Is Nothing OrElse Not TemplateCard.Items.Contains(f)) Then Continue For
                Dim ed As Control = CreateEditor(c, OptionsBehavior.Editable)
                If ed Is Nothing Then Continue For
                Dim r As New Rectangle(If(f Is Nothing, New Point(0, y), f.Location), If(f Is Nothing, New Size(300, 20), f.Size))
                Dim capWidth As Integer = If(f Is Nothing, 100, If(f.TextVisible, Math.Max(f.TextSize.Width, TextRenderer.MeasureText(c.HeaderText & ":", _card.Font).Width) + f.TextToControlDistance, 0))
                If capWidth > 0 Then
                    Dim cap As New Label With {.Text = c.HeaderText & ":", .Bounds = New Rectangle(r.X + 2, r.Y + 3, capWidth - 2, 17)}
                    If Appearance.FieldCaption.Options.UseBackColor Then cap.BackColor = Appearance.FieldCaption.BackColor
                    _card.Controls.Add(cap)
                End If
                ed.Bounds = New Rectangle(r.X + capWidth + 2, r.Y + 2, r.Width - capWidth - 4, r.Height - 4)
                Dim lc As LayoutViewColumn = TryCast(c, LayoutViewColumn)
                If lc IsNot Nothing AndAlso lc.AppearanceCell.Options.UseFont Then ed.Font = lc.AppearanceCell.Font
                If TypeOf ed Is TextBox AndAlso lc IsNot Nothing AndAlso lc.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center Then CType(ed, TextBox).TextAlign = HorizontalAlignment.Center
                If TypeOf ed Is TextBox Then CType(ed, TextBox).BorderStyle = If(OptionsView.ShowCardFieldBorders, BorderStyle.FixedSingle, BorderStyle.None) : ed.BackColor = _card.BackColor
                _card.Controls.Add(ed)
                bottom = New Size(Math.Max(bottom.Width, r.Right), Math.Max(bottom.Height, r.Bottom))
                y = r.Bottom
            Next
            _card.Size = bottom
            _panel.PerformLayout()
            _card.Location = New Point(Math.Max(0, (_panel.Width - _card.Width) \ 2), Math.Max(0, (_panel.Height - _card.Height) \ 2))
        End Sub
    End Class

End Namespace
