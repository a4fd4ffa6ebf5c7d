Imports Reporter
Imports Xunit
Imports Reporter.DataSet1TableAdapters

''' <summary>
''' DataSet1's TableAdapters on a fresh copy of the built my_reports.rdb.
''' </summary>
Public Class TableAdapterTests

    ''' <summary>
    ''' Adds a row (setup, then col = "one" or 1), changes col to "two" or 2 and deletes the row, saving each
    ''' step through Update (or save) and reading it back through fill.
    ''' </summary>
    Private Shared Sub RoundTrip(ByVal ta As Object, ByVal t As DataTable, ByVal col As String, ByVal fill As Action, Optional ByVal setup As Action(Of DataRow) = Nothing, Optional ByVal save As Action = Nothing)
        ' Update is called late-bound because the adapters share no common type. The queue's
        ' adapter passes its own save instead.
        If save Is Nothing Then save = Sub() ta.Update(t)
        ' String columns get "one" and then "two". Every other column type gets 1 and then 2.
        Dim text As Boolean = t.Columns(col).DataType Is GetType(String)
        Dim r As DataRow = t.NewRow
        If setup IsNot Nothing Then setup(r)
        r(col) = If(text, "one", CObj(1))
        ' The values are captured before saving, so they can be compared with what fill reads
        ' back.
        Dim added As Object() = r.ItemArray
        t.Rows.Add(r)
        save()
        fill()
        ' fill must yield exactly one row, which relies on it replacing the table's rows and on
        ' the table holding only this row.
        Dim back As DataRow = Assert.Single(t.Rows.Cast(Of DataRow))
        For Each c As DataColumn In t.Columns
            ' Unique columns, whose values the database assigns, and values left null are skipped.
            ' Every other value set must come back equal.
            If Not c.Unique AndAlso Not IsDBNull(added(c.Ordinal)) Then Assert.Equal(added(c.Ordinal), back(c))
        Next
        back(col) = If(text, "two", CObj(2))
        save()
        fill()
        Assert.Equal(If(text, "two", CObj(2)), Assert.Single(t.Rows.Cast(Of DataRow))(col))
        ' Delete only marks the row. The next save sends the delete and the fill after it must
        ' find nothing.
        t.Rows(0).Delete()
        save()
        fill()
        Assert.Empty(t.Rows)
    End Sub

    ''' <summary>
    ''' Sets those of the named columns that the row has.
    ''' </summary>
    Private Shared Function Sets(ByVal ParamArray nameValues As Object()) As Action(Of DataRow)
        ' nameValues holds name/value pairs, and any name the row's table lacks is skipped. One
        ' Sets call can therefore serve tables with different columns.
        Return Sub(r)
                   For i As Integer = 0 To nameValues.Length - 1 Step 2
                       If r.Table.Columns.Contains(nameValues(i)) Then r(nameValues(i)) = nameValues(i + 1)
                   Next
               End Sub
    End Function

    Private Shared Function Names(ByVal t As DataTable, ByVal col As String) As String()
        ' The names are sorted so the checks do not depend on the order rows come back in.
        Return (From r As DataRow In t.Rows Select CStr(r(col))).OrderBy(Function(n) n).ToArray
    End Function

    <Fact>
    Public Sub RowsInsertedChangedAndDeletedComeBackThroughFill()
        TestDb.Fresh()
        Dim ds As New DataSet1
        For Each ta As Object In {New tbl_RptCategoryTableAdapter, New tbl_RptBatchGroupTableAdapter, New tbl_RptDataSourceTableAdapter, New tbl_RptDesignTableAdapter, New tbl_RptParamTableAdapter, New tbl_RptDefTableAdapter}
            ' Each adapter's table is found by its class name without "TableAdapter". Column 1 is
            ' the one changed.
            Dim t As DataTable = ds.Tables(ta.GetType.Name.Replace("TableAdapter", ""))
            ' The user and private values are set only on tables that have those columns.
            RoundTrip(ta, t, t.Columns(1).ColumnName, Sub() ta.Fill(t), Sets("UserID", "ann", "RptDefPrivate", True))
        Next
        For Each ta As Object In {New tbl_RptDefCategoryTableAdapter, New tbl_RptDefBatchGroupTableAdapter}
            Dim t As DataTable = ds.Tables(ta.GetType.Name.Replace("TableAdapter", ""))
            ' These adapters fill by RptDefID, so each row is given 7 and read back with Fill(t,
            ' 7). Column 2 is the one changed.
            RoundTrip(ta, t, t.Columns(2).ColumnName, Sub() ta.Fill(t, 7), Sets("RptDefID", 7))
        Next
        Dim p As New tbl_RptDefParamNumericTableAdapter
        ' FieldType numeric and an operator are set so the row is one this adapter reads back.
        RoundTrip(p, ds.tbl_RptDefParamNumeric, "DefaultValue", Sub() p.Fill(ds.tbl_RptDefParamNumeric, 7), Sets("RptDefID", 7, "FieldType", "numeric", "Operator", ">"))
        Dim u As New tbl_rptParametersTableAdapter
        RoundTrip(u, ds.tbl_rptParameters, "ParaData", Sub() u.FillBy(ds.tbl_rptParameters, "ann"), Sets("UserID", "ann"))
        Dim pr As New tbl_rptPreferencesTableAdapter
        RoundTrip(pr, ds.tbl_rptPreferences, "PrefData", Sub() pr.Fill(ds.tbl_rptPreferences, "ann"), Sets("PrefUser", "ann", "PrefName", "Starting Form"))
        Dim q As New tbl_RptQueueTableAdapter
        ' The dataset overload of Update saves the queue table. 2S is a Short to match the
        ' Priority column.
        RoundTrip(q, ds.tbl_RptQueue, "Subject", Sub() q.Fill(ds.tbl_RptQueue), Sets("RptDefID", 7, "Priority", 2S, "StartDate", #5/1/2024 10:30:00 AM#, "AllDay", True), Sub() q.Update(ds))

        Dim dates As New tbl_DateLookupTableAdapter
        dates.Fill(ds.tbl_DateLookup)
        ' The stored date lookup rows must include Today.
        Assert.Contains("Today", Names(ds.tbl_DateLookup, "DateRange"))
    End Sub

    <Fact>
    Public Sub QueriesReturnTheirRows()
        TestDb.Fresh()
        Dim ds As New DataSet1
        Dim design As New tbl_RptDesignTableAdapter, def As New tbl_RptDefTableAdapter, cat As New tbl_RptCategoryTableAdapter
        Dim defCat As New tbl_RptDefCategoryTableAdapter, view As New vw_RptDefTableAdapter, para As New tbl_rptParametersTableAdapter
        ' A1 and B1 are private, A2 and B2 not; A is ann's, B bob's.
        For Each n As String In {"A1", "A2", "B1", "B2"}
            ' The first letter picks the user and a second character of 1 makes the row private.
            ds.tbl_RptDesign.Addtbl_RptDesignRow(n, "", If(n(0) = "A", "ann", "bob"), n(1) = "1", "")
            ds.tbl_RptDef.Rows.Add(Nothing, n, "", If(n(0) = "A", "ann", "bob"), n(1) = "1")
        Next
        design.Update(ds.tbl_RptDesign)
        def.Update(ds.tbl_RptDef)
        ' With False the user gets their own designs plus the other user's public one. With True
        ' the other user's private one comes back instead.
        design.FillBy(ds.tbl_RptDesign, "ann", False)
        Assert.Equal({"A1", "A2", "B2"}, Names(ds.tbl_RptDesign, "RptDesignName"))
        design.FillBy(ds.tbl_RptDesign, "ann", True)
        Assert.Equal({"A1", "A2", "B1"}, Names(ds.tbl_RptDesign, "RptDesignName"))
        def.FillBy1(ds.tbl_RptDef, "ann", False)
        Assert.Equal({"A1", "A2", "B2"}, Names(ds.tbl_RptDef, "RptDefName"))

        def.Fill(ds.tbl_RptDef)
        Dim id = ds.tbl_RptDef.ToDictionary(Function(r) r.RptDefName, Function(r) r.RptDefID)
        ' FillBy with an id returns only that definition.
        def.FillBy(ds.tbl_RptDef, CLng(id("B1")))
        Assert.Equal({"B1"}, Names(ds.tbl_RptDef, "RptDefName"))
        ds.tbl_RptCategory.Addtbl_RptCategoryRow("Sales")
        ds.tbl_RptCategory.Addtbl_RptCategoryRow("Stock")
        cat.Update(ds.tbl_RptCategory)
        cat.Fill(ds.tbl_RptCategory)
        Dim catId = ds.tbl_RptCategory.ToDictionary(Function(r) r.CategoryName, Function(r) r.CategoryID)
        ' A1 and B2 go in Sales and A2 in Stock, so the views below can tell the category and user
        ' filters apart.
        For Each dc As String() In {({"A1", "Sales"}), ({"A2", "Stock"}), ({"B2", "Sales"})}
            ds.tbl_RptDefCategory.Rows.Add(Nothing, id(dc(0)), catId(dc(1)))
        Next
        defCat.Update(ds.tbl_RptDefCategory)
        ' Only A1 matches both the user and the category, since A2 is in Stock.
        view.FillByCategoryUserID(ds.vw_RptDef, "ann", "Sales")
        Assert.Equal({"A1"}, Names(ds.vw_RptDef, "RptDefName"))
        view.FillByCategory(ds.vw_RptDef, "Sales")
        Assert.Equal({"A1", "B2"}, Names(ds.vw_RptDef, "RptDefName"))
        ' Filtering by user alone returns both of the user's definitions, whatever their category.
        view.FillByUserID(ds.vw_RptDef, "ann")
        Assert.Equal({"A1", "A2"}, Names(ds.vw_RptDef, "RptDefName"))

        ' A Nothing user makes the first row global, and FillByGlobal must return only it.
        ds.tbl_rptParameters.Rows.Add(Nothing, Nothing, "g", "1")
        ds.tbl_rptParameters.Rows.Add(Nothing, "ann", "a", "2")
        para.Update(ds.tbl_rptParameters)
        para.FillByGlobal(ds.tbl_rptParameters)
        Assert.Equal({"g"}, Names(ds.tbl_rptParameters, "ParaName"))

        ' Each of the four parameter adapters reads only its FieldType of its definition.
        Dim kinds As Object() = {New tbl_RptDefParamTextTableAdapter, New tbl_RptDefParamNumericTableAdapter, New tbl_RptDefParamDateTableAdapter, New tbl_RptDefParamDataTableAdapter}
        For Each k As String In {"text", "numeric", "date", "data"}
            For Each rptDef As Integer In {7, 8}
                ' All eight rows go through the text table, one per kind for each of definitions 7
                ' and 8. ParamName is the kind plus the definition, such as date8.
                ds.tbl_RptDefParamText.Rows.Add(Nothing, rptDef, 1, k & rptDef, k)
            Next
        Next
        ' A single Update through the text adapter inserts all eight rows.
        kinds(0).Update(ds.tbl_RptDefParamText)
        For Each ta As Object In kinds
            Dim t As DataTable = ds.Tables(ta.GetType.Name.Replace("TableAdapter", ""))
            ta.Fill(t, 7)
            ' Substring(15) drops the 15 characters of "tbl_RptDefParam", so tbl_RptDefParamDate
            ' gives date7 as the only name read for definition 7.
            Assert.Equal({t.TableName.Substring(15).ToLower & "7"}, Names(t, "ParamName"))
        Next
    End Sub

End Class
