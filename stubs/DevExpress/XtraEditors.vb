' Stands in for the DevExpress WinForms suite's editors (DevExpress.XtraEditors, .Controls, .Mask): each editor is
' its WinForms counterpart with a bindable EditValue/EditValueChanged and a Properties object; only the members the
' Reporter uses.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        Flat
        NoBorder
    End Enum
    Public Enum ButtonPredefines
        Combo
    End Enum
    Public Enum PictureSizeMode
        Squeeze
    End Enum
    Public Enum TextEditStyles
        Standard
    End Enum

    ''' <summary>A button of a button edit; the WinForms counterparts draw their own drop-down buttons.</summary>
    Public Class EditorButton
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The kind is dropped here and the button keeps nothing, whereas a DevExpress EditorButton
        ''' stores it as its Kind and draws the matching glyph.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub
    End Class
    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class

    Public Class LookUpColumnInfo
        Friend ReadOnly FieldName, Caption As String
        ''' <summary>
        ''' Only the field name and caption are kept. Width, format, visibility, alignment and
        ''' sorting are accepted and ignored, whereas DevExpress keeps each as a property of the
        ''' column.
        ''' </summary>
        Public Sub New(ByVal fieldName As String, ByVal caption As String, Optional ByVal width As Integer = 0, Optional ByVal formatType As FormatType = FormatType.None,
                       Optional ByVal formatString As String = "", Optional ByVal visible As Boolean = True, Optional ByVal alignment As HorzAlignment = HorzAlignment.Default,
                       Optional ByVal sortOrder As Data.ColumnSortOrder = Data.ColumnSortOrder.None, Optional ByVal allowSort As DefaultBoolean = DefaultBoolean.Default)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
    End Class
    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)
    End Class

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String
        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value : Me.Description = description
        End Sub
    End Class

    ''' <summary>Items of a RadioGroup; the group rebuilds its buttons when they change.</summary>
    Public Class RadioGroupItemCollection
        Inherits ObjectModel.Collection(Of RadioGroupItem)
        Friend Event Changed As EventHandler
        Public Sub AddRange(ByVal items As IEnumerable(Of RadioGroupItem))
            For Each it As RadioGroupItem In items
                Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RadioGroupItem)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As RadioGroupItem)
            MyBase.SetItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Items of a combo box: kept in the given list (a ComboBox's own Items, or a plain list).</summary>
    Public Class ComboBoxItemCollection
        Implements IEnumerable
        Private ReadOnly list As IList
        Public Sub New()
            Me.New(New ArrayList)
        End Sub
        Friend Sub New(ByVal list As IList)
            Me.list = list
        End Sub
        Public Sub Add(ByVal item As Object)
            list.Add(item)
        End Sub
        Public Sub AddRange(ByVal items As ICollection)
            For Each it As Object In items
                list.Add(it)
            Next
        End Sub
        Public Sub Clear()
            list.Clear()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return list(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        DateTime
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        None = 1
        Vertical = 3
    End Enum
    Public Enum NavigatorButtonsTextLocation
        None
        Begin
        Center
    End Enum
    Public Enum NavigatorButtonType
        First
        PrevPage
        Prev
        [Next]
        NextPage
        Last
        Append
        Remove
        EndEdit
        CancelEdit
        Edit
    End Enum

    ''' <summary>Settings common to the editors' Properties objects.</summary>
    Public Class EditorProperties
        Implements ISupportInitialize
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' NullText is stored but never shown: an empty editor here shows blank text, whereas
        ''' DevExpress draws NullText in an editor whose value is null.
        ''' </summary>
        Public Property NullText As String = ""
        Friend ReadOnly Owner As Control

        Public Sub New(ByVal owner As Control)
            Me.Owner = owner
            If owner IsNot Nothing Then AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(owner)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextEditProperties
        Inherits EditorProperties
        Public ReadOnly Property DisplayFormat As New FormatInfo
        ''' <summary>
        ''' EditFormat and Mask are kept but not applied, so typing is not restricted or
        ''' reformatted, unlike DevExpress, where the mask limits what can be entered.
        ''' </summary>
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public Sub New(ByVal owner As TextBox)
            MyBase.New(owner)
        End Sub
        Public Property PasswordChar As Char
            Get
                Return CType(Owner, TextBox).PasswordChar
            End Get
            Set(ByVal value As Char)
                CType(Owner, TextBox).PasswordChar = value
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return CType(Owner, TextBox).ReadOnly
            End Get
            Set(ByVal value As Boolean)
                CType(Owner, TextBox).ReadOnly = value
            End Set
        End Property
    End Class

    Public Class MemoEditProperties
        Inherits TextEditProperties
        Public Property LinesCount As Integer
        Public Sub New(ByVal owner As TextBox)
            MyBase.New(owner)
        End Sub
        Public Property ScrollBars As ScrollBars
            Get
                Return CType(Owner, TextBox).ScrollBars
            End Get
            Set(ByVal value As ScrollBars)
                CType(Owner, TextBox).ScrollBars = value
            End Set
        End Property
    End Class

    Public Class ComboBoxProperties
        Inherits EditorProperties
        Public ReadOnly Property Items As ComboBoxItemCollection
        Public Sub New(ByVal owner As ComboBox)
            MyBase.New(owner)
            Items = New ComboBoxItemCollection(owner.Items)
        End Sub
        Public Property DropDownRows As Integer
            Get
                Return CType(Owner, ComboBox).MaxDropDownItems
            End Get
            Set(ByVal value As Integer)
                CType(Owner, ComboBox).MaxDropDownItems = Math.Max(1, Math.Min(100, value))
            End Set
        End Property
    End Class

    Public Class LookUpEditProperties
        Inherits EditorProperties
        Private src As Object
        Private display As String = "", valueField As String = ""
        ''' <summary>
        ''' Columns, LookAndFeel, PopupSizeable, ShowHeader and TextEditStyle only hold their
        ''' values. The list always shows the DisplayMember text as a plain drop-down list, whereas
        ''' DevExpress's popup shows one column per entry with an optional header.
        ''' </summary>
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property DropDownRows As Integer = 7
        Public Property PopupSizeable As Boolean
        Public Property ShowHeader As Boolean = True
        Public Property TextEditStyle As TextEditStyles
        Public Sub New(ByVal owner As LookUpEdit)
            MyBase.New(owner)
        End Sub
        Public Property DataSource As Object
            Get
                Return src
            End Get
            Set(ByVal value As Object)
                If TypeOf src Is IBindingList Then RemoveHandler CType(src, IBindingList).ListChanged, AddressOf ListChanged
                src = value
                If TypeOf src Is IBindingList Then AddHandler CType(src, IBindingList).ListChanged, AddressOf ListChanged
                CType(Owner, LookUpEdit).Refill()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return display
            End Get
            Set(ByVal value As String)
                display = value : CType(Owner, LookUpEdit).DisplayMember = value
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return valueField
            End Get
            Set(ByVal value As String)
                valueField = value : CType(Owner, LookUpEdit).Refill()
            End Set
        End Property
        Private Sub ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            CType(Owner, LookUpEdit).Refill()
        End Sub
    End Class

    Public Class DateEditProperties
        Inherits EditorProperties
        ''' <summary>
        ''' NullDate is only stored; DateEdit treats just Nothing and DBNull as empty, whereas
        ''' DevExpress also shows a value equal to NullDate as empty.
        ''' </summary>
        Public Property NullDate As Object
        Public ReadOnly Property VistaTimeProperties As New EditorProperties(Nothing)
        Public Sub New(ByVal owner As DateTimePicker)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class SpinEditProperties
        Inherits EditorProperties
        Private max, min As Decimal
        Public Sub New(ByVal owner As NumericUpDown)
            MyBase.New(owner)
            Apply()
        End Sub
        Public Property MaxValue As Decimal
            Get
                Return max
            End Get
            Set(ByVal value As Decimal)
                max = value : Apply()
            End Set
        End Property
        Public Property MinValue As Decimal
            Get
                Return min
            End Get
            Set(ByVal value As Decimal)
                min = value : Apply()
            End Set
        End Property
        ' Both limits 0 means no limits.
        Private Sub Apply()
            Dim n As NumericUpDown = CType(Owner, NumericUpDown)
            Dim none As Boolean = (max = 0 AndAlso min = 0)
            n.Minimum = Decimal.MinValue : n.Maximum = Decimal.MaxValue
            If Not none Then n.Minimum = min : n.Maximum = Math.Max(min, max)
        End Sub
    End Class

    Public Class CheckEditProperties
        Inherits EditorProperties
        Public Sub New(ByVal owner As CheckBox)
            MyBase.New(owner)
        End Sub
        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RadioGroupProperties
        Inherits EditorProperties
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Sub New(ByVal owner As RadioGroup)
            MyBase.New(owner)
        End Sub
    End Class

    Friend Module EditValues
        Friend Function IsNull(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse IsDBNull(v)
        End Function
        ''' <summary>True when two values are the same, also across numeric types and text.</summary>
        Friend Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If IsNull(a) OrElse IsNull(b) Then Return IsNull(a) AndAlso IsNull(b)
            Return a.Equals(b) OrElse String.Equals(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase)
        End Function
        ''' <summary>Writes an editor's changed EditValue to its bound row: .NET's CurrencyManager takes the bound
        ''' controls' values when an edit ends (EndEdit), Mono's does not, so a value set by code would be lost.
        ''' Other editors bound to the same field then show the new value, as .NET's do, or they would write their
        ''' old one back when they are validated.</summary>
        Friend Sub WriteBound(ByVal c As Control, ByVal value As Object)
            For Each b As Binding In c.DataBindings
                Dim m As BindingManagerBase = b.BindingManagerBase
                If b.PropertyName <> "EditValue" OrElse m Is Nothing OrElse m.Position < 0 Then Continue For
                Dim p As PropertyDescriptor = m.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True)
                If p Is Nothing OrElse SameValue(p.GetValue(m.Current), value) Then Continue For
                b.WriteValue()
                For Each o As Binding In m.Bindings
                    If o IsNot b AndAlso o.BindingMemberInfo.BindingField = b.BindingMemberInfo.BindingField Then o.ReadValue()
                Next
            Next
        End Sub
    End Module

    ''' <summary>A text box editing EditValue, shown through Properties.DisplayFormat.</summary>
    Public Class TextEdit
        Inherits TextBox
        Private value As Object
        Private setting As Boolean
        Private ReadOnly props As TextEditProperties
        Public Event EditValueChanged As EventHandler
        ''' <summary>
        ''' StyleController is only held here and changes nothing, whereas in DevExpress it applies
        ''' the controller's shared appearance and border settings to the editor.
        ''' </summary>
        Public Property StyleController As Object

        Public Sub New()
            AddHandler EditValueChanged, Sub() WriteBound(Me, EditValue)
            props = CreateProperties()
        End Sub
        Friend Overridable Function CreateProperties() As TextEditProperties
            Return New TextEditProperties(Me)
        End Function
        Public ReadOnly Property Properties As TextEditProperties
            Get
                Return props
            End Get
        End Property

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                If Text = props.DisplayFormat.Format(value) Then Return value
                Return Text
            End Get
            Set(ByVal v As Object)
                Dim changed As Boolean = Not SameValue(v, EditValue)
                value = v
                setting = True
                Text = props.DisplayFormat.Format(v)
                setting = False
                If changed Then OnEditValueChanged()
            End Set
        End Property
        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not setting Then OnEditValueChanged()
        End Sub
    End Class

    ''' <summary>A multi-line TextEdit.</summary>
    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
            AcceptsReturn = True
        End Sub
        Friend Overrides Function CreateProperties() As TextEditProperties
            Return New MemoEditProperties(Me)
        End Function
        Public Shadows ReadOnly Property Properties As MemoEditProperties
            Get
                Return CType(MyBase.Properties, MemoEditProperties)
            End Get
        End Property
    End Class

    ''' <summary>An editable combo box; EditValue is the text or the chosen item.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Private value As Object
        Private setting As Boolean
        Public ReadOnly Property Properties As ComboBoxProperties
        Public Event EditValueChanged As EventHandler
        Public Property StyleController As Object

        Public Sub New()
            AddHandler EditValueChanged, Sub() WriteBound(Me, EditValue)
            Properties = New ComboBoxProperties(Me)
            DropDownStyle = ComboBoxStyle.DropDown
        End Sub

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                If SelectedIndex >= 0 AndAlso Text = GetItemText(SelectedItem) Then Return SelectedItem
                If IsNull(value) AndAlso Text = "" Then Return value
                If value IsNot Nothing AndAlso Text = value.ToString() Then Return value
                Return Text
            End Get
            Set(ByVal v As Object)
                Dim changed As Boolean = Not SameValue(v, EditValue)
                value = v
                setting = True
                Dim i As Integer = -1
                For n As Integer = 0 To Items.Count - 1
                    If SameValue(Items(n), v) Then i = n : Exit For
                Next
                SelectedIndex = i
                If i < 0 Then Text = If(IsNull(v), "", v.ToString())
                setting = False
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not setting Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A drop-down list of the rows of Properties.DataSource showing DisplayMember; EditValue is the
    ''' ValueMember of the chosen row. The list is copied, so choosing a row does not move the source.</summary>
    Public Class LookUpEdit
        Inherits ComboBox
        Private value As Object
        Private setting As Boolean
        Public ReadOnly Property Properties As LookUpEditProperties
        Public Event EditValueChanged As EventHandler
        Public Property StyleController As Object

        Public Sub New()
            AddHandler EditValueChanged, Sub() WriteBound(Me, EditValue)
            Properties = New LookUpEditProperties(Me)
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Private Function FieldOf(ByVal row As Object, ByVal field As String) As Object
            If row Is Nothing OrElse field = "" Then Return row
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Friend Sub Refill()
            setting = True
            BeginUpdate()
            Items.Clear()
            If TypeOf Properties.DataSource Is IEnumerable Then
                For Each row As Object In CType(Properties.DataSource, IEnumerable)
                    Items.Add(row)
                Next
            End If
            EndUpdate()
            SelectValue(value)
            setting = False
        End Sub
        Private Sub SelectValue(ByVal v As Object)
            Dim i As Integer = -1
            If Not IsNull(v) Then
                For n As Integer = 0 To Items.Count - 1
                    If SameValue(FieldOf(Items(n), Properties.ValueMember), v) Then i = n : Exit For
                Next
            End If
            SelectedIndex = i
        End Sub

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return value
            End Get
            Set(ByVal v As Object)
                Dim changed As Boolean = Not SameValue(v, value)
                value = v
                setting = True
                SelectValue(v)
                setting = False
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If setting OrElse SelectedIndex < 0 Then Return
            value = FieldOf(SelectedItem, Properties.ValueMember)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The named field of the row chosen.</summary>
        Public Function GetColumnValue(ByVal fieldName As String) As Object
            If SelectedIndex < 0 Then Return Nothing
            Return FieldOf(SelectedItem, fieldName)
        End Function
    End Class

    ''' <summary>A date picker whose EditValue may be empty (DBNull), shown blank.</summary>
    Public Class DateEdit
        Inherits DateTimePicker
        Private value As Object
        Private setting As Boolean
        Public ReadOnly Property Properties As DateEditProperties
        Public Event EditValueChanged As EventHandler
        Public Property StyleController As Object

        Public Sub New()
            AddHandler EditValueChanged, Sub() WriteBound(Me, EditValue)
            Properties = New DateEditProperties(Me)
            ShowEmpty()
        End Sub
        Protected Overridable ReadOnly Property ShownFormat As DateTimePickerFormat
            Get
                Return DateTimePickerFormat.Short
            End Get
        End Property
        Private Sub ShowEmpty()
            Format = DateTimePickerFormat.Custom
            CustomFormat = " "
        End Sub

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return value
            End Get
            Set(ByVal v As Object)
                If TypeOf v Is String AndAlso IsDate(v) Then v = CDate(v)
                If TypeOf v Is TimeSpan Then v = Date.Today.Add(CType(v, TimeSpan))
                If Not TypeOf v Is Date OrElse Shown(CDate(v)) < MinDate OrElse Shown(CDate(v)) > MaxDate Then v = If(IsNull(v), v, Nothing)
                Dim changed As Boolean = Not SameValue(v, value)
                value = v
                setting = True
                If IsNull(v) Then
                    ShowEmpty()
                Else
                    Format = ShownFormat
                    MyBase.Value = Shown(CDate(v))
                End If
                setting = False
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            MyBase.OnValueChanged(e)
            If setting Then Return
            value = Picked(MyBase.Value)
            If Format = DateTimePickerFormat.Custom Then Format = ShownFormat
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The picker's value for a date, and the date for the picker's value.</summary>
        Protected Overridable Function Shown(ByVal d As Date) As Date
            Return d
        End Function
        Protected Overridable Function Picked(ByVal d As Date) As Date
            Return d
        End Function

        ''' <summary>The date edited (Date.MinValue when empty).</summary>
        Public Property DateTime As Date
            Get
                If TypeOf value Is Date Then Return CDate(value)
                Return Date.MinValue
            End Get
            Set(ByVal v As Date)
                EditValue = v
            End Set
        End Property
    End Class

    ''' <summary>A time picker (up-down) whose EditValue is a Date, on any day (a time alone is on day 1 of year
    ''' 1, before the picker's first day, where it shows its time); a time picked keeps the value's day.</summary>
    Public Class TimeEdit
        Inherits DateEdit
        Public Sub New()
            ShowUpDown = True
        End Sub
        Protected Overrides Function Shown(ByVal d As Date) As Date
            Return If(d < MinDate, MinDate.Date + d.TimeOfDay, d)
        End Function
        Protected Overrides Function Picked(ByVal d As Date) As Date
            Return If(TypeOf EditValue Is Date, CDate(EditValue).Date + d.TimeOfDay, d)
        End Function
        Protected Overrides ReadOnly Property ShownFormat As DateTimePickerFormat
            Get
                Return DateTimePickerFormat.Time
            End Get
        End Property
        Public Property Time As Date
            Get
                Return DateTime
            End Get
            Set(ByVal v As Date)
                EditValue = v
            End Set
        End Property
    End Class

    ''' <summary>A numeric up-down whose EditValue may be empty (DBNull).</summary>
    Public Class SpinEdit
        Inherits NumericUpDown
        Private value As Object
        Private setting As Boolean
        Public ReadOnly Property Properties As SpinEditProperties
        Public Event EditValueChanged As EventHandler
        Public Property StyleController As Object

        Public Sub New()
            AddHandler EditValueChanged, Sub() WriteBound(Me, EditValue)
            Properties = New SpinEditProperties(Me)
        End Sub

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return value
            End Get
            Set(ByVal v As Object)
                Dim changed As Boolean = Not SameValue(v, value)
                value = v
                setting = True
                If IsNull(v) OrElse Not IsNumeric(v) Then
                    Text = ""
                Else
                    MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, CDec(v)))
                    Text = MyBase.Value.ToString()
                End If
                setting = False
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            MyBase.OnValueChanged(e)
            If setting Then Return
            value = MyBase.Value
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A check box; EditValue is Checked (DBNull shows unchecked).</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Private value As Object
        Private setting As Boolean
        Private tip As SuperToolTip, tipCtl As ToolTipController
        Public ReadOnly Property Properties As CheckEditProperties
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            AddHandler EditValueChanged, Sub() WriteBound(Me, EditValue)
            Properties = New CheckEditProperties(Me)
        End Sub

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return If(IsNull(value), value, CObj(Checked))
            End Get
            Set(ByVal v As Object)
                Dim changed As Boolean = Not SameValue(v, EditValue)
                value = v
                setting = True
                Checked = Not IsNull(v) AndAlso CBool(v)
                setting = False
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            MyBase.OnCheckedChanged(e)
            If setting Then Return
            value = Checked
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Property SuperTip As SuperToolTip
            Get
                Return tip
            End Get
            Set(ByVal v As SuperToolTip)
                tip = v : ShowTip()
            End Set
        End Property
        Public Property ToolTipController As ToolTipController
            Get
                Return tipCtl
            End Get
            Set(ByVal v As ToolTipController)
                tipCtl = v : ShowTip()
            End Set
        End Property
        Private Sub ShowTip()
            Dim c As ToolTipController = If(tipCtl, ToolTipController.DefaultController)
            If tip IsNot Nothing Then c.SetSuperTip(Me, tip)
        End Sub
    End Class

    ''' <summary>A panel of radio buttons, one per Properties.Items entry; EditValue is the checked item's Value.</summary>
    Public Class RadioGroup
        Inherits Panel
        Private value As Object
        Private setting As Boolean
        Private ReadOnly buttons As New List(Of RadioButton)
        Public ReadOnly Property Properties As RadioGroupProperties
        Public Event EditValueChanged As EventHandler
        Public Property StyleController As Object

        Public Sub New()
            AddHandler EditValueChanged, Sub() WriteBound(Me, EditValue)
            Properties = New RadioGroupProperties(Me)
            AddHandler Properties.Items.Changed, AddressOf Rebuild
        End Sub

        Private Sub Rebuild(ByVal sender As Object, ByVal e As EventArgs)
            For Each b As RadioButton In buttons
                Controls.Remove(b) : b.Dispose()
            Next
            buttons.Clear()
            For Each it As RadioGroupItem In Properties.Items
                Dim b As New RadioButton With {.Text = it.Description, .Tag = it, .AutoEllipsis = True}
                AddHandler b.CheckedChanged, AddressOf ButtonChecked
                buttons.Add(b) : Controls.Add(b)
            Next
            ShowValue()
            PerformLayout()
        End Sub
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If buttons.Count = 0 Then Return
            Dim r As Rectangle = DisplayRectangle
            Dim vertical As Boolean = r.Height >= buttons.Count * 20
            For i As Integer = 0 To buttons.Count - 1
                If vertical Then
                    buttons(i).SetBounds(r.Left + 2, r.Top + i * r.Height \ buttons.Count, r.Width - 4, Math.Max(20, r.Height \ buttons.Count))
                Else
                    buttons(i).SetBounds(r.Left + 2 + i * r.Width \ buttons.Count, r.Top, r.Width \ buttons.Count - 2, r.Height)
                End If
            Next
        End Sub
        Private Sub ShowValue()
            setting = True
            For Each b As RadioButton In buttons
                b.Checked = SameValue(CType(b.Tag, RadioGroupItem).Value, value)
            Next
            setting = False
        End Sub
        Private Sub ButtonChecked(ByVal sender As Object, ByVal e As EventArgs)
            Dim b As RadioButton = CType(sender, RadioButton)
            If setting OrElse Not b.Checked Then Return
            value = CType(b.Tag, RadioGroupItem).Value
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return value
            End Get
            Set(ByVal v As Object)
                Dim changed As Boolean = Not SameValue(v, value)
                value = v
                ShowValue()
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The chosen value as text (frm_DataSourceB selects on it); setting it chooses that value.</summary>
        Public Overrides Property Text As String
            Get
                Return If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
            End Get
            Set(ByVal v As String)
                If Properties Is Nothing Then MyBase.Text = v Else EditValue = v
            End Set
        End Property
    End Class

    ''' <summary>A label with DevExpress appearance settings applied to it.</summary>
    Public Class LabelControl
        Inherits Label
        Private sizeMode As LabelAutoSizeMode
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(s, e)
                                               Appearance.ApplyTo(Me)
                                               TextAlign = Appearance.ContentAlignment()
                                           End Sub
        End Sub
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return sizeMode
            End Get
            Set(ByVal v As LabelAutoSizeMode)
                sizeMode = v
                ' Vertical turns auto-size off here, so the label keeps its set height. In
                ' DevExpress that mode wraps the text to the label's width and grows the height to
                ' fit.
                AutoSize = (v <> LabelAutoSizeMode.None AndAlso v <> LabelAutoSizeMode.Vertical)
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button
        Public Property StyleController As Object
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Private caption As String = ""
        Private show As Boolean = True
        Public Property CaptionLocation As Locations

        Public Property ShowCaption As Boolean
            Get
                Return show
            End Get
            Set(ByVal v As Boolean)
                show = v
                If v Then MyBase.Text = caption Else caption = MyBase.Text : MyBase.Text = ""
            End Set
        End Property
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not show AndAlso MyBase.Text <> "" Then caption = MyBase.Text : MyBase.Text = "" : Return
            MyBase.OnTextChanged(e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize
        Public Property SortOrder As SortOrder
            Get
                Return If(Sorted, SortOrder.Ascending, SortOrder.None)
            End Get
            Set(ByVal v As SortOrder)
                Sorted = (v <> SortOrder.None)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub
        Public Property BackgroundImageStore As Image
            Get
                Return BackgroundImage
            End Get
            Set(ByVal v As Image)
                BackgroundImage = v
            End Set
        End Property
        Public Property BackgroundImageLayoutStore As ImageLayout
            Get
                Return BackgroundImageLayout
            End Get
            Set(ByVal v As ImageLayout)
                BackgroundImageLayout = v
            End Set
        End Property
    End Class

    ''' <summary>One button of a navigator: its kind and settings; the navigator draws it.</summary>
    Public Class NavigatorButton
        Public ReadOnly Property ButtonType As NavigatorButtonType
        Friend Event Changed As EventHandler
        Private en As Boolean = True, vis As Boolean = True, hintText As String = ""
        Friend Sub New(ByVal type As NavigatorButtonType)
            ButtonType = type
        End Sub
        Public Property Enabled As Boolean
            Get
                Return en
            End Get
            Set(ByVal v As Boolean)
                en = v : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(ByVal v As Boolean)
                vis = v : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Hint As String
            Get
                Return hintText
            End Get
            Set(ByVal v As String)
                hintText = v : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>The buttons of a DataNavigator, by kind.</summary>
    Public Class NavigatorButtons
        Friend ReadOnly All As New List(Of NavigatorButton)
        Public ReadOnly First, PrevPage, Prev, [Next], NextPage, Last, Append, Remove, EndEdit, CancelEdit As NavigatorButton
        Friend Sub New()
            First = Add(NavigatorButtonType.First, "First")
            PrevPage = Add(NavigatorButtonType.PrevPage, "Previous Page")
            Prev = Add(NavigatorButtonType.Prev, "Previous")
            [Next] = Add(NavigatorButtonType.Next, "Next")
            NextPage = Add(NavigatorButtonType.NextPage, "Next Page")
            Last = Add(NavigatorButtonType.Last, "Last")
            Append = Add(NavigatorButtonType.Append, "Append")
            Remove = Add(NavigatorButtonType.Remove, "Delete")
            EndEdit = Add(NavigatorButtonType.EndEdit, "End Edit")
            CancelEdit = Add(NavigatorButtonType.CancelEdit, "Cancel Edit")
        End Sub
        Private Function Add(ByVal type As NavigatorButtonType, ByVal hint As String) As NavigatorButton
            Dim b As New NavigatorButton(type) With {.Hint = hint}
            All.Add(b)
            Return b
        End Function
    End Class

    Public Class NavigatorButtonClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As NavigatorButton
        Public Property Handled As Boolean
        Public Sub New(ByVal button As NavigatorButton)
            Me.Button = button
        End Sub
    End Class

    ''' <summary>Buttons that move through, add, end edits on and remove rows of DataSource (a BindingSource),
    ''' with a "Record n of m" text. ButtonClick comes first; Handled there stops the button's own action.</summary>
    Public Class DataNavigator
        Inherits UserControl
        Private ReadOnly tip As New ToolTip
        Private ReadOnly bar As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .Margin = New Padding(0)}
        Private ReadOnly info As New Label With {.AutoSize = True, .Margin = New Padding(4, 4, 4, 0)}
        Private src As BindingSource
        Private location As NavigatorButtonsTextLocation = NavigatorButtonsTextLocation.Center
        Public ReadOnly Property Buttons As NavigatorButtons
        Public Property TextStringFormat As String = "Record {0} of {1}"
        Public Event ButtonClick As EventHandler(Of NavigatorButtonClickEventArgs)

        Private ReadOnly shown As New Dictionary(Of NavigatorButton, Button)

        Public Sub New()
            Buttons = New NavigatorButtons
            Height = 24
            Dim glyphs() As String = {"|<", "<<", "<", ">", ">>", ">|", "+", "-", "OK", "X"}
            For i As Integer = 0 To Buttons.All.Count - 1
                Dim nb As NavigatorButton = Buttons.All(i)
                Dim btn As New Button With {.Text = glyphs(i), .Width = 28, .Height = 22, .Margin = New Padding(0), .FlatStyle = FlatStyle.Flat}
                AddHandler btn.Click, Sub() OnButton(nb)
                AddHandler nb.Changed, Sub()
                                           btn.Visible = nb.Visible
                                           tip.SetToolTip(btn, nb.Hint)
                                           ShowState(Me, EventArgs.Empty)
                                       End Sub
                tip.SetToolTip(btn, nb.Hint)
                shown.Add(nb, btn)
                bar.Controls.Add(btn)
            Next
            bar.Controls.Add(info)
            Controls.Add(bar)
        End Sub

        Public Property ShowToolTips As Boolean
            Get
                Return tip.Active
            End Get
            Set(ByVal v As Boolean)
                tip.Active = v
            End Set
        End Property
        Public Property TextLocation As NavigatorButtonsTextLocation
            Get
                Return location
            End Get
            Set(ByVal v As NavigatorButtonsTextLocation)
                location = v
                info.Visible = (v <> NavigatorButtonsTextLocation.None)
                bar.Controls.SetChildIndex(info, If(v = NavigatorButtonsTextLocation.Begin, 0, bar.Controls.Count - 1))
            End Set
        End Property
        ''' <summary>
        ''' Only a BindingSource is taken here, whereas the DevExpress navigator's DataSource
        ''' accepts any data source object.
        ''' </summary>
        Public Property DataSource As BindingSource
            Get
                Return src
            End Get
            Set(ByVal v As BindingSource)
                If src IsNot Nothing Then
                    RemoveHandler src.PositionChanged, AddressOf ShowState
                    RemoveHandler src.ListChanged, AddressOf ShowState
                End If
                src = v
                If src IsNot Nothing Then
                    AddHandler src.PositionChanged, AddressOf ShowState
                    AddHandler src.ListChanged, AddressOf ShowState
                End If
                ShowState(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowState(ByVal sender As Object, ByVal e As EventArgs)
            Dim n As Integer = If(src Is Nothing, 0, src.Count)
            Dim p As Integer = If(src Is Nothing, -1, src.Position)
            info.Text = If(n = 0, "", String.Format(TextStringFormat, p + 1, n))
            For Each b As NavigatorButton In Buttons.All
                Dim ok As Boolean = src IsNot Nothing AndAlso b.Enabled
                Select Case b.ButtonType
                    Case NavigatorButtonType.First, NavigatorButtonType.Prev, NavigatorButtonType.PrevPage : ok = ok AndAlso p > 0
                    Case NavigatorButtonType.Next, NavigatorButtonType.Last, NavigatorButtonType.NextPage : ok = ok AndAlso p < n - 1
                    Case NavigatorButtonType.Remove, NavigatorButtonType.EndEdit, NavigatorButtonType.CancelEdit : ok = ok AndAlso n > 0
                    Case NavigatorButtonType.Append : ok = ok AndAlso src.AllowNew
                End Select
                shown(b).Enabled = ok
            Next
        End Sub

        Private Sub OnButton(ByVal b As NavigatorButton)
            Dim e As New NavigatorButtonClickEventArgs(b)
            RaiseEvent ButtonClick(Me, e)
            If e.Handled OrElse src Is Nothing Then Return
            Select Case b.ButtonType
                Case NavigatorButtonType.First : src.MoveFirst()
                Case NavigatorButtonType.PrevPage : src.Position = Math.Max(0, src.Position - 10)
                Case NavigatorButtonType.Prev : src.MovePrevious()
                Case NavigatorButtonType.Next : src.MoveNext()
                Case NavigatorButtonType.NextPage : src.Position = Math.Min(src.Count - 1, src.Position + 10)
                Case NavigatorButtonType.Last : src.MoveLast()
                Case NavigatorButtonType.Append
                    src.AddNew()
                    src.Position = src.Count - 1 ' Mono's BindingSource does not move to the added row
                Case NavigatorButtonType.Remove : If src.Count > 0 Then src.RemoveCurrent()
                Case NavigatorButtonType.EndEdit : src.EndEdit()
                Case NavigatorButtonType.CancelEdit
                    src.CancelEdit()
                    ' Mono's BindingSource leaves an added row in place; the row view drops it.
                    If TypeOf src.Current Is IEditableObject Then CType(src.Current, IEditableObject).CancelEdit()
            End Select
            ShowState(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
