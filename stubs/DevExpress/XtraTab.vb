' Stands in for the DevExpress WinForms suite's tab control (DevExpress.XtraTab): WinForms TabControl/TabPage with
' the members the Reporter uses.

Namespace DevExpress.XtraTab

    ''' <summary>
    ''' Only Top and Left exist here, while DevExpress's own enum also has Bottom and Right, and its
    ''' TabOrientation a Vertical value.
    ''' </summary>
    Public Enum TabHeaderLocation
        Top
        Left
    End Enum
    Public Enum TabOrientation
        [Default]
        Horizontal
    End Enum

    ''' <summary>A TabControl; headers on the left with horizontal text are drawn by the control itself.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private location As TabHeaderLocation
        Private orientation As TabOrientation

        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return location
            End Get
            Set(ByVal v As TabHeaderLocation)
                location = v : ApplyHeader()
            End Set
        End Property
        Public Property HeaderOrientation As TabOrientation
            Get
                Return orientation
            End Get
            Set(ByVal v As TabOrientation)
                orientation = v : ApplyHeader()
            End Set
        End Property
        ''' <summary>
        ''' Other headers keep the WinForms look, whereas DevExpress paints every header itself.
        ''' </summary>
        Private Sub ApplyHeader()
            Dim left As Boolean = (location = TabHeaderLocation.Left)
            Multiline = left
            Alignment = If(left, TabAlignment.Left, TabAlignment.Top)
            Dim flat As Boolean = left AndAlso orientation = TabOrientation.Horizontal
            SizeMode = If(flat, TabSizeMode.Fixed, TabSizeMode.Normal)
            If flat Then ItemSize = New Size(24, 120)
            DrawMode = If(flat, TabDrawMode.OwnerDrawFixed, TabDrawMode.Normal)
        End Sub
        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            If e.Index < 0 OrElse e.Index >= TabPages.Count Then Return
            Dim bold As Boolean = (e.Index = SelectedIndex)
            If bold Then e.Graphics.FillRectangle(SystemBrushes.Window, e.Bounds)
            TextRenderer.DrawText(e.Graphics, TabPages(e.Index).Text, Font, e.Bounds, ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal v As XtraTabPage)
                SelectedTab = v
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class

End Namespace
