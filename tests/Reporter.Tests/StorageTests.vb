Imports Reporter.DataSet1TableAdapters

' The report storage file through the program's own KARecordset, DoCmd and veltenorUtil helpers
' on the SQLite stand-in for Jet.
Public Class StorageTests
    ''' <summary>
    ''' Each test gets a new storage file, and the final log checks read that file's log.
    ''' </summary>
    Private ReadOnly rdb As String = TestDb.Fresh()

    ''' <summary>
    ''' Count(*) goes through dlookup, and an empty filter counts every row in the table.
    ''' </summary>
    Private Shared Function dcount(ByVal table As String, Optional ByVal filter As String = "") As Integer
        Return CInt(dlookup("Count(*)", table, filter))
    End Function

    <Fact>
    Public Sub PreferencesAreAddedThenChanged()
        ' A preference that is not stored returns the default passed in.
        Assert.Equal("none", GetPref("Backup Location", "none"))
        SetPref("Backup Location", "/tmp/a", "Files")
        Assert.Equal("/tmp/a", GetPref("Backup Location"))
        ' The second SetPref omits the third argument and must update the existing row. The count
        ' of one below proves no second row was added.
        SetPref("Backup Location", "/tmp/b")
        Assert.Equal("/tmp/b", GetPref("Backup Location"))
        Assert.Equal(1, dcount("tbl_rptPreferences", "PrefName = 'Backup Location'"))
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub DefinitionIsCopiedWithItsPartsAndDeleted()
        ' The private definition gets a category, a batch group and two parameter rows, so the
        ' copy and the delete have every child table to handle.
        AddRow("tbl_RptDef", "RptDefName", "Sales", "Title1", "Monthly", "RptDefPrivate", True)
        Dim id As Long = dmax("RptDefID", "tbl_RptDef")
        AddRow("tbl_RptDefCategory", "RptDefID", id, "CategoryID", 7)
        AddRow("tbl_RptDefBatchGroup", "RptDefID", id, "BatchGroupID", 3)
        AddRow("tbl_RptDefParam", "RptDefID", id, "ParamName", "Region", "FieldType", "text", "Operator", "=", "DefaultValue", "North")
        AddRow("tbl_RptDefParam", "RptDefID", id, "ParamName", "Day", "FieldType", "date", "Operator", "=", "DefaultValue", "Today")

        Dim copy As Long = CopyRptDef(id)
        Assert.NotEqual(id, copy)
        ' The copy gets the original name plus " (copy)" and keeps the other columns, such as
        ' Title1.
        Assert.Equal("Sales (copy)", dlookup("RptDefName", "tbl_RptDef", "RptDefID = " & copy))
        Assert.Equal("Monthly", dlookup("Title1", "tbl_RptDef", "RptDefID = " & copy))
        Assert.Equal(7, CInt(dlookup("CategoryID", "tbl_RptDefCategory", "RptDefID = " & copy)))
        Assert.Equal(3, CInt(dlookup("BatchGroupID", "tbl_RptDefBatchGroup", "RptDefID = " & copy)))
        Assert.Equal(2, dcount("tbl_RptDefParam", "RptDefID = " & copy))
        Assert.Equal("North", dlookup("DefaultValue", "tbl_RptDefParam", "RptDefID = " & copy & " AND ParamName = 'Region'"))

        DeleteRptDef(copy)
        For Each t As String In {"tbl_RptDef", "tbl_RptDefCategory", "tbl_RptDefBatchGroup", "tbl_RptDefParam"}
            Assert.Equal(0, dcount(t, "RptDefID = " & copy))
            ' The delete must remove the copy's rows from all four tables while leaving the
            ' original's: two parameter rows and one row in each other table.
            Assert.Equal(If(t = "tbl_RptDefParam", 2, 1), dcount(t, "RptDefID = " & id))
        Next
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub JetStatementsRunOnTheStandIn()
        AddRow("tbl_RptQueue", "Subject", "old", "StartDate", #1/5/2020#)
        AddRow("tbl_RptQueue", "Subject", "new", "StartDate", #6/5/2024#)
        ' The Jet date literal must compare as a date, so only the later row passes.
        Assert.Equal("new", dlookup("Subject", "tbl_RptQueue", "StartDate > #1/1/2024#"))

        ' @@IDENTITY after an insert through a TableAdapter, as the queue calendar reads it.
        Dim ta As New tbl_RptQueueTableAdapter, q As New DataSet1.tbl_RptQueueDataTable
        q.Addtbl_RptQueueRow(q.Newtbl_RptQueueRow())
        ' The connection is opened once so that Update and SELECT @@IDENTITY share it. @@IDENTITY
        ' belongs to the connection that did the insert.
        ta.Connection.Open()
        ta.Update(q)
        Dim cmd = ta.Connection.CreateCommand()
        cmd.CommandText = "SELECT @@IDENTITY"
        Assert.Equal(dmax("UniqueID", "tbl_RptQueue"), CInt(cmd.ExecuteScalar()))
        ta.Connection.Close()

        ' RunSQL returns the rows affected: the two AddRow rows plus the adapter's row make 3.
        Assert.Equal(3, DoCmd.RunSQL("Delete * FROM tbl_RptQueue"))
        Assert.Equal(0, dcount("tbl_RptQueue"))
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub MainWindowBacksUpAndCompactsTheStorageFile()
        ' The menu handlers below act on the file named by the RDBFile setting.
        Reporter.My.MySettings.Default.RDBFile = rdb
        AddRow("tbl_RptCategory", "CategoryName", "Kept")
        Dim backups As String = IO.Path.GetDirectoryName(rdb) & "/backups"
        IO.Directory.CreateDirectory(backups)
        SetPref("Backup Location", backups)
        Using main As New MDIParent1
            Run(main, "BackupReportFileToolStripMenuItem_Click")
            Run(main, "CompactRepairReportStorageFileToolStripMenuItem_Click")
        End Using
        Assert.Contains("Finished Compacting", TestDb.Log(rdb))
        ' Compacting leaves a .bak beside the file: Left drops the last three characters, so
        ' my_reports.rdb gives my_reports.bak.
        Assert.True(IO.File.Exists(Left(rdb, Len(rdb) - 3) & "bak"))
        Dim copy As String = Assert.Single(IO.Directory.GetFiles(backups))
        ' Exactly one backup is written, and its name ends in -my_reports.rdb after a prefix.
        Assert.EndsWith("-my_reports.rdb", copy)
        ' The row added before compacting must still be there.
        Assert.Equal(1, dcount("tbl_RptCategory", "CategoryName = 'Kept'"))
        TestDb.Fresh()
        ' After a new file is made, the connection setting is pointed at the backup. Reading the
        ' Kept row through it shows the backup is a complete, working copy.
        Reporter.My.MySettings.Default.Item("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & copy
        Assert.Equal(1, dcount("tbl_RptCategory", "CategoryName = 'Kept'"))
    End Sub
End Class
