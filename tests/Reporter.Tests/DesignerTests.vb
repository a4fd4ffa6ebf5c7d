Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI

' Report designs through frm_ReportDesigner's own handlers. The "Access" data source is a table in the
' test's copy of the report storage (a SQLite file, as every Access file here). ODBC and MYSQL sources need servers
' and are left to the data source tests.
Public Class DesignerTests
    ''' <summary>
    ''' The initializer runs before the body of New, so the storage file exists before the
    ''' constructor creates the Sales table and records rdb as the file of the new data source.
    ''' </summary>
    Private ReadOnly rdb As String = TestDb.Fresh()
    ''' <summary>
    ''' This is the id of the "Sales Data" row. It is read with dmax right after the insert, so it
    ''' relies on that row having the highest DataSourceID.
    ''' </summary>
    Private ReadOnly sourceID As Integer

    ''' <summary>
    ''' Builds a one-row Sales table ('North', 12.5) and registers it as an Access source over table
    ''' Sales in rdb. The designer turns that source into the "Select * from Sales" adapter the
    ''' tests check.
    ''' </summary>
    Public Sub New()
        DoCmd.RunSQL("CREATE TABLE Sales (Region TEXT, Amount REAL)")
        DoCmd.RunSQL("INSERT INTO Sales VALUES ('North', 12.5)")
        AddRow("tbl_RptDataSource", "DataSourceName", "Sales Data", "DataSourceType", "Access", "DataSourceFile", rdb, "TableQueryView", "Sales")
        sourceID = dmax("DataSourceID", "tbl_RptDataSource")
    End Sub

    ''' <summary>
    ''' Counts tbl_RptDesign rows matching filter. The tests pass "" for the whole-table count, for
    ''' example to show that a second save added no row.
    ''' </summary>
    Private Shared Function Count(ByVal filter As String) As Integer
        Return CInt(dlookup("Count(*)", "tbl_RptDesign", filter))
    End Function

    Private Shared Function Stored(ByVal id As Long) As XtraReport
        Dim layout As String = dlookup("RptStream", "tbl_RptDesign", "RptDesignID = " & id)
        Return XtraReport.FromStream(New MemoryStream(Text.Encoding.UTF8.GetBytes(layout)), True)
    End Function

    ''' <summary>The first menu or toolbar item of the form with this caption.</summary>
    Private Shared Function Command(ByVal f As Control, ByVal caption As String) As ToolStripItem
        ' walk calls itself through the captured variable. This works because walk is assigned
        ' before it is first invoked. Each drop-down item's children are added right after the
        ' item, depth first.
        Dim items As New List(Of ToolStripItem)
        Dim walk As Action(Of ToolStripItemCollection) = Sub(c)
                                                             For Each i As ToolStripItem In c
                                                                 items.Add(i)
                                                                 If TypeOf i Is ToolStripDropDownItem Then walk(CType(i, ToolStripDropDownItem).DropDownItems)
                                                             Next
                                                         End Sub
        ' Every control under f is visited with an explicit stack, and every ToolStrip found is
        ' walked. Because the stack pops the last child pushed, "first" means first in this
        ' visiting order, not in Controls order.
        Dim strips As New Stack(Of Control)({f})
        While strips.Count > 0
            Dim c As Control = strips.Pop()
            If TypeOf c Is ToolStrip Then walk(CType(c, ToolStrip).Items)
            For Each k As Control In c.Controls
                strips.Push(k)
            Next
        End While
        ' Text is compared exactly, so mnemonic captions must include the ampersand ("&Import",
        ' "&Save To File"). An unknown caption makes First throw, which fails the test.
        Return items.First(Function(i) i.Text = caption)
    End Function

    ''' <summary>Clicks the first menu or toolbar item of the form with this caption.</summary>
    Private Shared Sub Click(ByVal f As Control, ByVal caption As String)
        Dim item As ToolStripItem = Command(f, caption)
        ' A disabled command fails here with its caption as the message, instead of PerformClick
        ' doing nothing.
        Assert.True(item.Enabled, caption)
        item.PerformClick()
    End Sub

    ''' <summary>Acts on the next form of type T that shows (shown modally by the code under test).</summary>
    Private Shared Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        ' The forms already open are remembered so that only a form opened later is acted on. The
        ' timer keeps ticking while the code under test pumps the modal form's message loop. The
        ' watcher must therefore be armed before the click that shows the form.
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) Not before.Contains(x))
                                ' A form can be in OpenForms before it is visible. Stopping the
                                ' timer before act ensures a second tick cannot act twice while
                                ' act runs.
                                If d Is Nothing OrElse Not d.Visible Then Return
                                tm.Stop()
                                act(d)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Picks the data source with this id in the next frm_SelectDataSource, then runs after.</summary>
    Private Shared Sub PickSource(ByVal id As Integer, Optional ByVal after As Action = Nothing)
        WhenShown(Of frm_SelectDataSource)(Sub(d)
                                               d.ListBoxControl1.SelectedValue = id
                                               d.cmdSelect.PerformClick()
                                               If after IsNot Nothing Then after()
                                           End Sub)
    End Sub

    ''' <summary>File > New Report Design with "Predefined Data Sources", the Sales source picked.</summary>
    Private Function NewDesign() As frm_ReportDesigner
        ' Preference "1" selects predefined sources. Show with design id 0 opens no stored design
        ' and shows the source picker modally, so PickSource has to be armed first.
        SetPref("Designer Source Of Data", "1", "Program", "")
        PickSource(sourceID)
        Dim f As New frm_ReportDesigner
        f.Show(0, 0)
        Return f
    End Function

    <Fact>
    Public Sub NewDesignOverAnAccessTableIsSavedWithItsAdapter()
        Dim f As frm_ReportDesigner = NewDesign()
        ' The adapter is OleDb even though the storage is SQLite; the test only checks the saved
        ' design keeps that type.
        Dim adapter As Common.DbDataAdapter = f.XrDesignPanel1.Report.DataAdapter
        Assert.Equal("OleDbDataAdapter", adapter.GetType().Name)
        f.ReportName = "Sales"
        Click(f, "Save")
        ' Saving a new design closes the designer.
        Assert.True(f.IsDisposed)

        ' Exactly one row is stored, carrying the source's type and id.
        Assert.Equal(1, Count("RptDesignName = 'Sales' AND DataSourceType = 'Access' AND DataSourceID = " & sourceID))
        ' The newest RptDesignID is the row just saved. The select text and connection string must
        ' survive the layout round trip.
        Dim back As Common.DbDataAdapter = Stored(dmax("RptDesignID", "tbl_RptDesign")).DataAdapter
        Assert.Equal(adapter.GetType(), back.GetType())
        Assert.Equal("Select * from Sales", back.SelectCommand.CommandText)
        Assert.Equal(adapter.SelectCommand.Connection.ConnectionString, back.SelectCommand.Connection.ConnectionString)
        Assert.Contains("Report Saved", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub SavingAStoredDesignUpdatesItsRow()
        Dim f As frm_ReportDesigner = NewDesign()
        f.ReportName = "Sales"
        Click(f, "Save")
        Dim id As Long = dmax("RptDesignID", "tbl_RptDesign")

        f = New frm_ReportDesigner
        ' Opening by id titles the form with the stored name.
        f.Show(id, 0)
        Assert.Equal("Report Designer - Sales", f.Text)
        Click(f, "Load Parameters")
        Click(f, "Save")
        ' Unlike a new design, saving a stored one leaves the designer open.
        Assert.False(f.IsDisposed)
        f.Close()

        ' The count stays at 1, so the save updated the existing row rather than adding one.
        Assert.Equal(1, Count(""))
        Assert.NotNull(Stored(id).Parameters("CustomFilter"))
        Assert.Equal("OleDbDataAdapter", Stored(id).DataAdapter.GetType().Name)
    End Sub

    <Fact>
    Public Sub SaveAsPdcRewritesTheOtherPdcDesigns()
        Dim f As frm_ReportDesigner = NewDesign()
        f.ReportName = "Sales"
        Click(f, "Save")
        ' Another design of the PDC kind, still on an old connection.
        Dim old As New XtraReport
        ' The Sales adapter is reused but pointed at a file that does not exist. This gives a PDC
        ' row whose connection must be rewritten.
        Dim oldAdapter As Common.DbDataAdapter = Stored(dmax("RptDesignID", "tbl_RptDesign")).DataAdapter
        oldAdapter.SelectCommand.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=/nowhere/old.mdb"
        old.DataAdapter = oldAdapter
        Dim ms As New MemoryStream
        old.SaveLayout(ms)
        AddRow("tbl_RptDesign", "RptDesignName", "Old", "DataSourceType", "PDC", "RptStream", Text.Encoding.UTF8.GetString(ms.ToArray()))
        Dim pdcID As Long = dmax("RptDesignID", "tbl_RptDesign")

        f = New frm_ReportDesigner
        ' Old was added right after Sales, so pdcID - 1 is the Sales design when ids grow by one.
        f.Show(pdcID - 1, 0)
        ' The form asks before it saves the preference: answered Yes.
        Reporter.My.MySettings.Default.RunningBatch = False
        ' Any new form matches Form here, so the watcher answers the confirmation box. Setting
        ' DialogResult on a modal form closes it.
        WhenShown(Of Form)(Sub(box) box.DialogResult = DialogResult.Yes)
        Try
            Click(f, "Save as PDC")
        Finally
            ' Restored so later code runs without prompts.
            Reporter.My.MySettings.Default.RunningBatch = True
        End Try
        f.Close()

        ' The connection the designer builds from rdb. It must become both the PDC preference and
        ' the connection of the other PDC design.
        Dim connection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & rdb & ";Persist Security Info=False;"
        Assert.Equal(connection, GetPref("PDC"))
        Assert.Equal("Access", GetPref("PDCType"))
        Assert.Equal(connection, Stored(pdcID).DataAdapter.SelectCommand.Connection.ConnectionString)
    End Sub

    <Fact>
    Public Sub ImportedRepxOpensInTheDesigner()
        Dim repx As String = Path.Combine(Path.GetDirectoryName(rdb), "Imported.repx")
        Dim source As New XtraReport With {.FilterString = "[Region] = 'North'"}
        source.SaveLayout(repx)
        Dim f As frm_ReportDesigner = NewDesign()
        ' The import form's file dialog is bypassed: the file name is set and its FileOk handler
        ' is run directly.
        WhenShown(Of frm_ImportDesign)(Sub(d)
                                           d.OpenFileDialog1.FileName = repx
                                           Run(d, "OpenFileDialog1_FileOk", New System.ComponentModel.CancelEventArgs)
                                       End Sub)
        Click(f, "&Import")
        ' The filter string written to Imported.repx must arrive intact in the designer's report.
        Assert.Equal("[Region] = 'North'", f.XrDesignPanel1.Report.FilterString)
        f.Close()
    End Sub

    <Fact>
    Public Sub BlankDesignTakesADataSourceSubreportAndFontSizes()
        ' Preference "2" opens a blank design with no adapter until "Add Data Source" picks one.
        SetPref("Designer Source Of Data", "2", "Program", "")
        Dim f As New frm_ReportDesigner
        f.Show(0, 0)
        Assert.Null(f.XrDesignPanel1.Report.DataAdapter)
        PickSource(sourceID)
        Click(f, "Add Data Source")
        Dim adapter As Common.DbDataAdapter = f.XrDesignPanel1.Report.DataAdapter
        Assert.Equal("Select * from Sales", adapter.SelectCommand.CommandText)
        Click(f, "View")
        ' "View" logs the current connection, which is checked against the adapter just added.
        Assert.Contains("Current Data Connection String - " & adapter.SelectCommand.Connection.ConnectionString, TestDb.Log(rdb))

        Dim repx As String = Path.Combine(Path.GetDirectoryName(rdb), "Part.repx")
        Call New XtraReport().SaveLayout(repx)
        f.OpenFileDialog1.FileName = repx
        ' Loading Part.repx through the designer's own FileOk adds one Detail control named after
        ' the file.
        Run(f, "OpenFileDialog1_FileOk", New System.ComponentModel.CancelEventArgs)
        Dim part As XRControl = f.XrDesignPanel1.Report.Bands(BandKind.Detail).Controls.Single()
        Assert.Equal("Part", part.Name)
        Dim size As Single = part.Font.Size
        Click(f, "Increase size for all controls")
        ' Sizes are scaled rather than stepped, so decrease does not undo increase. For example 10
        ' becomes 11, then 9.9. Values are compared to three decimals.
        Assert.Equal(size * 1.1F, f.XrDesignPanel1.Report.Bands(BandKind.Detail).Controls(0).Font.Size, 3)
        Click(f, "Decrease size for all controls")
        Assert.Equal(size * 1.1F * 0.9F, f.XrDesignPanel1.Report.Bands(BandKind.Detail).Controls(0).Font.Size, 3)

        ' Save To File asks for the file (Mono's save dialog: its file name box and Save button).
        Dim saved As String = Path.Combine(Path.GetDirectoryName(rdb), "Blank.repx")
        ' The watcher finds the file name box as the first editable combo box and then presses
        ' Save.
        WhenShown(Of Form)(Sub(d)
                               Dim all As New List(Of Control)
                               Dim walk As Action(Of Control) = Sub(c)
                                                                    all.Add(c)
                                                                    For Each k As Control In c.Controls
                                                                        walk(k)
                                                                    Next
                                                                End Sub
                               walk(d)
                               all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = saved
                               all.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                           End Sub)
        Click(f, "&Save To File")
        Assert.Equal("Part", XtraReport.FromStream(File.OpenRead(saved), True).Bands(BandKind.Detail).Controls(0).Name)
        ' Saving to a file adds no tbl_RptDesign row.
        Assert.Equal(0, Count(""))
        f.Close()
    End Sub

    <Fact>
    Public Sub ExcelRangeBecomesATable()
        Dim xlsx As String = Path.Combine(Path.GetDirectoryName(rdb), "Budget.xlsx")
        Using wb As New ClosedXML.Excel.XLWorkbook
            Dim ws = wb.AddWorksheet("Sheet1")
            ws.Cell("A1").Value = "Region"
            ws.Cell("B1").Value = "Amount"
            ws.Cell("A2").Value = "North"
            ws.Cell("B2").Value = 12.5
            ws.Range("A1:B2").AddToNamed("Budget")
            wb.SaveAs(xlsx)
        End Using
        Dim f As frm_ReportDesigner = NewDesign()
        ' The Excel form is shown from inside the import form's FileOk. Each watcher waits for its
        ' own type, so both can be armed before the click.
        WhenShown(Of frm_ImportExcel)(Sub(d)
                                          d.ChooseRange.SelectedIndex = 0
                                          d.cmdImport.PerformClick()
                                      End Sub)
        WhenShown(Of frm_ImportDesign)(Sub(d)
                                           d.OpenFileDialog5.FileName = xlsx
                                           Run(d, "OpenFileDialog5_FileOk", New System.ComponentModel.CancelEventArgs)
                                       End Sub)
        Click(f, "&Import")
        Dim table As XRTable = f.XrDesignPanel1.Report.Bands("Detail").Controls.OfType(Of XRTable)().Single()
        ' The header row plus one data row. Cells take their names from the sheet addresses, so
        ' the Amount cell of row 2 is B2.
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal("North", table.Rows(1).Cells(0).Text)
        Assert.Equal("B2", table.Rows(1).Cells(1).Name)
        f.Close()
    End Sub

    <Fact>
    Public Sub EmptyDateParametersLoadedIntoADesignOpenAgain()
        Dim f As frm_ReportDesigner = NewDesign()
        f.ReportName = "Sales"
        Click(f, "Save")
        Dim id As Long = dmax("RptDesignID", "tbl_RptDesign")
        AddRow("tbl_RptDef", "RptDefName", "Sales", "RptDesignID", id)
        Dim def As Long = dmax("RptDefID", "tbl_RptDef")
        ' A date parameter defaulting to CHOOSE DYNAMIC must load as a SaleDate_Start parameter of
        ' type Date. Reopening without the definition checks it was saved that way.
        AddRow("tbl_RptDefParam", "RptDefID", def, "ParamName", "SaleDate", "FieldType", "date", "Operator", "=", "DefaultValue", "CHOOSE DYNAMIC")
        f = New frm_ReportDesigner
        f.Show(id, def)
        Click(f, "Load Parameters")
        Click(f, "Save")
        f.Close()

        f = New frm_ReportDesigner
        f.Show(id, 0)
        Assert.Equal(GetType(Date), f.XrDesignPanel1.Report.Parameters("SaleDate_Start").Type)
        f.Close()
        Assert.DoesNotContain("ERROR", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub SunsetReportsDesignerHidesTheEvraVanCommands()
        Dim f As frm_ReportDesigner = NewDesign()
        For Each caption As String In {"Script To Clipboard", "Data Connection", "EvraVan Help", "Online Help"}
            ' Available is checked rather than Visible, because it reflects the item's own setting
            ' whether or not the form is shown.
            Assert.False(Command(f, caption).Available, caption)
        Next
        Assert.True(Command(f, "Save as PDC").Available)
        f.Close()
    End Sub

    <Fact>
    Public Sub DataSourceAddedToADesignIsKept()
        ' A second Access source over tbl_RptCategory in the same file, used for a second DataSet.
        AddRow("tbl_RptDataSource", "DataSourceName", "Regions", "DataSourceType", "Access", "DataSourceFile", rdb, "TableQueryView", "tbl_RptCategory")
        Dim f As frm_ReportDesigner = NewDesign()
        PickSource(CInt(dmax("DataSourceID", "tbl_RptDataSource")))
        Click(f, "Add Data Source")
        f.ReportName = "Sales"
        Click(f, "Save")

        f = New frm_ReportDesigner
        f.Show(dmax("RptDesignID", "tbl_RptDesign"), 0)
        Dim host As System.ComponentModel.Design.IDesignerHost = f.XrDesignPanel1.GetService(GetType(System.ComponentModel.Design.IDesignerHost))
        Dim sets = host.Container.Components.OfType(Of DataSet)()
        ' The DataSet name replaces the space of "Sales Data" with an underscore. The check relies
        ' on the container listing the sets in the order they were added.
        Assert.Equal({"Sales_Data", "Regions"}, From ds In sets Select ds.DataSetName)
        Assert.Contains("CategoryName", sets.Last().Tables(0).Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        f.Close()
    End Sub

    <Fact>
    Public Sub FieldListShowsFieldsAfterAddDataSourceFailedWithNoReport()
        SetPref("Designer Source Of Data", "3", "Program", "")
        Dim f As New frm_ReportDesigner
        f.Show(0, 0)
        ' First with no report open (the box of LoadDataSchema is closed), then on a new report.
        For Each opened As Boolean In {False, True}
            ' In VB each For Each pass gets its own opened variable, so the lambda sees that
            ' pass's value when after runs.
            PickSource(sourceID, Sub() If Not opened Then WhenShown(Of Form)(Sub(box) box.Close()))
            If opened Then Click(f, "&New")
            Click(f, "Add Data Source")
        Next
        Assert.Contains("Error can occur if no report design loaded.", TestDb.Log(rdb))
        Dim tree As TreeView = f.FieldListDockPanel1_Container.Controls.OfType(Of TreeView)().Single()
        Using bmp As New Drawing.Bitmap(tree.Width, tree.Height)
            tree.DrawToBitmap(bmp, tree.ClientRectangle)
            ' Looks along row 8 of the drawn tree for an opaque dark pixel, that is, rendered
            ' field text. Without one the list is blank.
            Assert.True(Enumerable.Range(0, bmp.Width).Any(Function(x) bmp.GetPixel(x, 8).A = 255 AndAlso bmp.GetPixel(x, 8).GetBrightness() < 0.5), "The field list is blank")
        End Using
        f.Close()
    End Sub
End Class
