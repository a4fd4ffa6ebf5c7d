Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

''' <summary>
''' A private MariaDB server (Debian's mariadb-server) on 127.0.0.1 for the tests of one class: its own data
''' directory, port and socket under a temp folder, no grant checks, a database "shop" with a table "items" of five
''' rows, and a user ODBC DSN "shop" (odbc-mariadb) in its own odbc.ini named by ODBCINI. MySql.Data fails on the
''' NULL collation ids of MariaDB 10.10 and later unless old_mode has NO_NULL_COLLATION_IDS.
''' </summary>
Public Class MariaDb
    Implements IDisposable
    ''' <summary>
    ''' Each fixture gets its own folder, named by a new GUID, so the data directory, socket, pid
    ''' file and error log of separate runs never meet; Dispose deletes the whole tree.
    ''' </summary>
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "rpt-mariadb-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Port As Integer
    ''' <summary>
    ''' Kept so Dispose can kill the server it started.
    ''' </summary>
    Private ReadOnly Server As Process

    ''' <summary>
    ''' The steps run in a fixed order: pick a port, create the data directory, start the server,
    ''' poll until it accepts a connection and seed it, then write the DSN file that points at the
    ''' same port.
    ''' </summary>
    Public Sub New()
        ' Binding port 0 lets the system pick a free loopback port, and the listener is stopped at
        ' once so the server can bind that number.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        ' Both programs get the same arguments, so the server opens the data directory the
        ' installer made; --no-defaults keeps the host's option files out, and --user runs them as
        ' the current account.
        Dim args As String = $"--no-defaults --datadir={Dir}/data --user={Environment.UserName}"
        ' The install must exit before the server starts, or the server would find no system
        ' tables in the data directory.
        Process.Start(New ProcessStartInfo("mariadb-install-db", args & " --auth-root-authentication-method=normal --skip-test-db") With {.UseShellExecute = False, .RedirectStandardOutput = True}).WaitForExit()
        Server = Process.Start(New ProcessStartInfo("/usr/sbin/mariadbd", args & $" --port={Port} --bind-address=127.0.0.1 --socket={Dir}/mysqld.sock --pid-file={Dir}/mysqld.pid --log-error={Dir}/error.log --skip-grant-tables --skip-name-resolve --old-mode=UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS") With {.UseShellExecute = False})
        ' Up to 100 attempts with 200 ms pauses, about 20 seconds in all, cover the server's
        ' start-up.
        For i As Integer = 1 To 100
            Try
                ' An empty database name lets the connection open before "shop" exists.
                Using c As New MySqlConnection(ConnectionString(""))
                    c.Open()
                    ' Both statements go in one command text, so the table is created in the same
                    ' round trip as its database.
                    Dim cmd As New MySqlCommand("CREATE DATABASE shop; CREATE TABLE shop.items (id INT PRIMARY KEY, name VARCHAR(20))", c)
                    cmd.ExecuteNonQuery()
                    ' The same command is reused for each insert, with only its parameters
                    ' changed.
                    cmd.CommandText = "INSERT INTO shop.items VALUES (@id, @name)"
                    Dim names As String() = {"apple", "bread", "cheese", "dates", "eggs"}
                    For n As Integer = 0 To 4
                        ' Without clearing, the second row would add a second @id beside the
                        ' first.
                        cmd.Parameters.Clear()
                        ' Ids run from 1 to 5, the same as in the SQLite copy the test class
                        ' builds.
                        cmd.Parameters.AddWithValue("@id", n + 1)
                        cmd.Parameters.AddWithValue("@name", names(n))
                        cmd.ExecuteNonQuery()
                    Next
                End Using
                ' Leaves the retry loop once seeding has finished.
                Exit For
            Catch ex As MySqlException When i < 100
                ' Only the first 99 failures are caught and retried; the 100th escapes the
                ' constructor, so a server that never comes up fails the fixture.
                Threading.Thread.Sleep(200)
            End Try
        Next
        ' The DSN uses the fixture's port and the database seeded above, with lines ending in a
        ' bare line feed.
        File.WriteAllText(Path.Combine(Dir, "odbc.ini"), $"[shop]{vbLf}Driver=MariaDB Unicode{vbLf}Server=127.0.0.1{vbLf}Port={Port}{vbLf}Database=shop{vbLf}User=any{vbLf}")
        ' The variable is process-wide, so every later ODBC connection in this process reads this
        ' file for its DSNs.
        Environment.SetEnvironmentVariable("ODBCINI", Path.Combine(Dir, "odbc.ini"))
    End Sub

    ''' <summary>
    ''' Pass an empty string to connect with no database selected, as the constructor does before
    ''' "shop" exists.
    ''' </summary>
    Public Function ConnectionString(Optional ByVal database As String = "shop") As String
        Return $"server=127.0.0.1;port={Port};database={database};user id=any"
    End Function

    ''' <summary>
    ''' Waiting for exit lets the server release its files before the folder is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
        Directory.Delete(Dir, True)
    End Sub
End Class

''' <summary>
''' Data sources through the forms' own code, on a SQLite "Access" file and on the MariaDB server, by
''' MySQL, by ODBC DSN and through the query builder. Dialogs and message boxes are answered from a timer.
''' </summary>
Public Class DataSourceTests
    Implements IClassFixture(Of MariaDb)
    ''' <summary>
    ''' One server is shared by every test of the class, and xUnit hands the same fixture to each
    ''' new instance.
    ''' </summary>
    Private ReadOnly Db As MariaDb
    ''' <summary>
    ''' Field initialisers run for each test, since xUnit builds the class anew per test, so every
    ''' test gets the storage file that TestDb.Fresh returns.
    ''' </summary>
    Private ReadOnly rdb As String = TestDb.Fresh()
    ''' <summary>
    ''' Kept in the same folder as that storage file.
    ''' </summary>
    Private ReadOnly Mdb As String = Path.Combine(Path.GetDirectoryName(rdb), "shop.mdb")

    ''' <summary>
    ''' Fills the file through the sqlite3 program with the same five rows as the server's table, so
    ''' each kind of source yields the same data; the wait makes sure the file is written before the
    ''' test starts.
    ''' </summary>
    Public Sub New(ByVal db As MariaDb)
        Me.Db = db
        Process.Start(New ProcessStartInfo("sqlite3", $"""{Mdb}"" ""CREATE TABLE items (id INTEGER PRIMARY KEY, name TEXT); INSERT INTO items VALUES (1,'apple'),(2,'bread'),(3,'cheese'),(4,'dates'),(5,'eggs');""") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>
    ''' Reads a control by property name, public or not, and returns it late bound so callers can
    ''' set EditValue; a name with no such property throws on the GetValue call.
    ''' </summary>
    Private Shared Function Control(ByVal form As Object, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>
    ''' Searches depth first and strips "&amp;" so a mnemonic caption such as "&amp;Yes" matches
    ''' "Yes"; Exit Sub ends only the current level, so a match inside one container does not stop
    ''' the search in the containers that follow.
    ''' </summary>
    Private Shared Sub Click(ByVal parent As Control, ByVal text As String)
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then CType(c, Button).PerformClick() : Exit Sub
            Click(c, text)
        Next
    End Sub

    ''' <summary>
    ''' Runs body while a timer hands each modal form that opens to answer (later, from the form's own loop); a
    ''' message box is answered Yes or OK. A form still waiting after its answer is closed, and a failure in answer
    ''' is thrown after body, so a test fails rather than hangs.
    ''' </summary>
    Private Shared Sub Answering(ByVal answer As Action(Of Form), ByVal body As Action)
        ' Records each form already handed to answer, so a form seen again on later ticks is not
        ' answered twice.
        Dim seen As New List(Of Form)
        Dim failure As Exception = Nothing
        ' A Forms timer ticks on the UI thread's message loop, which keeps running inside a modal
        ' dialog's ShowDialog; that is how answers arrive while body is blocked.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' A snapshot, since answering may open or close forms while the
                               ' loop runs.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                   If f.Modal AndAlso Not seen.Contains(f) Then
                                       seen.Add(f)
                                       ' The answer is queued to run after this tick returns,
                                       ' inside the dialog's own loop, so an answer that opens a
                                       ' further modal form leaves the timer free to handle that
                                       ' form on a later tick.
                                       f.BeginInvoke(Sub()
                                                         Try
                                                             answer(f)
                                                             ' Tried after answer, Yes first, so a message box
                                                             ' that offers both gets Yes; a form with neither
                                                             ' button is left to the check below.
                                                             Click(f, "Yes")
                                                             Click(f, "OK")
                                                         Catch ex As Exception
                                                             ' Only the first failure is kept; later ones are
                                                             ' dropped.
                                                             failure = If(failure, ex)
                                                         End Try
                                                         ' Closing a form that is still showing with no
                                                         ' result makes its ShowDialog return, so body can go
                                                         ' on.
                                                         If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.Close()
                                                     End Sub)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            body()
        Finally
            ' Disposed even when body throws, so no tick fires into the next test.
            t.Dispose()
        End Try
        ' Rethrown on the test's own thread after body, where xUnit sees it.
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Fills a connection dialog's text boxes in order and connects.</summary>
    Private Shared Sub Connect(ByVal f As Form, ByVal ParamArray values As String())
        ' Only direct children are taken, in the order of the Controls collection, and values fill
        ' them by position: more values than boxes throws, and fewer leaves the remaining boxes
        ' unchanged.
        Dim boxes As TextBox() = f.Controls.OfType(Of TextBox).ToArray
        For i As Integer = 0 To values.Length - 1
            boxes(i).Text = values(i)
        Next
        Click(f, "Connect")
    End Sub

    ''' <summary>
    ''' Used both as the SDC preference and as the file of an Access source.
    ''' </summary>
    Private Function AccessCnn() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Mdb & ";Persist Security Info=False;"
    End Function

    ''' <summary>A new data source window, as Data Sources > New opens it.</summary>
    Private Shared Function NewSource() As frm_DataSourceB
        NewSource = New frm_DataSourceB
        NewSource.Show(0)
    End Function

    ''' <summary>Chooses a data source type as the user does, by its radio button.</summary>
    Private Shared Sub Choose(ByVal f As frm_DataSourceB, ByVal type As String)
        ' Checks the button whose Tag.Value equals type; an unknown type makes First throw.
        f.DataSourceTypeTextEdit.Controls.OfType(Of RadioButton).First(Function(b) b.Tag.Value = type).Checked = True
    End Sub

    ''' <summary>
    ''' nameValues are alternating field names and values appended after the name pair; the ID is
    ''' looked up by name, so names must be unique within a test and hold no apostrophe, as they are
    ''' quoted into the criteria as they stand.
    ''' </summary>
    Private Shared Function AddSource(ByVal name As String, ByVal ParamArray nameValues As Object()) As Integer
        AddRow("tbl_RptDataSource", New Object() {"DataSourceName", name}.Concat(nameValues).ToArray())
        Return CInt(dlookup("DataSourceID", "tbl_RptDataSource", "DataSourceName = '" & name & "'"))
    End Function

    <Fact>
    Public Sub AutoLoadAddsTheTablesOfThePdcAndSdc()
        ' Both connections hold a table named items, which is what the count below depends on.
        SetPref("PDC", Db.ConnectionString())
        SetPref("SDC", AccessCnn())
        Dim f As New frm_DataSourceList
        f.Show()
        ' An empty answer leaves each dialog to the timer's Yes or OK.
        Answering(Sub(d)
                  End Sub, Sub()
                               Run(f, "btnAutoLoadPDC_Click")
                               Run(f, "btnAutoLoadSDC_Click")
                           End Sub)
        f.Close()
        ' The PDC load runs first, so its row takes the name items.
        Assert.Equal("PDC", dlookup("DataSourceType", "tbl_RptDataSource", "DataSourceName = 'items'"))
        ' Both loads see an items table, yet exactly one row may point at it, so the second load
        ' must not add a duplicate.
        Assert.Equal(1, CInt(dlookup("Count(*)", "tbl_RptDataSource", "TableQueryView = 'items'")))
        ' An empty log means neither load reported an error.
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub EachTypeOfSourceListsItsTablesAndIsSavedAsANewSource()
        SetPref("PDC", Db.ConnectionString())
        SetPref("SDC", AccessCnn())
        ' An existing source that the loop must leave unchanged, as checked after the loop.
        AddSource("Old", "DataSourceType", "ODBC", "DSN", "shop", "TableQueryView", "old")
        ' Each row holds the type, the control to fill before listing tables (empty for none) and
        ' the value to put in it.
        For Each type As String() In {({"Access", "DataSourceFileTextEdit", Mdb}), ({"PDC", "", ""}), ({"SDC", "", ""}), ({"Query Builder", "QBSQLTextEdit", "SELECT name FROM items"})}
            Dim f As frm_DataSourceB = NewSource()
            f.DataSourceNameTextEdit.EditValue = type(0) & " items"
            ' Choosing a type may raise prompts, so it runs under the answering timer.
            Answering(Sub(d)
                      End Sub, Sub() Choose(f, type(0)))
            If type(1) <> "" Then Control(f, type(1)).EditValue = type(2)
            Answering(Sub(d)
                      End Sub, Sub() Run(f, "TableQueryViewComboBoxEdit_Enter"))
            ' A query builder source has no table list; its SQL takes the place of a table.
            If type(0) <> "Query Builder" Then
                Assert.Contains("items", CType(f.TableQueryViewComboBoxEdit.Properties.DataSource, ArrayList).Cast(Of String))
                f.TableQueryViewComboBoxEdit.EditValue = "items"
            End If
            ' Closing the window is what saves the new source, as the lookups below show.
            f.Close()
            Assert.Equal(type(0), dlookup("DataSourceType", "tbl_RptDataSource", "DataSourceName = '" & type(0) & " items'"))
            If type(0) <> "Query Builder" Then Assert.Equal("items", dlookup("TableQueryView", "tbl_RptDataSource", "DataSourceName = '" & type(0) & " items'"))
        Next
        Assert.Equal(1, CInt(dlookup("Count(*)", "tbl_RptDataSource", "DataSourceName = 'Old' AND DataSourceType = 'ODBC' AND TableQueryView = 'old'")))
        Assert.Equal("", TestDb.Log(rdb))
        ' A source of no type is not made the PDC, so the stored PDC stays.
        Dim n As frm_DataSourceB = NewSource()
        Run(n, "btnSaveAsPDC_Click")
        n.Dispose()
        ' The stored PDC must still be the one set at the start of the test.
        Assert.Equal(Db.ConnectionString(), GetPref("PDC"))
    End Sub

    <Fact>
    Public Sub QueryBuiltThroughEachConnectionDialogIsSavedToTheSource()
        ' Each entry holds the handler that opens a connection dialog, the expected QBType, and
        ' the dialog's text-box values in order: the file for Access, or host, port, database and
        ' user for MySQL.
        For Each way As Object() In {New Object() {"connectToAccessDatabaseMenuItem_Click", "Access", New String() {Mdb}}, New Object() {"connectToMySQL_Click", "MySQL", New String() {"127.0.0.1", CStr(Db.Port), "shop", "any"}}}
            Dim f As frm_DataSourceB = NewSource()
            f.DataSourceNameTextEdit.EditValue = "QB " & way(1)
            Choose(f, "Query Builder")
            ' btnRunQB_Click shows the query builder modally; from its answer the connect handler
            ' shows the connection dialog, which is itself modal and so is answered on a later
            ' tick by the second branch.
            Answering(Sub(d)
                          If TypeOf d Is frm_QB Then
                              Run(d, way(0))
                              ' The builder lives in a private field and is reached by reflection.
                              Dim qb As ActiveDatabaseSoftware.ActiveQueryBuilder.QueryBuilder = d.GetType().GetField("_queryBuilder1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                              ' The colon marks :low as a parameter, which the next line expects
                              ' to be the only one.
                              qb.SQL = "SELECT name FROM items WHERE id > :low"
                              Assert.Equal(":low", Assert.Single(qb.Parameters).FullName)
                              ' Saving writes the SQL back to the source, and closing lets
                              ' btnRunQB_Click return.
                              Run(d, "MenuItemSaveToDataSource_Click")
                              d.Close()
                          ElseIf TypeOf d Is ConnectionFormBase Then
                              Connect(d, CType(way(2), String()))
                          End If
                      End Sub, Sub() Run(f, "btnRunQB_Click"))
            f.Close()
            ' The source records which kind of connection built its query, and keeps the SQL with
            ' its parameter unchanged.
            Assert.Equal(way(1), dlookup("QBType", "tbl_RptDataSource", "DataSourceName = 'QB " & way(1) & "'"))
            Assert.Equal("SELECT name FROM items WHERE id > :low", dlookup("QBSQL", "tbl_RptDataSource", "DataSourceName = 'QB " & way(1) & "'"))
        Next
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub ViewDataShowsTheRowsAndANamelessSourceIsRefused()
        ' Each array gives the type, then field name and value pairs; the query builder source
        ' runs its SQL through the MySQL connection, and the ODBC source uses the DSN the fixture
        ' wrote.
        For Each source As Object() In {({"Access", "DataSourceFile", Mdb, "TableQueryView", "items"}), ({"Query Builder", "QBType", "MySQL", "QBConnection", Db.ConnectionString(), "QBSQL", "SELECT * FROM items"}), ({"ODBC", "DSN", "shop", "TableQueryView", "items"})}
            ' DataSourceType is put before the remaining pairs.
            AddSource(CStr(source(0)) & " rows", New Object() {"DataSourceType", source(0)}.Concat(source.Skip(1)).ToArray)
            Dim v As New frm_ViewData
            v.Show(source(0) & " rows")
            ' Each source returns the five seeded rows.
            Assert.Equal(5, CType(v.GridControl1.DataSource, DataTable).Rows.Count)
            v.Dispose()
        Next
        ' A query builder source with no name is opened for viewing.
        Dim f As frm_DataSourceB = NewSource()
        Choose(f, "Query Builder")
        Run(f, "cmdViewData_Click")
        ' The refusal is looked for in the storage file's log.
        Assert.Contains("This datasource needs a name first", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub TestListsTheValuesOfTheSourceField()
        ' An Access source reading the items table of the SQLite file.
        Dim id As Integer = AddSource("Access items", "DataSourceType", "Access", "DataSourceFile", Mdb, "TableQueryView", "items")
        Dim f As New frm_Parameter
        f.Show(0)
        f.DataSourceIDComboBoxEdit.EditValue = id
        ' Entering the field combo loads the columns of the chosen source.
        Run(f, "DataSourceFieldComboBoxEdit_Enter")
        Assert.Contains("name", f.DataSourceFieldComboBoxEdit.Properties.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        f.DataSourceFieldComboBoxEdit.EditValue = "name"
        ' Entering the test list fills it with the values of the chosen field.
        Run(f, "TestList_Enter")
        ' The values come back in id order, apple to eggs.
        Assert.Equal({"apple", "bread", "cheese", "dates", "eggs"}, f.TestList.Properties.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray)
        f.Close()
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub NewSourceThenViewDataShowsItsRowsAndClosesTheSourceWindow()
        ' Each row holds the type, the control naming the data and its value: the file for Access,
        ' or the fixture's DSN for ODBC.
        For Each type As String() In {({"Access", "DataSourceFileTextEdit", Mdb}), ({"ODBC", "DSNTextEdit", "shop"})}
            Dim f As frm_DataSourceB = NewSource()
            f.DataSourceNameTextEdit.EditValue = type(0) & " new"
            Answering(Sub(d)
                      End Sub, Sub() Choose(f, type(0)))
            Control(f, type(1)).EditValue = type(2)
            Run(f, "TableQueryViewComboBoxEdit_Enter")
            f.TableQueryViewComboBoxEdit.EditValue = "items"
            ' Viewing data from the new source disposes the source window and leaves a viewer
            ' open, as checked below.
            Run(f, "cmdViewData_Click")
            Assert.True(f.IsDisposed)
            ' Single fails if an earlier round left a viewer open, so each round disposes its own.
            Dim v As frm_ViewData = Application.OpenForms.OfType(Of frm_ViewData).Single
            Assert.Equal(5, CType(v.GridControl1.DataSource, DataTable).Rows.Count)
            v.Dispose()
        Next
        Assert.Equal("", TestDb.Log(rdb))
    End Sub

    <Fact>
    Public Sub AFailedConnectionIsCorrectedInTheSameDialog()
        ' Each row gives the connect handler, a value that cannot connect and the right one: a
        ' missing file for Access, or an unknown DSN for ODBC.
        For Each way As String() In {({"connectToAccessDatabaseMenuItem_Click", Mdb & ".missing", Mdb}), ({"connectODBCMenuItem_Click", "nope", "shop"})}
            Dim f As frm_DataSourceB = NewSource()
            f.DataSourceNameTextEdit.EditValue = "QB " & way(0)
            Choose(f, "Query Builder")
            Dim cnn As String = Nothing
            Answering(Sub(d)
                          If TypeOf d Is frm_QB Then
                              Run(d, way(0))
                              ' The private connection string is read before the query builder
                              ' closes.
                              cnn = d.GetType().GetField("_strCNN", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                              d.Close()
                          ElseIf TypeOf d Is ConnectionFormBase Then
                              Dim closed As Boolean = False
                              ' Set if the dialog starts closing, so the next assert can tell
                              ' whether the failed attempt ended it.
                              AddHandler d.FormClosing, Sub() closed = True
                              Connect(d, way(1))
                              ' A failed attempt must keep the same dialog open for correction.
                              Assert.False(closed)
                              Connect(d, way(2))
                          End If
                      End Sub, Sub() Run(f, "btnRunQB_Click"))
            f.Close()
            ' The stored connection ends with the corrected value, for example "=shop" for the
            ' ODBC DSN.
            Assert.EndsWith("=" & way(2), cnn)
        Next
    End Sub
    <Fact>
    Public Sub AFailedExcelConnectionIsCorrectedInTheSameDialog()
        ' The workbook holds one sheet, Stock, with a single header cell.
        Dim book As String = Path.Combine(Path.GetDirectoryName(rdb), "shop.xlsx")
        Using wb As New ClosedXML.Excel.XLWorkbook
            wb.AddWorksheet("Stock").Cell(1, 1).Value = "name"
            wb.SaveAs(book)
        End Using
        Dim f As frm_DataSourceB = NewSource()
        Choose(f, "Query Builder")
        Dim tables As String() = Nothing
        Answering(Sub(d)
                      If TypeOf d Is frm_QB Then
                          Run(d, "ConnectToExcel_Click")
                          ' The tree's first root node lists the workbook's tables, and sheet
                          ' names come back with a trailing $.
                          tables = All(d).OfType(Of TreeView).Single.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray
                          d.Close()
                      ElseIf TypeOf d Is ExcelConnectionForm Then
                          Dim closed As Boolean = False
                          AddHandler d.FormClosing, Sub() closed = True
                          ' The ACE provider is the one that reads .xlsx files.
                          Find(Of DevExpress.XtraEditors.RadioGroup)(d, "SelectProvider").Controls.OfType(Of RadioButton).First(Function(b) b.Tag.Value = "ACE").Checked = True
                          For Each file As String In {book & ".missing", book}
                              Find(Of TextBox)(d, "ExcelFile").Text = file
                              Click(d, "Connect")
                              ' With the missing file, file = book is False and the dialog must
                              ' stay open (closed False); with the real file both are True.
                              Assert.Equal(file = book, closed)
                          Next
                      End If
                  End Sub, Sub() Run(f, "btnRunQB_Click"))
        f.Close()
        Assert.Equal({"Stock$"}, tables)
    End Sub
End Class
