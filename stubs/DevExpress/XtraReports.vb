' Stands in for the DevExpress report engine (DevExpress.XtraReports, .UI, .Parameters): a report is a tree of
' bands and controls with its parameters, data source and adapter. Layout save/load, rendering, preview, print
' and export come with issue 8 and throw NotImplementedException until then.
Imports System.IO
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports
    Public Enum ScriptLanguage
        VisualBasic
    End Enum
End Namespace

Namespace DevExpress.XtraReports.Parameters

    Public Enum ParameterType
        [String]
        Float
        DateTime
    End Enum

    ''' <summary>A named report parameter; ParameterType sets the value's Type.</summary>
    Public Class Parameter
        Inherits Component
        Public Property Name As String = ""
        Public Property Type As Type = GetType(String)
        Public Property Value As Object

        Public Property ParameterType As ParameterType
            Get
                If Type Is GetType(Single) Then Return ParameterType.Float
                If Type Is GetType(Date) Then Return ParameterType.DateTime
                Return ParameterType.String
            End Get
            Set(ByVal v As ParameterType)
                Select Case v
                    Case ParameterType.Float : Type = GetType(Single)
                    Case ParameterType.DateTime : Type = GetType(Date)
                    Case Else : Type = GetType(String)
                End Select
            End Set
        End Property
    End Class

    ''' <summary>The report's parameters; the name indexer gives Nothing for an unknown name.</summary>
    Public Class ParameterCollection
        Inherits ObjectModel.Collection(Of Parameter)
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Parameter
            Get
                Return Me.FirstOrDefault(Function(p) p.Name = name)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum BandKind
        None
        Detail
    End Enum

    Public Class XRControl
        Inherits Component
        Public Property Name As String = ""
        Public Property Font As Font = Control.DefaultFont
        Public Property LocationF As PointF
        Public Property WidthF As Single
        Public Property HeightF As Single
        ''' <summary>The control's class name, e.g. "XRSubreport".</summary>
        Public ReadOnly Property ControlType As String
            Get
                Return [GetType]().Name
            End Get
        End Property
    End Class

    ''' <summary>A band holds controls; For Each walks them.</summary>
    Public Class Band
        Inherits XRControl
        Implements IEnumerable
        Public ReadOnly Property Controls As New ObjectModel.Collection(Of XRControl)
        Public Overridable ReadOnly Property Kind As BandKind
            Get
                Return BandKind.None
            End Get
        End Property
        Public Overridable Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Controls.GetEnumerator()
        End Function
    End Class

    Public Class DetailBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind
            Get
                Return BandKind.Detail
            End Get
        End Property
    End Class

    ''' <summary>The report's bands, found by kind or by name.</summary>
    Public Class BandCollection
        Inherits ObjectModel.Collection(Of Band)
        Default Public Overloads ReadOnly Property Item(ByVal kind As BandKind) As Band
            Get
                Return Me.FirstOrDefault(Function(b) b.Kind = kind)
            End Get
        End Property
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Band
            Get
                Return Me.FirstOrDefault(Function(b) b.Name = name)
            End Get
        End Property
    End Class

    Public Class XRChart
        Inherits XRControl
        Public Property DataAdapter As Object
    End Class

    Public Class XRPivotGrid
        Inherits XRControl
        Public Property DataAdapter As Object
    End Class

    Public Class XRSubreport
        Inherits XRControl
        Public Property ReportSource As XtraReport
        ''' <summary>The report shown by this subreport.</summary>
        Public ReadOnly Property Report As XtraReport
            Get
                Return ReportSource
            End Get
        End Property
    End Class

    ''' <summary>A table: For Each walks its rows.</summary>
    Public Class XRTable
        Inherits XRControl
        Implements IEnumerable
        Public ReadOnly Property Rows As New ObjectModel.Collection(Of XRTableRow)
        Public Sub BeginInit()
        End Sub
        Public Sub EndInit()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Rows.GetEnumerator()
        End Function
    End Class

    ''' <summary>A table row: For Each walks its cells.</summary>
    Public Class XRTableRow
        Inherits XRControl
        Implements IEnumerable
        Public Property CanGrow As Boolean = True
        Public ReadOnly Property Cells As New ObjectModel.Collection(Of XRTableCell)
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Cells.GetEnumerator()
        End Function
    End Class

    Public Class XRTableCell
        Inherits XRControl
        Public Property BackColor As Color
        Public Property ForeColor As Color
        ''' <summary>Border flags: left 1, top 2, right 4, bottom 8.</summary>
        Public Property Borders As Integer
        Public Property Tag As Object
        Public Property Text As String = ""
        Public Property TextAlignment As TextAlignment
    End Class

    ''' <summary>A report: its bands (a new one has a detail band named "Detail"), parameters, data source and
    ''' adapter. For Each walks its bands.</summary>
    Public Class XtraReport
        Inherits Band
        Public ReadOnly Property Bands As New BandCollection
        Public ReadOnly Property Parameters As New ParameterCollection
        Public ReadOnly Property PrintingSystem As New PrintingSystem
        Public ReadOnly Property ExportOptions As New ExportOptions
        Public Property DataAdapter As Object
        Public Property DataSource As Object
        Public Property FilterString As String = ""
        Public Property RequestParameters As Boolean = True
        Public Property ScriptLanguage As ScriptLanguage
        Public ReadOnly Property IsDisposed As Boolean

        Public Sub New()
            Bands.Add(New DetailBand With {.Name = "Detail"})
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return Bands.GetEnumerator()
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            _IsDisposed = True
            MyBase.Dispose(disposing)
        End Sub

        Private Shared Function Later() As Exception
            Return New NotImplementedException("Report layouts, rendering, preview, print and export come with issue 8.")
        End Function

        Public Shared Function FromStream(ByVal stream As Stream, ByVal loadState As Boolean) As XtraReport
            Throw Later()
        End Function
        Public Sub LoadLayout(ByVal fileName As String)
            Throw Later()
        End Sub
        Public Sub LoadLayout(ByVal stream As Stream)
            Throw Later()
        End Sub
        Public Sub SaveLayout(ByVal stream As Stream)
            Throw Later()
        End Sub
        Public Sub ShowRibbonPreview(Optional ByVal lookAndFeel As UserLookAndFeel = Nothing)
            Throw Later()
        End Sub
        Public Sub Print(Optional ByVal printerName As String = "")
            Throw Later()
        End Sub
        Public Sub PrintDialog()
            Throw Later()
        End Sub
        Public Sub ExportToPdf(ByVal path As String)
            Throw Later()
        End Sub
        Public Sub ExportToRtf(ByVal path As String)
            Throw Later()
        End Sub
        Public Sub ExportToXls(ByVal path As String)
            Throw Later()
        End Sub
        Public Sub ExportToXlsx(ByVal path As String)
            Throw Later()
        End Sub
        Public Sub ExportToHtml(ByVal path As String)
            Throw Later()
        End Sub
        Public Sub ExportToMht(ByVal path As String)
            Throw Later()
        End Sub
        Public Sub ExportToCsv(ByVal path As String)
            Throw Later()
        End Sub
        Public Sub ExportToText(ByVal path As String)
            Throw Later()
        End Sub
        Public Sub ExportToImage(ByVal path As String, ByVal format As Imaging.ImageFormat)
            Throw Later()
        End Sub
    End Class

End Namespace
