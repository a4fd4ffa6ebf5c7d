' Stands in for the DevExpress report engine (DevExpress.XtraReports, .UI, .Parameters): a report is a tree of
' bands and controls with its parameters, data source and adapter. Its layout is this stand-in's own XML;
' it renders as title lines, a header and the filtered data rows, which XtraPrinting's Output previews, prints and
' exports.
Imports System.IO
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports
    ''' <summary>
    ''' The report, its bands and their controls form a tree that the layout code walks recursively,
    ''' with ToXml and Load working alongside ControlXml and ControlFrom. A subreport's whole report
    ''' is nested inside its control, and adapters are rebuilt by reflection. Every preview, print
    ''' and export calls Document afresh, which gets rows through Data and filters them with the
    ''' text RowFilter produces, so a set adapter refills the table on each call. Only the Visual
    ''' Basic script language exists here, while DevExpress also offers C# and JScript.
    ''' </summary>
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
                ' Any Type other than Single or Date reads back as String, and setting any kind
                ' other than Float or DateTime stores String. DevExpress has further kinds, such
                ' as Int32, Double and Boolean, that keep their own types.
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
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub. In DevExpress they suspend and then
        ''' resume the table's layout updates while rows and cells are being changed.
        ''' </summary>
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
    ''' adapter. For Each walks its bands. The layout is XML of this stand-in's own; the rendered document is
    ''' the title lines, the column header and the data rows the adapter fills, filtered by FilterString.</summary>
    Public Class XtraReport
        Inherits Band
        Public ReadOnly Property Bands As New BandCollection
        Public ReadOnly Property Parameters As New ParameterCollection
        Public ReadOnly Property PrintingSystem As New PrintingSystem
        Public ReadOnly Property ExportOptions As New ExportOptions
        Public Property DataAdapter As Object
        Public Property DataSource As Object
        ''' <summary>The data sets and adapters added in the designer beside the data source and adapter.</summary>
        Friend ReadOnly Property Components As New List(Of IComponent)
        Public Property DataMember As String = ""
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

        '---- Layout ----

        Public Shared Function FromStream(ByVal stream As Stream, ByVal loadState As Boolean) As XtraReport
            Dim r As New XtraReport
            r.LoadLayout(stream)
            Return r
        End Function
        Public Sub LoadLayout(ByVal fileName As String)
            Using f As Stream = File.OpenRead(fileName)
                LoadLayout(f)
            End Using
        End Sub
        ''' <summary>Reads the layout from the start of the stream (callers hand it over after writing it).</summary>
        Public Sub LoadLayout(ByVal stream As Stream)
            If stream.CanSeek Then stream.Position = 0
            Load(XElement.Load(stream))
        End Sub
        ''' <summary>Writes the layout and leaves the stream open at its end.</summary>
        Public Sub SaveLayout(ByVal stream As Stream)
            Using w As Xml.XmlWriter = Xml.XmlWriter.Create(stream, New Xml.XmlWriterSettings With {.CloseOutput = False, .Indent = True, .Encoding = New Text.UTF8Encoding(False)})
                ToXml().Save(w)
            End Using
        End Sub
        Public Sub SaveLayout(ByVal fileName As String)
            Using f As Stream = File.Create(fileName)
                SaveLayout(f)
            End Using
        End Sub

        Friend Function ToXml() As XElement
            Dim x = New XElement("XtraReport", New XAttribute("Name", Name), New XAttribute("DataMember", DataMember),
                                 New XAttribute("FilterString", FilterString), New XAttribute("ScriptLanguage", ScriptLanguage.ToString),
                                 (From p In Parameters Select New XElement("Parameter", New XAttribute("Name", p.Name), New XAttribute("Type", p.Type.FullName),
                                                                         If(p.Value Is Nothing, Nothing, New XAttribute("Value", Convert.ToString(p.Value, Globalization.CultureInfo.InvariantCulture))))),
                                 AdapterXml(DataAdapter))
            If TypeOf DataSource Is DataSet Then x.Add(DataSetXml(DataSource))
            x.Add(From c In Components Select New XElement("Component", If(TypeOf c Is DataSet, DataSetXml(c), AdapterXml(c))))
            For Each b As Band In Bands
                x.Add(New XElement("Band", New XAttribute("Kind", b.Kind.ToString), New XAttribute("Name", b.Name), (From c In b.Controls Select ControlXml(c))))
            Next
            Return x
        End Function

        Private Sub Load(ByVal x As XElement)
            Name = x.@Name
            DataMember = x.@DataMember
            FilterString = x.@FilterString
            ScriptLanguage = [Enum].Parse(GetType(ScriptLanguage), x.@ScriptLanguage)
            Parameters.Clear()
            For Each p In x.Elements("Parameter")
                Dim t As Type = Type.GetType(p.@Type)
                Parameters.Add(New Parameter With {.Name = p.@Name, .Type = t, .Value = If(p.@Value Is Nothing OrElse (p.@Value = "" AndAlso t IsNot GetType(String)), Nothing, Convert.ChangeType(p.@Value, t, Globalization.CultureInfo.InvariantCulture))})
            Next
            DataAdapter = AdapterFrom(x.Element("DataAdapter"))
            DataSource = If(x.Element("DataSource") Is Nothing, Nothing, DataSetFrom(x.Element("DataSource")))
            Components.Clear()
            Components.AddRange(From c In x.Elements("Component") Select CType(If(c.Element("DataSource") Is Nothing, AdapterFrom(c.Element("DataAdapter")), DataSetFrom(c.Element("DataSource"))), IComponent))
            Bands.Clear()
            For Each b In x.Elements("Band")
                Dim band As Band = If(b.@Kind = "Detail", New DetailBand, New Band)
                band.Name = b.@Name
                For Each c In b.Elements("Control")
                    band.Controls.Add(ControlFrom(c))
                Next
                Bands.Add(band)
            Next
        End Sub

        Private Shared Function DataSetXml(ByVal ds As DataSet) As XElement
            Return New XElement("DataSource", New XAttribute("DataSetName", ds.DataSetName), ds.GetXmlSchema())
        End Function

        Private Shared Function DataSetFrom(ByVal x As XElement) As DataSet
            Dim ds As New DataSet(x.@DataSetName)
            ds.ReadXmlSchema(New StringReader(x.Value))
            Return ds
        End Function

        ''' <summary>An adapter as its type, connection string and select text.</summary>
        Private Shared Function AdapterXml(ByVal adapter As Object) As XElement
            If adapter Is Nothing Then Return Nothing
            Dim c As IDbCommand = CType(adapter, IDbDataAdapter).SelectCommand
            Return New XElement("DataAdapter", New XAttribute("Type", adapter.GetType().FullName & ", " & adapter.GetType().Assembly.GetName().Name),
                                New XAttribute("ConnectionString", If(c.Connection Is Nothing, "", c.Connection.ConnectionString)), New XAttribute("SelectCommand", c.CommandText))
        End Function

        ''' <summary>Rebuilds an adapter through its (select text, connection string) constructor. The type is
        ''' looked for first among the loaded assemblies outside the GAC, so that a program's own stand-in of a
        ''' provider (System.Data.OleDb on Mono) wins over the framework's.</summary>
        Private Shared Function AdapterFrom(ByVal x As XElement) As Object
            If x Is Nothing Then Return Nothing
            Dim fullName As String = x.@Type.Split(","c)(0)
            Dim t As Type = (From a In AppDomain.CurrentDomain.GetAssemblies() Order By a.GlobalAssemblyCache
                             Let found = a.GetType(fullName) Where found IsNot Nothing Select found).FirstOrDefault()
            If t Is Nothing Then t = Type.GetType(x.@Type, True)
            Return Activator.CreateInstance(t, x.@SelectCommand, x.@ConnectionString)
        End Function

        Private Shared Function ControlXml(ByVal c As XRControl) As XElement
            Dim x As New XElement("Control", New XAttribute("Type", c.ControlType), New XAttribute("Name", c.Name),
                                  New XAttribute("Font", New FontConverter().ConvertToInvariantString(c.Font)),
                                  New XAttribute("X", c.LocationF.X), New XAttribute("Y", c.LocationF.Y), New XAttribute("Width", c.WidthF), New XAttribute("Height", c.HeightF))
            Select Case c.ControlType
                Case "XRChart", "XRPivotGrid" : x.Add(AdapterXml(CObj(c).DataAdapter))
                Case "XRSubreport" : If CType(c, XRSubreport).ReportSource IsNot Nothing Then x.Add(CType(c, XRSubreport).ReportSource.ToXml())
                Case "XRTable" : x.Add(From r In CType(c, XRTable).Rows Select ControlXml(r))
                Case "XRTableRow" : x.Add(New XAttribute("CanGrow", CType(c, XRTableRow).CanGrow), From cell In CType(c, XRTableRow).Cells Select ControlXml(cell))
                Case "XRTableCell"
                    With CType(c, XRTableCell)
                        x.Add(New XAttribute("Text", .Text), New XAttribute("BackColor", ColorTranslator.ToHtml(.BackColor)), New XAttribute("ForeColor", ColorTranslator.ToHtml(.ForeColor)),
                              New XAttribute("Borders", .Borders), New XAttribute("TextAlignment", .TextAlignment.ToString), New XAttribute("Tag", If(.Tag, "").ToString))
                    End With
            End Select
            Return x
        End Function

        Private Shared Function ControlFrom(ByVal x As XElement) As XRControl
            Dim c As XRControl = Activator.CreateInstance(GetType(XRControl).Assembly.GetType("DevExpress.XtraReports.UI." & x.@Type))
            c.Name = x.@Name
            c.Font = New FontConverter().ConvertFromInvariantString(x.@Font)
            c.LocationF = New PointF(Single.Parse(x.@X, Globalization.CultureInfo.InvariantCulture), Single.Parse(x.@Y, Globalization.CultureInfo.InvariantCulture))
            c.WidthF = Single.Parse(x.@Width, Globalization.CultureInfo.InvariantCulture)
            c.HeightF = Single.Parse(x.@Height, Globalization.CultureInfo.InvariantCulture)
            Select Case x.@Type
                Case "XRChart", "XRPivotGrid" : CObj(c).DataAdapter = AdapterFrom(x.Element("DataAdapter"))
                Case "XRSubreport" : If x.Element("XtraReport") IsNot Nothing Then CType(c, XRSubreport).ReportSource = New XtraReport : CType(c, XRSubreport).ReportSource.Load(x.Element("XtraReport"))
                Case "XRTable" : For Each r In x.Elements("Control") : CType(c, XRTable).Rows.Add(ControlFrom(r)) : Next
                Case "XRTableRow"
                    CType(c, XRTableRow).CanGrow = CBool(x.@CanGrow)
                    For Each cell In x.Elements("Control") : CType(c, XRTableRow).Cells.Add(ControlFrom(cell)) : Next
                Case "XRTableCell"
                    With CType(c, XRTableCell)
                        .Text = x.@Text : .BackColor = ColorTranslator.FromHtml(x.@BackColor) : .ForeColor = ColorTranslator.FromHtml(x.@ForeColor)
                        .Borders = CInt(x.@Borders) : .TextAlignment = [Enum].Parse(GetType(TextAlignment), x.@TextAlignment) : .Tag = x.@Tag
                    End With
            End Select
            Return c
        End Function

        '---- Rendering ----

        ''' <summary>The document: Title1 (or the report's name) and Title2, then the column header and the rows of the
        ''' data, then the rows of each table and the document of each subreport; one String() per line.</summary>
        Friend Function Document() As List(Of String())
            Dim lines As New List(Of String())
            Dim title1 As String = If(Parameters("Title1") Is Nothing, "", CStr(If(Parameters("Title1").Value, "")))
            If title1 <> "" OrElse Name <> "" Then lines.Add({If(title1 <> "", title1, Name)})
            If Parameters("Title2") IsNot Nothing AndAlso CStr(If(Parameters("Title2").Value, "")) <> "" Then lines.Add({Parameters("Title2").Value})
            Dim view As DataView = Data()
            If view IsNot Nothing Then
                lines.Add((From col As DataColumn In view.Table.Columns Select col.ColumnName).ToArray())
                For Each r As DataRowView In view
                    lines.Add((From v In r.Row.ItemArray Select Convert.ToString(v)).ToArray())
                Next
            End If
            For Each b As Band In Bands
                For Each c As XRControl In b.Controls
                    If TypeOf c Is XRTable Then lines.AddRange(From r In CType(c, XRTable).Rows Select (From cell In r.Cells Select cell.Text).ToArray())
                    If TypeOf c Is XRSubreport AndAlso CType(c, XRSubreport).ReportSource IsNot Nothing Then lines.AddRange(CType(c, XRSubreport).ReportSource.Document())
                Next
            Next
            Return lines
        End Function

        ''' <summary>The rows: filled through the adapter, else the data source's DataMember (or first) table; then
        ''' filtered by FilterString.</summary>
        Private Function Data() As DataView
            Dim t As DataTable = Nothing
            If DataAdapter IsNot Nothing Then
                t = New DataTable
                CType(DataAdapter, Common.DbDataAdapter).Fill(t)
            ElseIf TypeOf DataSource Is DataTable Then
                t = DataSource
            ElseIf TypeOf DataSource Is DataSet AndAlso DataSource.Tables.Count > 0 Then
                t = If(DataMember <> "", DataSource.Tables(DataMember), DataSource.Tables(0))
            End If
            If t Is Nothing Then Return Nothing
            Return New DataView(t) With {.RowFilter = RowFilter(FilterString)}
        End Function

        ''' <summary>Turns the criteria the program writes into DataView.RowFilter text: #date# literals in the current
        ''' culture become invariant ones, ?name becomes the parameter's value, and "f [Is] Between a AND b" or
        ''' "f Between(a, b)" becomes "(f &gt;= a AND f &lt;= b)".</summary>
        Friend Function RowFilter(ByVal criteria As String) As String
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Dim s As String = Text.RegularExpressions.Regex.Replace(If(criteria, ""), "#([^#]+)#", Function(m) "#" & CDate(m.Groups(1).Value).ToString("MM/dd/yyyy HH:mm:ss", inv) & "#")
            s = Text.RegularExpressions.Regex.Replace(s, "\?(\w+)", Function(m) Literal(Parameters(m.Groups(1).Value).Value))
            Const field As String = "(\[[^\]]+\]|\w+)", value As String = "(#[^#]*#|'(?:[^']|'')*'|[-\w.]+)"
            s = Text.RegularExpressions.Regex.Replace(s, field & "\s+(?:Is\s+)?Between\s*\(\s*" & value & "\s*,\s*" & value & "\s*\)", "($1 >= $2 AND $1 <= $3)", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return Text.RegularExpressions.Regex.Replace(s, field & "\s+(?:Is\s+)?Between\s+" & value & "\s+AND\s+" & value, "($1 >= $2 AND $1 <= $3)", Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function

        Private Shared Function Literal(ByVal v As Object) As String
            If v Is Nothing Then Return "NULL"
            If TypeOf v Is Date Then Return "#" & CDate(v).ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#"
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        End Function

        '---- Preview, print and export (XtraPrinting.Output does the drawing and the file formats) ----

        Public Sub ShowRibbonPreview(Optional ByVal lookAndFeel As UserLookAndFeel = Nothing)
            ' The lookAndFeel argument is ignored here, whereas DevExpress applies it to the
            ' preview form's appearance.
            Dim f As New PreviewForm(Me, New Output(Document()))
            AddHandler f.FormClosed, Sub() Dispose()
            f.Show()
        End Sub
        Public Sub Print(Optional ByVal printerName As String = "")
            Call New Output(Document()).Print(PrintingSystem, printerName, False)
        End Sub
        Public Sub PrintDialog()
            Call New Output(Document()).Print(PrintingSystem, "", True)
        End Sub
        Public Sub ExportToPdf(ByVal path As String)
            Call New Output(Document()).Pdf(path, ExportOptions.Pdf)
        End Sub
        Public Sub ExportToRtf(ByVal path As String)
            Call New Output(Document()).Rtf(path)
        End Sub
        Public Sub ExportToXls(ByVal path As String)
            Call New Output(Document()).Xls(path)
        End Sub
        Public Sub ExportToXlsx(ByVal path As String)
            Call New Output(Document()).Xlsx(path)
        End Sub
        Public Sub ExportToHtml(ByVal path As String)
            Call New Output(Document()).Html(path, ExportOptions.Html.ExportMode)
        End Sub
        Public Sub ExportToMht(ByVal path As String)
            Call New Output(Document()).Mht(path)
        End Sub
        Public Sub ExportToCsv(ByVal path As String)
            Call New Output(Document()).Csv(path)
        End Sub
        Public Sub ExportToText(ByVal path As String)
            Call New Output(Document()).Text(path)
        End Sub
        Public Sub ExportToImage(ByVal path As String, ByVal format As Imaging.ImageFormat)
            Call New Output(Document()).Image(path, format, ExportOptions.Image, PrintingSystem)
        End Sub
    End Class

End Namespace
