Imports System.IO
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI

' Report designs stored as the program stores them (tbl_RptDesign.RptStream, SaveLayout text), over a table of the
' test's own rows in a SQLite file reached as an Access data source through the program's OleDb stand-in, run
' through mod_Print.veltenor_ProcessReport and veltenorUtil.
Public Class ReportTests
    ''' <summary>
    ''' xunit builds a new instance of the class for each test, so every test gets its own storage
    ''' file from TestDb.Fresh. dir is that file's folder, which holds both the sales data file and
    ''' every report output.
    ''' </summary>
    Private ReadOnly rdb As String = TestDb.Fresh()
    Private ReadOnly dir As String = Path.GetDirectoryName(rdb)
    ''' <summary>
    ''' This Jet connection string points at sales.mdb next to the storage file. Both the sales rows
    ''' that AddDesign inserts and the adapter stored in the design use it.
    ''' </summary>
    Private ReadOnly dataCnn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(dir, "sales.mdb")

    ''' <summary>The sales table (an empty file is an empty SQLite database) and a design over it, stored as
    ''' "Sales" with Title1/Title2 and the date range parameters; returns the design's id.</summary>
    Private Function AddDesign(Optional ByVal filter As String = "") As Long
        ' Writing zero bytes replaces any sales.mdb already in the folder. The CREATE TABLE below
        ' therefore starts from a file with no tables.
        File.WriteAllBytes(Path.Combine(dir, "sales.mdb"), {})
        ' ID is the last column, so a full row reads Customer, Region, OrderDate, Amount, ID. The
        ' CSV header check expects exactly that order.
        DoCmd.RunSQL("CREATE TABLE Sales (Customer VARCHAR(50), Region VARCHAR(50), OrderDate DATETIME, Amount DOUBLE, ID INTEGER PRIMARY KEY AUTOINCREMENT)", Path.Combine(dir, "sales.mdb"))
        ' The dates are chosen for the date-range test: this row is today, the next is two months
        ' back and the last is a year ahead. Only this row can fall in the current month on any
        ' day. The regions (two East, one West) serve the custom filter test.
        AddRowIn(dataCnn, "Sales", "Customer", "Alice", "Region", "East", "OrderDate", Date.Today, "Amount", 10.5)
        AddRowIn(dataCnn, "Sales", "Customer", "Bob", "Region", "West", "OrderDate", Date.Today.AddMonths(-2), "Amount", 20)
        AddRowIn(dataCnn, "Sales", "Customer", "Carol", "Region", "East", "OrderDate", Date.Today.AddYears(1), "Amount", 30)
        ' FilterString is saved in the layout along with the adapter. An empty string applies no
        ' filter.
        Dim rpt As New XtraReport With {.Name = "Sales", .FilterString = filter}
        ' The adapter type is looked up by name in the assembly that defines DoCmd, not taken from
        ' System.Data. SaveLayout then records that type together with its select text and
        ' connection string.
        rpt.DataAdapter = Activator.CreateInstance(GetType(DoCmd).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), "Select * from Sales", dataCnn)
        ' Title1 and Title2 carry the names of the definition's title columns that Process fills.
        ' The typed start and end parameters added next are the ones a Between filter can name.
        For Each p In {"Title1", "Title2", "OrderDate"}
            rpt.Parameters.Add(New Parameter With {.Name = p})
        Next
        rpt.Parameters.Add(New Parameter With {.Name = "OrderDate_Start", .ParameterType = ParameterType.DateTime})
        rpt.Parameters.Add(New Parameter With {.Name = "OrderDate_End", .ParameterType = ParameterType.DateTime})
        ' The design is stored under the name Sales with DataSourceType Access. Its layout text
        ' goes into RptStream, the column the processor and CheckPDCReportConnectionString read.
        AddRow("tbl_RptDesign", "RptDesignName", "Sales", "RptStream", Layout(rpt), "DataSourceType", "Access")
        ' The new id is read back as the largest RptDesignID. This is correct because each test
        ' inserts designs one at a time.
        Return dmax("RptDesignID", "tbl_RptDesign")
    End Function

    ''' <summary>
    ''' SaveLayout writes to memory, and the bytes are decoded as UTF-8 to get the text form held in
    ''' RptStream. Load reverses this, so Load(Layout(r)) rebuilds a design from stored text.
    ''' </summary>
    Private Shared Function Layout(ByVal rpt As XtraReport) As String
        Dim ms As New MemoryStream
        rpt.SaveLayout(ms)
        Return System.Text.Encoding.UTF8.GetString(ms.ToArray())
    End Function

    Private Shared Function Load(ByVal text As String) As XtraReport
        Dim r As New XtraReport
        r.LoadLayout(New MemoryStream(System.Text.Encoding.UTF8.GetBytes(text)))
        Return r
    End Function

    ''' <summary>A definition of the design with one parameter row, queued in the given format to the test folder;
    ''' processes the queue row and returns the file written.</summary>
    Private Function Process(ByVal design As Long, ByVal format As String, ByVal ext As String, ByVal useCustomFilter As Boolean, ByVal ParamArray param As Object()) As String
        ' Each call adds a new definition named Sales over the design. Its fixed titles are the
        ' strings the output checks look for, and useCustomFilter decides whether the parameter
        ' row filters the data.
        AddRow("tbl_RptDef", "RptDefName", "Sales", "RptDesignID", design, "Title1", "Sales by customer", "Title2", "All regions", "UseCustomFilter", useCustomFilter)
        Dim def As Long = dmax("RptDefID", "tbl_RptDef")
        ' param is a flat list of column/value pairs, and putting RptDefID in front ties the row
        ' to the new definition. No parameter row is added when the list is empty.
        If param.Length > 0 Then AddRow("tbl_RptDefParam", {"RptDefID", def}.Concat(param).ToArray())
        ' With TimeStampFile False the output name stays Sales.<ext> in the test folder, so the
        ' path checks below can predict it. A second Process call in the same test overwrites the
        ' first file.
        AddRow("tbl_RptQueue", "RptDefID", def, "Format", format, "DestinationFolder", dir, "TimeStampFile", False, "Subject", "Sales")
        Dim id As Long = dmax("UniqueID", "tbl_RptQueue")
        ' The queue row is processed within this call. Its outcome is then read back from the
        ' row's StatusMessage.
        veltenor_ProcessReport(id)
        Dim file As String = Path.Combine(dir, "Sales." & ext)
        ' The expected message joins dir and the file name with a backslash and ends with
        ' vbNewLine. Any other status, such as an error text, fails here before the file check.
        Assert.Equal("Report saved to " & dir & "\Sales." & ext & vbNewLine, dlookup("StatusMessage", "tbl_RptQueue", "UniqueID = " & id))
        Assert.True(IO.File.Exists(file))
        Return file
    End Function

    <Fact>
    Public Sub LayoutKeepsAdapterParametersAndFilter()
        ' An ODBC adapter with a DSN differs from the designs the other tests store. Using it
        ' checks that the layout keeps the adapter's type as well as its command and connection.
        Dim rpt As New XtraReport With {.FilterString = "[Region] = ?Region", .DataAdapter = New Odbc.OdbcDataAdapter("Select * from Sales", "DSN=sales")}
        rpt.Parameters.Add(New Parameter With {.Name = "Region", .Value = "East"})
        rpt.Parameters.Add(New Parameter With {.Name = "Since", .ParameterType = ParameterType.DateTime, .Value = #1/2/2026#})
        ' The layout is saved, loaded and saved again. This checks that a loaded design saves back
        ' without loss, not just that one save can be loaded.
        Dim text As String = Layout(Load(Layout(rpt)))
        Dim r As XtraReport = Load(text)
        Assert.IsType(Of Odbc.OdbcDataAdapter)(r.DataAdapter)
        Assert.Equal("Select * from Sales", r.DataAdapter.SelectCommand.CommandText)
        Assert.Equal("DSN=sales", r.DataAdapter.SelectCommand.Connection.ConnectionString)
        Assert.Equal("East", r.Parameters("Region").Value)
        Assert.Equal(#1/2/2026#, r.Parameters("Since").Value)
        Assert.Equal("[Region] = ?Region", r.FilterString)
    End Sub

    <Theory>
    <InlineData("PDF", "pdf")>
    <InlineData("CSV", "csv")>
    <InlineData("XLSX", "xlsx")>
    <InlineData("PNG", "png")>
    Public Sub QueuedReportIsWrittenWithItsRows(ByVal format As String, ByVal ext As String)
        ' No custom filter and no parameter rows are used, so all three sales rows must appear in
        ' each format.
        Dim file As String = Process(AddDesign(), format, ext, False)
        Dim names = {"Sales by customer", "All regions", "Alice", "Bob", "Carol"}
        Select Case format
            Case "PDF"
                ' Code page 1252 maps each byte to exactly one character, so PDF operators can be
                ' searched as plain strings.
                Dim pdf As String = IO.File.ReadAllText(file, System.Text.Encoding.GetEncoding(1252))
                Assert.StartsWith("%PDF-1.4", pdf)
                ' Each title and name must appear as a literal string drawn with the Tj operator.
                ' This only matches when the page content is written uncompressed.
                Assert.All(names, Sub(n) Assert.Contains("(" & n & ") Tj", pdf))
            Case "CSV"
                ' The first three lines are the two titles and then the column header in table
                ' order, with ID last.
                Assert.Equal({"Sales by customer", "All regions", "Customer,Region,OrderDate,Amount,ID"}, IO.File.ReadAllLines(file).Take(3))
                Assert.All(names, Sub(n) Assert.Contains(n, IO.File.ReadAllText(file)))
            Case "XLSX"
                Using wb As New ClosedXML.Excel.XLWorkbook(file)
                    ' Rows 1 and 2 hold the titles and row 3 (the header) is skipped. Rows 4 to 6
                    ' give the three customers in column A.
                    Assert.Equal(names, From r In {1, 2, 4, 5, 6} Select wb.Worksheet(1).Cell(r, 1).GetString())
                End Using
            Case "PNG"
                ' Two title lines, the header and three rows: six bands of ink down the page.
                Using bmp As New Drawing.Bitmap(file)
                    ' A pixel row counts as inked when any pixel in it has brightness below 0.5.
                    Dim inked = Function(y As Integer) Enumerable.Range(0, bmp.Width).Any(Function(x) bmp.GetPixel(x, y).GetBrightness() < 0.5)
                    ' This counts inked rows whose row above is blank, which is the top edge of
                    ' each band. Starting at 1 keeps y - 1 in range. For example, ink on rows 10
                    ' to 20 and 30 to 40 gives two edges.
                    Assert.Equal(6, Enumerable.Range(1, bmp.Height - 1).Count(Function(y) inked(y) And Not inked(y - 1)))
                End Using
        End Select
        ' The storage file's log must be empty after the run, meaning processing recorded nothing
        ' there.
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub DateRangeFromDateLookupReachesTheFilter()
        ' The stored date lookup table must hold the This Month range that the parameter's default
        ' names.
        Assert.Equal("This Month", dlookup("DateRange", "tbl_DateLookup", "DateRange = 'This Month'"))
        ' The date parameter with default This Month must become the start and end values used by
        ' the Between filter. Only the row dated today lies in the current month; the row two
        ' months back and the one a year ahead never do.
        Dim file As String = Process(AddDesign("[OrderDate] Between(?OrderDate_Start, ?OrderDate_End)"), "CSV", "csv", False,
                                     "ParamName", "OrderDate", "FieldType", "date", "Operator", "=", "DefaultValue", "This Month")
        Dim csv As String = IO.File.ReadAllText(file)
        Assert.Contains("Alice", csv)
        Assert.DoesNotContain("Bob", csv)
        Assert.DoesNotContain("Carol", csv)
    End Sub

    <Fact>
    Public Sub CustomFilterKeepsOnlyMatchingRows()
        Dim design As Long = AddDesign()
        ' With UseCustomFilter on, the text parameter Region = East keeps both East rows and drops
        ' the West one.
        Dim file As String = Process(design, "CSV", "csv", True, "ParamName", "Region", "FieldType", "text", "Operator", "=", "DefaultValue", "East")
        Dim csv As String = IO.File.ReadAllText(file)
        Assert.Contains("Alice", csv)
        Assert.Contains("Carol", csv)
        Assert.DoesNotContain("Bob", csv)
        ' A value holding an apostrophe is matched as typed.
        AddRowIn(dataCnn, "Sales", "Customer", "O'Neil", "Region", "North", "OrderDate", Date.Today, "Amount", 5)
        ' The same design is processed again through a new definition and queue row, overwriting
        ' Sales.csv. The value with an apostrophe must select exactly the row that holds it.
        csv = IO.File.ReadAllText(Process(design, "CSV", "csv", True, "ParamName", "Customer", "FieldType", "text", "Operator", "=", "DefaultValue", "O'Neil"))
        Assert.Contains("O'Neil", csv)
        Assert.DoesNotContain("Alice", csv)
    End Sub

    <Fact>
    Public Sub StoredDesignIsPointedAtThePreferredConnection()
        Dim design As Long = AddDesign()
        ' The PDC preference holds a connection string different from the one saved in the design.
        SetPref("PDC", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=/elsewhere/sales.mdb", "Data")
        ' The stored layout text goes in and rewritten layout text comes out. The rewritten text
        ' is loaded twice below to check that only the connection changed.
        Dim text As String = CheckPDCReportConnectionString(dlookup("RptStream", "tbl_RptDesign", "RptDesignID = " & design))
        Assert.Equal(GetPref("PDC"), Load(text).DataAdapter.SelectCommand.Connection.ConnectionString)
        Assert.Equal("Select * from Sales", Load(text).DataAdapter.SelectCommand.CommandText)
        ' A design with no data adapter keeps its layout.
        Dim blank As String = Layout(New XtraReport With {.Name = "Blank"})
        ' A layout with no adapter must come back as identical text.
        Assert.Equal(blank, CheckPDCReportConnectionString(blank))
    End Sub

    <Fact>
    Public Sub SpecificDatePromptAsksForTheDate()
        ' This definition has no design, which is enough because only the prompt step runs.
        AddRow("tbl_RptDef", "RptDefName", "Sales")
        Dim def As Long = dmax("RptDefID", "tbl_RptDef")
        ' The DefaultValue Choose Specific Date is what makes CheckForPromptedReport open the date
        ' dialog.
        AddRow("tbl_RptDefParam", "RptDefID", def, "ParamName", "OrderDate", "FieldType", "date", "Operator", "=", "DefaultValue", "Choose Specific Date")
        ' The user picks 5 March 2024 in the date dialog and presses OK.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim f = System.Windows.Forms.Application.OpenForms.OfType(Of frm_InputDateSpecific).FirstOrDefault()
                               If f Is Nothing Then Exit Sub
                               t.Stop()
                               f.selDate.Value = #3/5/2024#
                               f.cmdOK.PerformClick()
                           End Sub
        t.Start()
        ' CheckForPromptedReport blocks in the dialog until the timer presses OK, then returns the
        ' id of the definition to run.
        Dim temp As Long = CheckForPromptedReport(def)
        t.Stop()
        ' A different id shows that the answer went into a copy of the definition, not into the
        ' one passed in.
        Assert.NotEqual(def, temp)
        ' The copy's parameter row stores the picked date as short date text in the current
        ' culture.
        Assert.Equal(#3/5/2024#.ToShortDateString, dlookup("DefaultValue", "tbl_RptDefParam", "RptDefID = " & temp))
    End Sub

    <Fact>
    Public Sub PromptedCopyKeepsTheCustomFilter()
        Dim design As Long = AddDesign()
        ' A data parameter whose list holds one value is answered without its dialog.
        AddRow("tbl_RptParam", "ParamName", "Region", "List", "East")
        AddRow("tbl_RptDef", "RptDefName", "Sales", "RptDesignID", design, "UseCustomFilter", True)
        Dim def As Long = dmax("RptDefID", "tbl_RptDef")
        ' FieldType data and ParamID link this row to the single-value Region list. The
        ' DefaultValue Choose marks it for prompting.
        AddRow("tbl_RptDefParam", "RptDefID", def, "ParamID", dmax("ParamID", "tbl_RptParam"), "ParamName", "Region", "FieldType", "data", "Operator", "=", "DefaultValue", "Choose")
        ' The queue row runs the prompted copy. The output is filtered to East only if the copy
        ' kept UseCustomFilter and the answered value.
        AddRow("tbl_RptQueue", "RptDefID", CheckForPromptedReport(def), "Format", "CSV", "DestinationFolder", dir, "TimeStampFile", False, "Subject", "Sales")
        veltenor_ProcessReport(dmax("UniqueID", "tbl_RptQueue"))
        Dim csv As String = File.ReadAllText(Path.Combine(dir, "Sales.csv"))
        Assert.Contains("Alice", csv)
        Assert.DoesNotContain("Bob", csv)
    End Sub

    ''' <summary>The titles of the open preview windows, which are then closed.</summary>
    Private Shared Function Previews() As String()
        ' The matching forms are collected into a list before any is closed, so closing them does
        ' not change the collection being enumerated.
        Dim shown = System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).Where(Function(f) f.Text.StartsWith("Print Preview")).ToList()
        shown.ForEach(Sub(f) f.Close())
        Return shown.Select(Function(f) f.Text).ToArray()
    End Function

    <Fact>
    Public Sub DesignWithoutSourceAndThenADefinitionArePreviewed()
        AddRow("tbl_RptDef", "RptDefName", "Sales", "RptDesignID", AddDesign())
        Dim def As Long = dmax("RptDefID", "tbl_RptDef")
        ' A blank design is stored with no data source type.
        AddRow("tbl_RptDesign", "RptDesignName", "Blank", "RptStream", Layout(New XtraReport With {.Name = "Blank"}))
        ' The first call closes any previews left open, so the checks below see only the ones
        ' opened here.
        Previews()
        ' A zero definition with a design id previews the design on its own. The next call passes
        ' a definition with a zero design instead.
        veltenor_PrintPreview(0, dmax("RptDesignID", "tbl_RptDesign"))
        ' The blank design has no data source type and must still open exactly one preview titled
        ' with its name.
        Assert.Equal({"Print Preview - Blank"}, Previews())
        veltenor_PrintPreview(def, 0)
        Assert.Equal({"Print Preview - Sales"}, Previews())
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub DefinitionOffersOthersPublicDesignsOnly()
        ' Both designs belong to another user. Only the one with RptDesignPrivate False should be
        ' offered.
        AddRow("tbl_RptDesign", "RptDesignName", "Shared", "UserID", "someone", "RptDesignPrivate", False)
        AddRow("tbl_RptDesign", "RptDesignName", "Secret", "UserID", "someone", "RptDesignPrivate", True)
        Dim f As New frm_ReportDefinitionDetail
        f.Show(0)
        ' The items are read as the lookup shows them, through GetItemText, so the checks compare
        ' design names.
        Dim offered As String() = f.RptDesignIDLookUpEdit.Items.Cast(Of Object).Select(Function(i) f.RptDesignIDLookUpEdit.GetItemText(i)).ToArray()
        f.Close()
        Assert.Contains("Shared", offered)
        Assert.DoesNotContain("Secret", offered)
    End Sub

    <Fact>
    Public Sub ImportClosesOnceTheFileIsChosen()
        Dim repx As String = Path.Combine(dir, "Imported.repx")
        ' The filter string is the only thing the import check looks at afterwards.
        Dim source As New XtraReport With {.FilterString = "[Region] = 'North'"}
        source.SaveLayout(repx)
        SetPref("Designer Source Of Data", "2", "Program", "")
        Dim f As New frm_ReportDesigner
        f.Show(0, 0)
        ' The user picks the DevExpress format, Choose File, then the file and Open in Mono's file dialog. The test
        ' closes the Import dialog itself only if it is still open ten seconds later.
        Dim started As Date, stuck As Boolean
        ' The timer is enabled when created, so it ticks inside the modal dialogs opened by the
        ' import command below.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
        AddHandler t.Tick, Sub()
                               ' Only visible forms count. Mono's file dialog is recognised by its
                               ' class name, since the test has no reference to its type.
                               Dim shown = System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).Where(Function(x) x.Visible).ToList()
                               Dim d As frm_ImportDesign = shown.OfType(Of frm_ImportDesign).FirstOrDefault()
                               Dim o As System.Windows.Forms.Form = shown.FirstOrDefault(Function(x) x.GetType.Name = "DialogForm")
                               If o IsNot Nothing Then
                                   ' The editable combo box is the dialog's file name field. The &
                                   ' is removed from button captions so that a mnemonic marker
                                   ' does not stop the Open match.
                                   All(o).OfType(Of System.Windows.Forms.ComboBox).First(Function(c) c.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown).Text = repx
                                   All(o).OfType(Of System.Windows.Forms.Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                               ElseIf d Is Nothing Then
                               ElseIf started = Nothing Then
                                   ' On the first tick that finds the Import dialog, the start
                                   ' time is recorded and the format is set once.
                                   started = Now
                                   d.selFormat.EditValue = 1
                                   ' BeginInvoke queues the Choose File click to run after this
                                   ' tick returns. The modal file dialog it opens then does not
                                   ' block inside the handler.
                                   d.BeginInvoke(New Action(AddressOf d.cmdChooseFile.PerformClick))
                               ElseIf Now > started.AddSeconds(10) Then
                                   stuck = True
                                   d.Close()
                               End If
                           End Sub
        ' Run calls the designer's import command handler. When the call returns, the designer
        ' should hold the chosen layout and the timer is no longer needed.
        Run(f, "CommandBarItem82_ItemClick", New DevExpress.XtraBars.ItemClickEventArgs(f.CommandBarItem82))
        t.Dispose()
        Assert.False(stuck)
        ' The filter from the file proves that the import loaded the chosen layout.
        Assert.Equal("[Region] = 'North'", f.XrDesignPanel1.Report.FilterString)
        f.Close()
    End Sub
End Class
