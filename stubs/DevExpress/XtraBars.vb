' Stands in for the DevExpress WinForms suite's bars and docking (DevExpress.XtraBars, .Docking): bar items are
' components raising ItemClick that make WinForms ToolStrip items for whoever shows the bars; dock panels are panels.

Namespace DevExpress.XtraBars

    Public Enum BarButtonStyle
        [Default]
        DropDown
    End Enum
    Public Enum BarCanDockStyle
        Bottom
    End Enum
    Public Enum BarDockStyle
        Top
        Bottom
    End Enum
    Public Enum BarItemPaintStyle
        Standard
        CaptionGlyph
    End Enum
    Public Enum BarItemVisibility
        Always
        Never
    End Enum
    <Flags>
    Public Enum BarLinkUserDefines
        PaintStyle = 1
        KeyTip = 2
    End Enum
    Public Enum BarStaticItemSize
        None
        Spring
    End Enum

    ''' <summary>Only the type is used here (bars are declared by the designer stand-ins).</summary>
    Public Class Bar
        Inherits Component
    End Class

    Public Class BarShortcut
        Friend ReadOnly Keys As Keys
        Public Sub New(ByVal keys As Keys)
            Me.Keys = keys
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
    End Class

    ''' <summary>A command of a bar or menu: raises ItemClick when its ToolStrip item is clicked.</summary>
    Public Class BarItem
        Inherits Component
        Public Property Caption As String = ""
        Public Property Hint As String = ""
        Public Property Id As Integer
        ''' <summary>
        ''' ImageIndex and Width are only stored; CreateToolStripItem sets no image or width, unlike
        ''' DevExpress, which shows the item's glyph from the bar manager's images.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property Name As String = ""
        Friend ReadOnly Shown As New List(Of ToolStripItem)
        Private isVisible As BarItemVisibility
        Public Property Visibility As BarItemVisibility
            Get
                Return isVisible
            End Get
            Set(ByVal v As BarItemVisibility)
                isVisible = v
                Shown.ForEach(Sub(t) t.Visible = (v <> BarItemVisibility.Never))
            End Set
        End Property
        Public Property Width As Integer
        Public Event ItemClick As EventHandler(Of ItemClickEventArgs)

        Friend Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        ''' <summary>A WinForms item showing this one (menu item when inMenu).</summary>
        Friend Overridable Function CreateToolStripItem(ByVal inMenu As Boolean) As ToolStripItem
            Dim t As ToolStripItem
            If inMenu Then t = New ToolStripMenuItem(Caption) Else t = New ToolStripButton(Caption)
            t.ToolTipText = Hint
            t.Visible = (Visibility <> BarItemVisibility.Never)
            AddHandler t.Click, Sub() PerformClick()
            Shown.Add(t)
            Return t
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class
    Public Class BarLargeButtonItem
        Inherits BarItem
    End Class

    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As Object
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property AutoSize As BarStaticItemSize
        Public Property TextAlignment As StringAlignment
        Friend Overrides Function CreateToolStripItem(ByVal inMenu As Boolean) As ToolStripItem
            ' Unlike the base, the label is not added to Shown and gets neither Hint nor
            ' Visibility, so later Visibility changes do not reach it, while DevExpress static
            ' items follow Visibility.
            Return New ToolStripStatusLabel(Caption) With {.Spring = (AutoSize = BarStaticItemSize.Spring)}
        End Function
    End Class

    ''' <summary>A sub-menu: its links become the drop-down items.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Friend Overrides Function CreateToolStripItem(ByVal inMenu As Boolean) As ToolStripItem
            Dim m As New ToolStripMenuItem(Caption)
            Dim d As ToolStripItem
            ' The drop-down is not added to Shown either, so Visibility and Hint are not applied
            ' to it, unlike DevExpress.
            If inMenu Then d = m Else d = New ToolStripDropDownButton(Caption)
            LinkPersistInfo.AddItems(LinksPersistInfo, CType(d, ToolStripDropDownItem).DropDownItems, True)
            Return d
        End Function
    End Class

    ''' <summary>A link of a bar or sub-menu to an item (with a separator before it when BeginGroup).</summary>
    Public Class LinkPersistInfo
        Friend ReadOnly Item As BarItem
        Friend ReadOnly BeginGroup As Boolean
        Public Sub New(ByVal item As BarItem, Optional ByVal beginGroup As Boolean = False)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal item As BarItem, ByVal paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub
        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal item As BarItem, ByVal keyTip As String, ByVal beginGroup As Boolean,
                       ByVal visible As Boolean, ByVal mostRecentlyUsed As Boolean, ByVal width As Integer, ByVal glyph As Object,
                       ByVal paintStyle As BarItemPaintStyle, Optional ByVal keyTip2 As String = "", Optional ByVal keyTip3 As String = "")
            ' Only the item and BeginGroup are kept; the link's visible flag, width, glyph, paint
            ' style and key tips are ignored, so a link marked not visible still shows, unlike
            ' DevExpress.
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub

        ''' <summary>Adds the ToolStrip items of the links to a menu or tool strip.</summary>
        Friend Shared Sub AddItems(ByVal links As IEnumerable(Of LinkPersistInfo), ByVal target As ToolStripItemCollection, ByVal inMenu As Boolean)
            For Each l As LinkPersistInfo In links
                If l.Item Is Nothing Then Continue For
                If l.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                target.Add(l.Item.CreateToolStripItem(inMenu))
            Next
        End Sub
    End Class

    ''' <summary>The place on the form where a bar manager puts its bars.</summary>
    Public Class BarDockControl
        Inherits Control
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum
    Public Enum DockVisibility
        Visible
        AutoHide
    End Enum

    ''' <summary>A panel with a caption. A container panel shows its child dock panels stacked, or, when Tabbed,
    ''' one at a time with a tab strip; a plain panel fills its content control.</summary>
    Public Class DockPanel
        Inherits Panel
        Private style As DockingStyle
        Private active As DockPanel
        Private isTabbed As Boolean
        Private ReadOnly tabs As New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden, .Visible = False}
        Public Property ID As Guid
        Public Property ImageIndex As Integer = -1
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        ''' <summary>
        ''' ID, SavedDock, SavedIndex and Visibility are only stored; setting Visibility to AutoHide
        ''' does not collapse the panel to a form edge as DevExpress does.
        ''' </summary>
        Public Property Visibility As DockVisibility

        Public Sub New()
            Padding = New Padding(0, 20, 0, 0)
            Controls.Add(tabs)
        End Sub

        Public Shadows Property Dock As DockingStyle
            Get
                Return style
            End Get
            Set(ByVal v As DockingStyle)
                style = v
                If TypeOf Parent Is DockPanel Then Return
                Select Case v
                    Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                    Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                    ' Float gives DockStyle.None, so the panel stays inside its parent instead of
                    ' opening in a floating window as in DevExpress.
                    Case Else : MyBase.Dock = DockStyle.None
                End Select
            End Set
        End Property

        Private ReadOnly Property Children As List(Of DockPanel)
            Get
                Return Controls.OfType(Of DockPanel)().Reverse().ToList()
            End Get
        End Property

        Public Property Tabbed As Boolean
            Get
                Return isTabbed
            End Get
            Set(ByVal v As Boolean)
                isTabbed = v : PerformLayout()
            End Set
        End Property
        Public Property ActiveChild As DockPanel
            Get
                Return active
            End Get
            Set(ByVal v As DockPanel)
                active = v : PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is tabs Then Return
            If TypeOf e.Control Is DockPanel Then
                Dim p As DockPanel = CType(e.Control, DockPanel)
                p.Padding = New Padding(0)
                Dim b As New ToolStripButton(p.Text) With {.Tag = p}
                AddHandler b.Click, Sub() ActiveChild = p
                AddHandler p.TextChanged, Sub() b.Text = p.Text
                tabs.Items.Add(b)
            Else
                e.Control.Dock = DockStyle.Fill
            End If
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim kids As List(Of DockPanel) = Children
            If kids.Count = 0 Then Return
            Padding = New Padding(0)
            Dim r As Rectangle = ClientRectangle
            tabs.Visible = isTabbed
            If isTabbed Then
                If active Is Nothing OrElse Not kids.Contains(active) Then active = kids(0)
                r.Height -= tabs.Height
                For Each k As DockPanel In kids
                    k.Visible = (k Is active)
                    k.Bounds = r
                Next
            Else
                Dim h As Integer = r.Height \ kids.Count
                For i As Integer = 0 To kids.Count - 1
                    kids(i).Bounds = New Rectangle(r.Left, r.Top + i * h, r.Width, h)
                Next
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Padding.Top = 0 Then Return
            Dim r As New Rectangle(0, 0, Width, Padding.Top)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, r)
            TextRenderer.DrawText(e.Graphics, Text, Font, r, SystemColors.ActiveCaptionText, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

    ''' <summary>A strip at a form edge holding auto-hidden dock panels: a click on it shows or hides them.</summary>
    Public Class AutoHideContainer
        Inherits Panel
        Private open As Boolean
        Private stripHeight As Integer

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            e.Control.Visible = False
        End Sub
        ''' <summary>
        ''' DevExpress slides an auto-hidden panel out when the pointer rests on its tab; here a
        ''' click on the strip toggles only the first dock panel open or shut.
        ''' </summary>
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim p As DockPanel = Controls.OfType(Of DockPanel)().FirstOrDefault()
            If p Is Nothing Then Return
            If Not open Then stripHeight = Height
            open = Not open
            Height = If(open, stripHeight + Math.Max(p.OriginalSize.Height, 100), stripHeight)
            p.SetBounds(0, stripHeight, Width, Height - stripHeight)
            p.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top Or AnchorStyles.Bottom
            p.Visible = open
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim names As New List(Of String)
            For Each p As DockPanel In Controls.OfType(Of DockPanel)()
                For Each k As DockPanel In p.Controls.OfType(Of DockPanel)()
                    names.Insert(0, k.Text)
                Next
                If names.Count = 0 Then names.Add(p.Text)
            Next
            TextRenderer.DrawText(e.Graphics, String.Join("  |  ", names), Font, New Rectangle(4, 0, Width, If(open, stripHeight, Height)), ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
