Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Acting on the Reporter's forms as a user would: private handlers by name, controls by name, buttons by their
''' text, cells typed in the grid, and the answer to the next modal window.
''' </summary>
Friend Module Ui
    ''' <summary>Calls a form's handler (Private too) with the form as sender.</summary>
    Sub Run(ByVal f As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        f.GetType.GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, {f, If(e, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    ''' <summary>The control named name on the form.</summary>
    Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True).Single, T)
    End Function

    Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) New Control() {c}.Concat(All(c)))
    End Function

    ''' <summary>Clicks the button under parent whose text is text (a navigator's "+", "-" ...).</summary>
    Sub Press(ByVal parent As Control, ByVal text As String)
        Dim b As Button = All(parent).OfType(Of Button).First(Function(x) x.Text = text)
        Assert.True(b.Visible AndAlso b.Enabled, text & " can't be pressed")
        b.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The table in which the grid shows its rows.</summary>
    Function Shown(ByVal g As GridControl) As DataGridView
        Return All(g).OfType(Of DataGridView).Single
    End Function

    ''' <summary>Types text into a cell of the grid as shown; row -1 is a new row, started from the new item row.</summary>
    Sub Type(ByVal g As GridControl, ByVal row As Integer, ByVal field As String, ByVal text As String)
        Dim d As DataGridView = Shown(g)
        d.Focus()
        If row < 0 Then
            Dim newItemRow As Label = All(g).OfType(Of Label).Single(Function(l) l.Text = "Click here to add a new row")
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(newItemRow, {EventArgs.Empty})
            row = d.CurrentCell.RowIndex
        End If
        d.CurrentCell = d(d.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = field).Index, row)
        d.BeginEdit(True)
        d.EditingControl.Text = text
        d.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>Opens a form and lets it load.</summary>
    Function Open(Of T As Form)(ByVal f As T) As T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The next modal window is answered: a message box by its button with this text, another form closed
    ''' (after act).</summary>
    Sub Answer(Optional ByVal button As String = "", Optional ByVal act As Action(Of Form) = Nothing)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim m As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               If m Is Nothing Then Return
                               t.Dispose()
                               If act IsNot Nothing Then act(m)
                               Dim b As Button = All(m).OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = button)
                               If b IsNot Nothing Then b.PerformClick() Else m.Close()
                           End Sub
        t.Start()
    End Sub

    Function Count(ByVal table As String, Optional ByVal filter As String = "") As Integer
        Return CInt(dlookup("Count(*)", table, filter))
    End Function

    ''' <summary>Runs act with the program's storage pointed at another file.</summary>
    Sub InFile(ByVal file As String, ByVal act As Action)
        Dim s As Reporter.My.MySettings = Reporter.My.MySettings.Default, was As String = s.db_reporterConnectionString
        s("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file
        Try
            act()
        Finally
            s("db_reporterConnectionString") = was
        End Try
    End Sub
End Module

''' <summary>
''' The list and grid screens: each opened on a fresh .rdb, used through its own handlers and grid, closed,
''' and the rows read back from the file.
''' </summary>
Public Class ListTests
    Private ReadOnly rdb As String = TestDb.Fresh()
    Private Shared ReadOnly Me_ As String = Environment.UserName

    ''' <summary>The program takes the user from My.User.Name, host\user as the started program has it.</summary>
    Public Sub New()
        Threading.Thread.CurrentPrincipal = New Security.Principal.GenericPrincipal(New Security.Principal.GenericIdentity(Environment.MachineName & "\" & Me_), {})
    End Sub

    ''' <summary>Rows typed into the new item row, one renamed, one deleted after the question.</summary>
    <Theory>
    <InlineData(GetType(frm_Category), "tbl_RptCategory", "CategoryName")>
    <InlineData(GetType(frm_BatchGroup), "tbl_RptBatchGroup", "BatchGroupName")>
    Public Sub NamesAreAddedEditedAndDeleted(ByVal form As Type, ByVal table As String, ByVal field As String)
        Dim f As Form = Open(CType(Activator.CreateInstance(form), Form)), g As GridControl = Find(Of GridControl)(f, "GridControl1")
        Type(g, -1, field, "Sales")
        Type(g, -1, field, "Stock")
        f.Close()
        Assert.Equal("Sales,Stock", dlookup("group_concat(" & field & ")", table))
        f = Open(CType(Activator.CreateInstance(form), Form))
        g = Find(Of GridControl)(f, "GridControl1")
        Dim v As ColumnView = g.MainView
        v.MoveFirst()
        Answer("No")
        Press(g, "-")
        Type(g, v.FocusedRowHandle, field, "Sales East")
        v.MoveNext()
        Answer("Yes")
        Press(g, "-")
        f.Close()
        Assert.Equal("Sales East", dlookup("group_concat(" & field & ")", table))
    End Sub

    ''' <summary>A parameter appended through the navigator is global (no user) or the user's own.</summary>
    <Theory>
    <InlineData(GetType(frm_GlobalParameters), False)>
    <InlineData(GetType(frm_UserParameters), True)>
    Public Sub ParametersAreAppendedForAllOrForTheUser(ByVal form As Type, ByVal own As Boolean)
        AddRow("tbl_rptParameters", "ParaName", "Region", "ParaData", "North")
        AddRow("tbl_rptParameters", "UserID", Me_, "ParaName", "Mine", "ParaData", "1")
        Dim f As Form = Open(CType(Activator.CreateInstance(form), Form)), g As GridControl = Find(Of GridControl)(f, "GridControl1")
        Dim v As ColumnView = g.MainView
        Assert.Equal(If(own, "Mine", "Region"), v.GetRowCellValue(0, "ParaName"))
        Press(Find(Of Control)(f, "DataNavigator1"), "+")
        Type(g, v.FocusedRowHandle, "ParaName", "Year")
        Type(g, v.FocusedRowHandle, "ParaData", "2024")
        f.Close()
        Assert.Equal("2024", dlookup("ParaData", "tbl_rptParameters", "ParaName = 'Year' AND " & If(own, "UserID = '" & Me_ & "'", "UserID IS NULL")))
    End Sub

    ''' <summary>The list shows each parameter with its data source; Edit/View opens the focused one, whose
    ''' change shows after Refresh.</summary>
    <Fact>
    Public Sub DataParameterIsOpenedFromTheList()
        AddRow("tbl_RptDataSource", "DataSourceName", "Orders", "DataSourceType", "PDC")
        AddRow("tbl_RptParam", "ParamName", "City", "List", "Rome,Oslo")
        AddRow("tbl_RptParam", "ParamName", "Region", "DataSourceID", 1, "DataSourceField", "ShipRegion")
        Dim f As frm_ParameterList = Open(New frm_ParameterList)
        Assert.Equal({"City", "Region"}, {f.GridView1.GetRowCellValue(0, "ParamName"), f.GridView1.GetRowCellValue(1, "ParamName")})
        Assert.Equal("Orders", f.GridView1.GetRowCellValue(1, "DataSourceName"))
        f.GridView1.MoveNext()
        Run(f, "btnEditView_Click")
        Dim p As frm_Parameter = Application.OpenForms.OfType(Of frm_Parameter).Single
        Assert.Equal("Region", p.ParamNameTextEdit.Text)
        p.ParamNameTextEdit.Focus()
        p.ParamNameTextEdit.Text = "Area"
        p.Close()
        Run(f, "btnRefresh_Click")
        Assert.Equal("Area", f.GridView1.GetRowCellValue(0, "ParamName"))
        f.Close()
    End Sub

    ''' <summary>The queue is listed, refreshed, its layout reset, an entry opened and changed, then purged.</summary>
    <Fact>
    Public Sub QueueIsListedOpenedAndPurged()
        AddRow("tbl_RptDef", "RptDefName", "Sales", "UserID", Me_)
        AddRow("tbl_RptQueue", "RptDefID", 1, "Subject", "Sales", "StartDate", #1/5/2024 9:00:00 AM#, "Format", "PDF", "UserID", Me_)
        Dim f As frm_QueueList = Open(New frm_QueueList)
        Assert.Equal(1, f.GridView1.RowCount)
        Dim d As DataGridView = Shown(f.GridControl1)
        Dim order As Func(Of String) = Function() String.Join(",", d.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name))
        Dim designed As String = order()
        Assert.StartsWith("colStartDate,GridColumn1,colPriority,colSubject,colFormat", designed)
        d.Columns(0).DisplayIndex = d.Columns.Count
        Assert.NotEqual(designed, order())
        Run(f, "btnResetForm_Click")
        Assert.Equal(designed, order())

        AddRow("tbl_RptQueue", "RptDefID", 1, "Subject", "Sales", "StartDate", #1/6/2024 9:00:00 AM#, "Format", "CSV", "UserID", Me_)
        Answer("OK")
        Run(f, "btnRefresh_Click")
        Assert.Equal(2, f.GridView1.RowCount)

        f.GridView1.MoveNext()
        Dim id As Integer = f.GridView1.GetFocusedRowCellValue("UniqueID")
        Dim format As String = Nothing
        Answer(act:=Sub(q)
                        format = CType(q, frm_EditQueueDetail).zFormat.Text
                        CType(q, frm_EditQueueDetail).zEmailTo.Text = "ann@example.com"
                    End Sub)
        Run(f, "btnEditView_Click")
        Assert.Equal(dlookup("Format", "tbl_RptQueue", "UniqueID = " & id), format)
        Assert.Equal("ann@example.com", dlookup("EmailTo", "tbl_RptQueue", "UniqueID = " & id))

        Reporter.My.MySettings.Default.RunningBatch = False
        Answer("Yes")
        Run(f, "btnPurge_Click")
        Assert.Equal(0, Count("tbl_RptQueue"))
        Assert.False(f.Visible)
    End Sub

    ''' <summary>The inbox shows the mails the processor received for this file, newest first, and purges them.</summary>
    <Fact>
    Public Sub InboxListsThisFilesMailsAndPurgesThem()
        Dim rp As String = IO.Path.Combine(IO.Path.GetDirectoryName(rdb), "RPData.mdb")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RPData.mdb"), rp)
        With Reporter.My.MySettings.Default
            .RPDataFile = rp
            .RDBFile = rdb
            .RunningBatch = False
        End With
        InFile(rp, Sub()
                       AddRow("tbl_EmailsReceived", "RcvdEmailMessageID", "1", "RDBFile", rdb, "EmailSubject", "Run Sales", "DateReceived", #1/5/2024#, "Status", "Done")
                       AddRow("tbl_EmailsReceived", "RcvdEmailMessageID", "2", "RDBFile", rdb, "EmailSubject", "Run Stock", "DateReceived", #1/6/2024#, "Status", "Done")
                       AddRow("tbl_EmailsReceived", "RcvdEmailMessageID", "3", "RDBFile", "other.rdb", "EmailSubject", "Run Other", "DateReceived", #1/7/2024#, "Status", "Done")
                   End Sub)
        Dim f As New frm_ViewEmailInbox
        f.Show()
        Application.DoEvents()
        Assert.Equal(2, f.GridView1.RowCount)
        Assert.Equal({"Run Stock", "Run Sales"}, {f.GridView1.GetRowCellValue(0, "EmailSubject"), f.GridView1.GetRowCellValue(1, "EmailSubject")})
        Assert.Equal("Jan/6/2024 12:00 AM", f.GridView1.GetFocusedRowCellDisplayText("DateReceived"))
        Answer("Yes")
        Run(f, "cmdPurge_Click")
        Assert.False(f.Visible)
        InFile(rp, Sub() Assert.Equal("Run Other", dlookup("group_concat(EmailSubject)", "tbl_EmailsReceived")))
    End Sub

    ''' <summary>Ticks a check box cell of the grid as a click does.</summary>
    Private Shared Sub Tick(ByVal g As GridControl, ByVal row As Integer, ByVal field As String)
        Dim d As DataGridView = Shown(g)
        d.CurrentCell = d(d.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = field).Index, row)
        d.CurrentCell.Value = True
        Application.DoEvents()
    End Sub

    ''' <summary>The list shows one's own and the public designs; a design is copied, one's own is made private
    ''' (another's can't be), and the copy deleted.</summary>
    <Fact>
    Public Sub DesignIsCopiedMadePrivateAndDeleted()
        AddRow("tbl_RptDesign", "RptDesignName", "Sales", "RptStream", "<layout/>", "UserID", Me_, "DataSourceType", "PDC", "DataSourceID", 1)
        AddRow("tbl_RptDesign", "RptDesignName", "Stock", "UserID", "bob")
        AddRow("tbl_RptDesign", "RptDesignName", "Secret", "UserID", "bob", "RptDesignPrivate", True)
        Dim f As frm_ReportDesignList = Open(New frm_ReportDesignList)
        Assert.Equal(2, f.GridView1.RowCount)
        Run(f, "btnCopy_Click")
        Assert.Equal("<layout/>|" & Me_ & "|PDC|1", dlookup("RptStream || '|' || UserID || '|' || DataSourceType || '|' || DataSourceID", "tbl_RptDesign", "RptDesignName = 'Sales (Copy)'"))
        Dim names As Func(Of String()) = Function() Enumerable.Range(0, f.GridView1.RowCount).Select(Function(i) CStr(f.GridView1.GetRowCellValue(i, "RptDesignName"))).ToArray
        Assert.Equal({"Sales", "Sales (Copy)", "Secret", "Stock"}, names())
        Tick(f.GridControl1, 0, "RptDesignPrivate")
        Tick(f.GridControl1, 3, "RptDesignPrivate")
        f.GridView1.MoveFirst()
        f.GridView1.MoveNext()
        Answer("Yes")
        Press(f.DataNavigator1, "-")
        f.Close()
        Assert.Equal("Sales:1,Stock:0,Secret:1", dlookup("group_concat(RptDesignName || ':' || RptDesignPrivate)", "tbl_RptDesign"))
    End Sub

    ''' <summary>Owner checks: another user's private design can be neither opened for design nor deleted.</summary>
    <Fact>
    Public Sub AnotherUsersDesignIsRefused()
        AddRow("tbl_RptDesign", "RptDesignName", "Secret", "UserID", "bob", "RptDesignPrivate", True)
        Dim f As frm_ReportDesignList = Open(New frm_ReportDesignList)
        Assert.Equal(0, f.GridView1.RowCount)
        Run(f, "btnRefresh_Click")
        Run(f, "btnDesign_Click")
        Press(f.DataNavigator1, "-")
        f.Close()
        Assert.Equal(1, Count("tbl_RptDesign"))
        Assert.Empty(Application.OpenForms.OfType(Of frm_ReportDesigner))
        Assert.Contains("You can only edit your own report designs", TestDb.Log(rdb))
        Assert.Contains("You can only delete your own report designs", TestDb.Log(rdb))
    End Sub

    Private Shared Function RowOf(ByVal v As ColumnView, ByVal field As String, ByVal value As String) As Integer
        Return Enumerable.Range(0, v.RowCount).First(Function(i) CStr(v.GetRowCellValue(i, field)) = value)
    End Function

    ''' <summary>The list shows one's own and the public definitions; one is copied, a row added through the
    ''' navigator is the user's, and a temporary definition is deleted after the question.</summary>
    <Fact>
    Public Sub DefinitionIsCopiedAddedAndDeleted()
        AddRow("tbl_RptDef", "RptDefName", "Sales", "UserID", Me_, "Title1", "Monthly")
        AddRow("tbl_RptDef", "RptDefName", "Stock", "UserID", "bob")
        AddRow("tbl_RptDef", "RptDefName", "Secret", "UserID", "bob", "RptDefPrivate", True)
        AddRow("tbl_RptDef", "RptDefName", "Run", "UserID", "temp")
        Dim f As frm_ReportDefinitionList = Open(New frm_ReportDefinitionList)
        Assert.Equal(3, f.GridView1.RowCount)
        f.TblRptDefBindingSource.Position = RowOf(f.GridView1, "RptDefName", "Sales")
        Run(f, "btnCopy_Click")
        Assert.Equal("Monthly", dlookup("Title1", "tbl_RptDef", "RptDefName = 'Sales (copy)'"))
        Assert.Equal(5, f.GridView1.RowCount)
        Press(f.DataNavigator1, "+")
        Type(f.GridControl1, f.GridView1.FocusedRowHandle, "RptDefName", "Orders")
        f.GridView1.MoveFirst()
        f.TblRptDefBindingSource.Position = RowOf(f.GridView1, "RptDefName", "Run")
        Answer("Yes")
        Press(f.DataNavigator1, "-")
        f.Close()
        Assert.Equal(Me_, dlookup("UserID", "tbl_RptDef", "RptDefName = 'Orders'"))
        Assert.Equal("Sales,Stock,Secret,Sales (copy),Orders", dlookup("group_concat(RptDefName)", "tbl_RptDef"))
    End Sub

    ''' <summary>Owner checks: another user's private definition can be neither opened nor deleted.</summary>
    <Fact>
    Public Sub AnotherUsersDefinitionIsRefused()
        AddRow("tbl_RptDef", "RptDefName", "Secret", "UserID", "bob", "RptDefPrivate", True)
        Dim f As frm_ReportDefinitionList = Open(New frm_ReportDefinitionList)
        Assert.Equal(0, f.GridView1.RowCount)
        Run(f, "btnRefresh_Click")
        Run(f, "btnEditView_Click")
        Press(f.DataNavigator1, "-")
        f.Close()
        Assert.Equal(1, Count("tbl_RptDef"))
        Assert.Empty(Application.OpenForms.OfType(Of frm_ReportDefinitionDetail))
        Assert.Contains("You can only edit your own report definitions", TestDb.Log(rdb))
        Assert.Contains("You can only delete your own report definitions", TestDb.Log(rdb))
    End Sub

    ''' <summary>Two definitions, Sales (Finance, the user's) and Stock (Ops, bob's), with a picture each.</summary>
    Private Shared Sub TwoReports()
        Dim jpeg As New IO.MemoryStream
        Using b As New Drawing.Bitmap(8, 8)
            b.Save(jpeg, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        AddRow("tbl_RptCategory", "CategoryName", "Finance")
        AddRow("tbl_RptCategory", "CategoryName", "Ops")
        AddRow("tbl_RptDef", "RptDefName", "Sales", "UserID", Me_, "Title1", "Monthly sales", "Image", jpeg.ToArray)
        AddRow("tbl_RptDef", "RptDefName", "Stock", "UserID", "bob", "Title1", "Stock on hand", "Image", jpeg.ToArray)
        AddRow("tbl_RptDefCategory", "RptDefID", 1, "CategoryID", 1)
        AddRow("tbl_RptDefCategory", "RptDefID", 2, "CategoryID", 2)
    End Sub

    Private Shared Function Names(ByVal v As ColumnView) As String
        Return String.Join(",", Enumerable.Range(0, v.RowCount).Select(Function(i) CStr(v.GetRowCellValue(i, "RptDefName"))))
    End Function

    ''' <summary>The report list by category and user, refreshed, and Add To Queue on the focused report.</summary>
    <Fact>
    Public Sub ReportListIsFilteredAndQueuesTheFocusedReport()
        TwoReports()
        Dim lists As frm_ViewReports() = {New frm_ViewReports, New frm_ViewReports, New frm_ViewReports, New frm_ViewReports}
        lists(0).Show("", "")
        lists(1).Show("Ops", "")
        lists(2).Show("", "bob")
        lists(3).Show("Finance", Me_)
        Application.DoEvents()
        Assert.Equal({"Sales,Stock", "Stock", "Stock", "Sales"}, lists.Select(Function(l) Names(l.GridView1)))
        AddRow("tbl_RptDef", "RptDefName", "Orders", "UserID", "bob")
        AddRow("tbl_RptDefCategory", "RptDefID", 3, "CategoryID", 2)
        Run(lists(1), "btnRefresh_Click")
        Assert.Equal("Orders,Stock", Names(lists(1).GridView1))
        lists(1).GridView1.MoveNext()
        Run(lists(1), "btnAddToQueue_Click")
        Assert.Equal("Stock", Application.OpenForms.OfType(Of frm_AddQueueDetail).Single.zToBeAddedLabel.Text)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
    End Sub

    ''' <summary>The carousel shows one report at a time with its fields and picture, browsed with the navigator;
    ''' Add To Queue takes the report shown.</summary>
    <Fact>
    Public Sub CarouselShowsOneReportAtATime()
        TwoReports()
        Dim f As New frm_ViewReportsCustom
        f.Show("", "")
        Application.DoEvents()
        Assert.Equal(2, f.LayoutView1.RowCount)
        Dim texts As Func(Of String) = Function() String.Join("|", f.GridControl1.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).SelectMany(Function(c) c.Controls.OfType(Of TextBox)).Select(Function(t) t.Text).Where(Function(t) t <> ""))
        Assert.Contains("Monthly sales", texts())
        Press(f.GridControl1, ">")
        Assert.Contains("Stock on hand", texts())
        Assert.DoesNotContain("Monthly sales", texts())
        Assert.NotNull(f.GridControl1.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).SelectMany(Function(c) c.Controls.OfType(Of PictureBox)).Single.Image)
        Run(f, "btnAddToQueue_Click")
        Assert.Equal("Stock", Application.OpenForms.OfType(Of frm_AddQueueDetail).Single.zToBeAddedLabel.Text)
        For Each o As Form In Application.OpenForms.Cast(Of Form).ToList
            o.Close()
        Next
    End Sub

    ''' <summary>Appends a row through a navigator (its "+" button) and types the values into it.</summary>
    Private Shared Sub Append(ByVal nav As Control, ByVal g As GridControl, ByVal ParamArray fieldValues As String())
        Press(nav, "+")
        For i As Integer = 0 To fieldValues.Length - 1 Step 2
            Type(g, CType(g.MainView, ColumnView).FocusedRowHandle, fieldValues(i), fieldValues(i + 1))
        Next
    End Sub

    ''' <summary>A new definition gets its fields, a category, a batch group, a parameter of each kind with the
    ''' new-row defaults, a Filename parameter, and is saved on close.</summary>
    <Fact>
    Public Sub DefinitionIsCreatedWithItsPartsAndSavedOnClose()
        AddRow("tbl_RptCategory", "CategoryName", "Finance")
        AddRow("tbl_RptBatchGroup", "BatchGroupName", "Nightly")
        AddRow("tbl_RptDesign", "RptDesignName", "Sales layout", "UserID", Me_)
        AddRow("tbl_RptParam", "ParamName", "Region", "List", "North,South")
        AddRow("tbl_RptDef", "RptDefName", "_") ' the placeholder of an earlier creation, left behind
        Dim f As New frm_ReportDefinitionDetail
        f.Show(0)
        Application.DoEvents()
        Dim id As Integer = dmax("RptDefID", "tbl_RptDef")
        Assert.Equal("", f.RptDefNameTextEdit.Text)
        f.RptDefNameTextEdit.Focus()
        f.RptDefNameTextEdit.Text = "Sales"
        f.Title1TextEdit.Focus()
        f.Title1TextEdit.Text = "Monthly"
        f.RptDesignIDLookUpEdit.Focus()
        f.RptDesignIDLookUpEdit.EditValue = 1
        f.XtraTabControl1.SelectedTabPage = f.PageCategories
        Append(f.DataNavigator2, f.GridControl1, "CategoryID", "Finance")
        f.XtraTabControl1.SelectedTabPage = f.PageBatchGroups
        Append(f.DataNavigator3, f.GridControl2, "BatchGroupID", "Nightly")
        f.XtraTabControl1.SelectedTabPage = f.PageParameters
        f.XtraTabControl2.SelectedTabPage = f.XtraTabPage4
        Append(f.GridControl3, f.GridControl3, "ParamID", "Region", "DefaultValue", "South")
        f.XtraTabControl2.SelectedTabPage = f.XtraTabPage1
        Append(f.GridControlText, f.GridControlText, "ParamName", "Area", "DefaultValue", "West")
        Answer(act:=Sub(d)
                        CType(All(d).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown), ComboBox).Text = rdb
                        All(d).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                    End Sub)
        Run(f, "cmdFileName_Click")
        f.XtraTabControl2.SelectedTabPage = f.XtraTabPage2
        Append(f.GridControlNumeric, f.GridControlNumeric, "ParamName", "Top", "DefaultValue", "10")
        f.XtraTabControl2.SelectedTabPage = f.XtraTabPage3
        Append(f.GridControlDate, f.GridControlDate, "ParamName", "From")
        f.LookUpDateRange.EditValue = "Yesterday"
        f.Close()
        Assert.Equal("Sales|" & Me_ & "|Monthly|1", dlookup("RptDefName || '|' || UserID || '|' || Title1 || '|' || RptDesignID", "tbl_RptDef", "RptDefID = " & id))
        Assert.Equal(1, Count("tbl_RptDefCategory", "RptDefID = " & id & " AND CategoryID = 1"))
        Assert.Equal(1, Count("tbl_RptDefBatchGroup", "RptDefID = " & id & " AND BatchGroupID = 1"))
        Assert.Equal("text::Area:=:West,text::Filename:=:" & rdb & ",numeric::Top::10,date::From:=:Yesterday,data:1::=:South",
                     dlookup("group_concat(FieldType || ':' || ifnull(ParamID, '') || ':' || ifnull(ParamName, '') || ':' || ifnull(Operator, '') || ':' || DefaultValue)", "tbl_RptDefParam", "RptDefID = " & id))
        ' A new definition closed without a name leaves no placeholder row.
        f = New frm_ReportDefinitionDetail
        f.Show(0)
        Application.DoEvents()
        f.Close()
        Assert.Equal(1, Count("tbl_RptDef", "RptDefName = '_'"))
    End Sub

    ''' <summary>A definition opened from the list shows its parts, a data parameter offers its values, and the
    ''' changes (a title, a category removed, a default changed) are saved on close.</summary>
    <Fact>
    Public Sub DefinitionIsEditedFromTheList()
        AddRow("tbl_RptCategory", "CategoryName", "Finance")
        AddRow("tbl_RptParam", "ParamName", "Region", "List", "North,South")
        AddRow("tbl_RptDef", "RptDefName", "Sales", "UserID", Me_, "Title1", "Monthly")
        AddRow("tbl_RptDefCategory", "RptDefID", 1, "CategoryID", 1)
        AddRow("tbl_RptDefParam", "RptDefID", 1, "FieldType", "text", "ParamName", "Area", "Operator", "=", "DefaultValue", "West")
        AddRow("tbl_RptDefParam", "RptDefID", 1, "FieldType", "data", "ParamID", 1, "Operator", "=", "DefaultValue", "North")
        Dim l As frm_ReportDefinitionList = Open(New frm_ReportDefinitionList)
        Run(l, "btnEditView_Click")
        Dim f As frm_ReportDefinitionDetail = Application.OpenForms.OfType(Of frm_ReportDefinitionDetail).Single
        Assert.Equal("Sales", f.RptDefNameTextEdit.Text)
        Assert.Equal("Monthly", f.Title1TextEdit.Text)
        Assert.Equal("North,South", String.Join(",", f.RepositoryItemComboBox3.Items.Cast(Of Object)))
        f.Title1TextEdit.Focus()
        f.Title1TextEdit.Text = "Quarterly"
        f.XtraTabControl1.SelectedTabPage = f.PageCategories
        Press(f.DataNavigator2, "-")
        f.XtraTabControl1.SelectedTabPage = f.PageParameters
        f.XtraTabControl2.SelectedTabPage = f.XtraTabPage1
        Type(f.GridControlText, 0, "DefaultValue", "East")
        f.Close()
        l.Close()
        Assert.Equal("Quarterly", dlookup("Title1", "tbl_RptDef", "RptDefID = 1"))
        Assert.Equal(0, Count("tbl_RptDefCategory"))
        Assert.Equal("East", dlookup("DefaultValue", "tbl_RptDefParam", "FieldType = 'text'"))
    End Sub

    ''' <summary>Reporter.exe file.rdb -1 (list) or -2 (carousel) with a category and a user starts the
    ''' program on that file showing the one window, which stays up until closed.</summary>
    <Theory>
    <InlineData("-1")>
    <InlineData("-2")>
    Public Sub ListOrCarouselIsStartedAloneFromTheCommandLine(ByVal mode As String)
        TwoReports()
        Dim home As String = IO.Path.Combine(IO.Path.GetDirectoryName(rdb), "home")
        Dim p As New ProcessStartInfo("mono", String.Join(" ", {"Reporter.exe", """" & rdb & """", mode, "Ops", "bob"})) With {
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False, .RedirectStandardError = True}
        p.EnvironmentVariables("HOME") = home
        p.EnvironmentVariables("MONO_IOMAP") = "all"
        Using run As Process = Process.Start(p)
            Dim err As Threading.Tasks.Task(Of String) = run.StandardError.ReadToEndAsync()
            Dim stopped As Boolean = run.WaitForExit(6000)
            If Not stopped Then run.Kill()
            run.WaitForExit()
            Assert.False(stopped, err.Result)
            Assert.DoesNotContain("Exception", err.Result)
        End Using
        Dim log As String = IO.File.ReadAllText(IO.Path.Combine(home, "Sunset Reports", "my_reports.log"))
        Assert.Contains("Started with: " & rdb & "|" & mode & "|Ops|bob", log)
        Assert.DoesNotContain("abort", log)
    End Sub

    ''' <summary>A data source is copied from the list, which then shows the copy.</summary>
    <Fact>
    Public Sub DataSourceIsCopied()
        AddRow("tbl_RptDataSource", "DataSourceName", "Orders", "DataSourceType", "Access", "DataSourceFile", "/data/nwind.mdb", "TableQueryView", "Orders")
        Dim f As frm_DataSourceList = Open(New frm_DataSourceList)
        Run(f, "btnCopy_Click")
        Assert.Equal(2, f.GridView1.RowCount)
        Assert.Equal("Orders (Copy)", f.GridView1.GetRowCellValue(1, "DataSourceName"))
        f.Close()
        Assert.Equal("Access|/data/nwind.mdb|Orders", dlookup("DataSourceType || '|' || DataSourceFile || '|' || TableQueryView", "tbl_RptDataSource", "DataSourceName = 'Orders (Copy)'"))
    End Sub

    ''' <summary>A name just added, changed and ended with Enter, moves in the sorted list and is kept.</summary>
    <Fact>
    Public Sub RenamedRowIsEndedWithEnter()
        Dim f As Form = Open(New frm_BatchGroup), g As GridControl = Find(Of GridControl)(f, "GridControl1"), d As DataGridView = Shown(g)
        Type(g, -1, "BatchGroupName", "Alpha")
        Type(g, -1, "BatchGroupName", "Beta")
        d.CurrentCell = d(0, 0)
        d.BeginEdit(True)
        d.EditingControl.Text = "Zeta"
        d.EditingControl.PreProcessMessage(Message.Create(d.EditingControl.Handle, &H100, CType(Keys.Enter, IntPtr), IntPtr.Zero))
        f.Close()
        Assert.Equal({2, 1}, {Count("tbl_RptBatchGroup"), Count("tbl_RptBatchGroup", "BatchGroupName = 'Zeta'")})
    End Sub

    ''' <summary>The new item row, clicked and then left or the screen closed with nothing typed, stores no row.</summary>
    <Fact>
    Public Sub NewItemRowLeftEmptyAddsNothing()
        AddRow("tbl_RptCategory", "CategoryName", "Sales")
        Dim f As Form = Open(New frm_Category), g As GridControl = Find(Of GridControl)(f, "GridControl1"), d As DataGridView = Shown(g)
        Dim newItemRow As Label = All(g).OfType(Of Label).Single(Function(l) l.Text = "Click here to add a new row")
        For Each leave As Action In {Sub() d.CurrentCell = d(d.CurrentCell.ColumnIndex, 0), Sub() f.Close()}
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(newItemRow, {EventArgs.Empty})
            leave()
        Next
        Assert.Equal(1, Count("tbl_RptCategory"))
    End Sub

End Class
