' Stands in for the DevExpress WinForms suite's layout control (DevExpress.XtraLayout, .Utils, DevExpress.XtraDataLayout):
' the designer code places the controls itself; the layout items keep their settings, draw their captions beside their
' controls and hide the controls of hidden items.
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Structure Padding
        Public Left, Right, Top, Bottom As Integer
        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        Custom
    End Enum
    Public Enum TextAlignModeItem
        [Default]
        AutoSize
    End Enum

    ''' <summary>Settings shared by layout items (kept as values).</summary>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextToControlDistance As Integer = 5
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
        Public Property AllowDrawBackground As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property GroupBordersVisible As Boolean = True
        Public Property Spacing As Utils.Padding
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Property AllowHotTrack As Boolean
    End Class
    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class
    Public Class SplitterItem
        Inherits BaseLayoutItem
        Public Property AllowHotTrack As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraDataLayout

    ''' <summary>A panel holding the editors where the designer put them, with the layout items' captions drawn
    ''' to the left of their controls; controls of HiddenItems are hidden.</summary>
    Public Class DataLayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property HiddenItems As New List(Of XtraLayout.BaseLayoutItem)
        Public Property Root As XtraLayout.LayoutControlGroup
        Private src As Object

        ''' <summary>The editors' BindingSource. A row AddNew adds to it becomes current, as on .NET: Mono's
        ''' BindingSource.AddNew leaves Position where it was, so the editors would show and edit another row.</summary>
        Public Property DataSource As Object
            Get
                Return src
            End Get
            Set(ByVal v As Object)
                src = v
                If TypeOf v Is BindingSource Then AddHandler CType(v, BindingSource).ListChanged, AddressOf RowAdded
            End Set
        End Property
        Private Sub RowAdded(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            Dim bs As BindingSource = CType(sender, BindingSource)
            If e.ListChangedType = ListChangedType.ItemAdded AndAlso TypeOf bs(e.NewIndex) Is DataRowView AndAlso CType(bs(e.NewIndex), DataRowView).IsNew Then bs.Position = e.NewIndex
        End Sub

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Private Iterator Function ItemsOf(ByVal items As IEnumerable(Of XtraLayout.BaseLayoutItem)) As IEnumerable(Of XtraLayout.LayoutControlItem)
            For Each it As XtraLayout.BaseLayoutItem In items
                If TypeOf it Is XtraLayout.LayoutControlItem Then Yield CType(it, XtraLayout.LayoutControlItem)
                If TypeOf it Is XtraLayout.LayoutControlGroup Then
                    For Each sub1 As XtraLayout.LayoutControlItem In ItemsOf(CType(it, XtraLayout.LayoutControlGroup).Items)
                        Yield sub1
                    Next
                End If
            Next
        End Function

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each it As XtraLayout.LayoutControlItem In ItemsOf(HiddenItems)
                If it.Control IsNot Nothing Then it.Control.Visible = False
            Next
            ' Mono binds a control once it has a handle (.NET once it has a binding context), so a hidden bound editor gets one.
            For Each c As Control In Controls
                If c.DataBindings.Count > 0 AndAlso Not c.IsHandleCreated Then c.Handle.ToString()
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Root Is Nothing Then Return
            For Each it As XtraLayout.LayoutControlItem In ItemsOf(Root.Items)
                Dim c As Control = it.Control
                If c Is Nothing OrElse Not it.TextVisible OrElse it.Text = "" OrElse c.Parent IsNot Me OrElse Not c.Visible Then Continue For
                Dim w As Integer = Math.Min(Math.Max(it.TextSize.Width, TextRenderer.MeasureText(it.Text, Font).Width), c.Left - it.TextToControlDistance - 2)
                Dim r As New Rectangle(c.Left - it.TextToControlDistance - w, c.Top, w, Math.Min(c.Height, 24))
                TextRenderer.DrawText(e.Graphics, it.Text, Font, r, ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
