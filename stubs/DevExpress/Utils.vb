' Stands in for the DevExpress WinForms suite's DevExpress.Utils (tooltips, appearance and format options),
' DevExpress.LookAndFeel and DevExpress.Data parts: the members the Reporter uses, built on WinForms.

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum
    Public Enum GroupElementLocation
        AfterText
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum Locations
        Right
    End Enum
    Public Enum Trimming
        None
    End Enum
    Public Enum VertAlignment
        Center
        Top
    End Enum
    Public Enum WordWrap
        Wrap
        NoWrap
    End Enum

    ''' <summary>Display/edit format of an editor or column (DisplayFormat, EditFormat).</summary>
    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType = FormatType.None

        Friend Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType <> FormatType.None AndAlso FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Dim f As String = FormatString
                If f.Contains("{") Then Return String.Format(f, value)
                Return CType(value, IFormattable).ToString(f, Nothing)
            End If
            Return value.ToString()
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Friend Event Changed As EventHandler
        Private h As HorzAlignment, v As VertAlignment = VertAlignment.Center, w As WordWrap = WordWrap.NoWrap
        Public Property HAlignment As HorzAlignment
            Get
                Return h
            End Get
            Set(ByVal value As HorzAlignment)
                h = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return v
            End Get
            Set(ByVal value As VertAlignment)
                v = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return w
            End Get
            Set(ByVal value As WordWrap)
                w = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Trimming As Trimming
    End Class

    ''' <summary>Colours, font and text options of a control part; owners apply them on Changed.</summary>
    Public Class AppearanceObject
        Friend Event Changed As EventHandler
        Private back, fore As Color
        Private fnt As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        ''' <summary>
        ''' BackColor2, BorderColor and GradientMode are only stored; nothing here draws a gradient
        ''' or border as DevExpress does.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property GradientMode As Drawing2D.LinearGradientMode

        Public Sub New()
            AddHandler TextOptions.Changed, Sub(s, e) RaiseEvent Changed(Me, e)
        End Sub
        Public Property BackColor As Color
            Get
                Return back
            End Get
            Set(ByVal value As Color)
                ' Setting a colour or font leaves Options unchanged, unlike DevExpress, which
                ' turns the matching Use flag on; ApplyTo ignores those flags and copies any
                ' non-empty value.
                back = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return fore
            End Get
            Set(ByVal value As Color)
                fore = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return fnt
            End Get
            Set(ByVal value As Font)
                fnt = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Puts the set colours and font on a WinForms control.</summary>
        Friend Sub ApplyTo(ByVal c As Control)
            If Not back.IsEmpty Then c.BackColor = back
            If Not fore.IsEmpty Then c.ForeColor = fore
            If fnt IsNot Nothing Then c.Font = fnt
        End Sub

        Friend Function ContentAlignment() As ContentAlignment
            Dim col As Integer = If(TextOptions.HAlignment = HorzAlignment.Far, 2, If(TextOptions.HAlignment = HorzAlignment.Center, 1, 0))
            Dim row As Integer = If(TextOptions.VAlignment = VertAlignment.Top, 0, 1)
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function
    End Class

    ''' <summary>Only the type is used (resources are cast to it).</summary>
    Public Class ImageCollectionStreamer
    End Class

    Public Class ToolTipItem
        Public Property LeftIndent As Integer
        Public Property Text As String = ""
    End Class
    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class
    Public Class ToolTipSeparatorItem
    End Class

    ''' <summary>A tooltip made of title, text and separator items, shown as plain text lines.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of Object)

        Public Overrides Function ToString() As String
            Dim lines As New List(Of String)
            For Each it As Object In Items
                If TypeOf it Is ToolTipItem Then lines.Add(CType(it, ToolTipItem).Text) Else lines.Add("")
            Next
            Return String.Join(vbCrLf, lines).Trim()
        End Function
    End Class

    ''' <summary>Shows SuperToolTips on controls through a WinForms ToolTip.</summary>
    Public Class ToolTipController
        Inherits Component
        Private ReadOnly tip As New ToolTip
        ''' <summary>
        ''' CloseOnClick and ShowBeak are only stored and change nothing on the WinForms ToolTip,
        ''' unlike DevExpress, where they close the tip on a click and draw a callout beak.
        ''' </summary>
        Public Property CloseOnClick As DefaultBoolean
        Public Property ShowBeak As Boolean

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub SetSuperTip(ByVal control As Control, ByVal superTip As SuperToolTip)
            tip.SetToolTip(control, If(superTip Is Nothing, Nothing, superTip.ToString()))
        End Sub
        ''' <summary>
        ''' Empty here, so HTML tags in tooltip text show as written; in DevExpress this turns HTML
        ''' formatting on for the control's tooltips.
        ''' </summary>
        Public Sub SetAllowHtmlText(ByVal control As Control, ByVal value As DefaultBoolean)
        End Sub
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Shared deflt As ToolTipController
        ''' <summary>The controller used by editors whose SuperTip is set without one.</summary>
        Friend Shared ReadOnly Property DefaultController As ToolTipController
            Get
                If deflt Is Nothing Then deflt = New ToolTipController
                Return deflt
            End Get
        End Property
    End Class

    Public Class DefaultToolTipController
        Inherits ToolTipController
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Skin
    End Enum

    ''' <summary>Skin settings: kept as values (WinForms draws its own look).</summary>
    Public Class UserLookAndFeel
        ''' <summary>
        ''' Skin name, style and theme flag are kept as values only, so no skin is applied, unlike
        ''' DevExpress, where setting them repaints controls with that skin.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle
        Public Property UseWindowsXPTheme As Boolean
    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
    End Enum
    Public Enum SummaryItemType
        None
    End Enum

End Namespace
