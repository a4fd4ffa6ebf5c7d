' Hosts a visual SQL query builder that can be attached to SQL Server, Oracle, MySQL, Access,
' generic OLE DB or ODBC sources, keeps a text view of its SQL in step with it, and runs the
' current query into a grid when the data tab is selected. The connect paths share one pattern:
' build an ADO.NET connection from a string, attach it to the matching metadata provider, choose a
' syntax provider, then call RefreshMetadata. The string used is kept in _strCNN, which SaveData,
' the PDC and SDC menu handlers and the connection-string editor read back. Saved state goes to
' My.Settings under QBType, QBConnection, QBSQL and QBLayout, and frm_QB_Load reads the same keys,
' so the QBType strings written and matched must stay identical. NeedToSave is raised when the
' builder's SQL changes and cleared by SaveData; it drives the save prompt on closing.
Imports System.Data.SqlClient
Imports System.Data.OracleClient
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.IO

Imports MySql.Data.MySqlClient

Imports ActiveDatabaseSoftware.ActiveQueryBuilder

''' <summary>
''' Form that owns one queryBuilder1 instance and a fixed set of designer-created metadata and
''' syntax providers; every connect handler reuses those provider instances and only swaps the
''' Connection object on them, so at most one provider is attached to queryBuilder1 at a time.
''' </summary>
Public Class frm_QB

#Region "New Code"
    ''' <summary>
    ''' Set by queryBuilder1_SQLUpdated and cleared only by SaveData; frm_QB_FormClosing offers to
    ''' save only while it is True and the query text is not empty.
    ''' </summary>
    Dim NeedToSave As Boolean = False
    ''' <summary>
    ''' Connection string of the source most recently attached; every connect path writes it, and
    ''' SaveData, the PDC and SDC handlers and MenuConnectionString read it, because the provider's
    ''' own connection is not consulted when saving.
    ''' </summary>
    Dim _strCNN As String = ""

    ''' <summary>
    ''' Refreshing is skipped both when no provider has been attached yet and when the attached one
    ''' reports it is not connected, so the menu item does nothing rather than failing before a
    ''' connection exists.
    ''' </summary>
    Private Sub refreshMetadataMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshMetadataMenuItem.Click
        If queryBuilder1.MetadataProvider IsNot Nothing Then
            If queryBuilder1.MetadataProvider.Connected Then
                queryBuilder1.RefreshMetadata()
            End If
        End If
    End Sub
    Private Sub editMetadataMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editMetadataMenuItem.Click
        ' Opens the library's metadata editor on the builder's own container, passing the
        ' builder's current metadata filter so the editor applies the same filter the builder
        ' uses.
        QueryBuilder.EditMetadataContainer(queryBuilder1.MetadataContainer, False, queryBuilder1.MetadataFilter)
    End Sub
    Private Sub clearMetadataMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearMetadataMenuItem.Click
        ' Clearing empties the metadata container the builder draws tables and fields from, so it
        ' is guarded by a Yes/No confirmation; any answer other than Yes leaves the container
        ' untouched.
        If System.Windows.Forms.MessageBox.Show("Clear Metadata Container?", "Confirmation", System.Windows.Forms.MessageBoxButtons.YesNo) = DialogResult.Yes Then
            queryBuilder1.MetadataContainer.Clear()
        End If
    End Sub
    Private Sub loadFromXMLMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadFromXMLMenuItem.Click
        If openMetadataFileDialog.ShowDialog() = DialogResult.OK Then
            ' The file is loaded only when the dialog returns OK and the chosen path still exists,
            ' so a cancelled dialog or a vanished file leaves the current metadata as it was.
            If File.Exists(openMetadataFileDialog.FileName) Then
                queryBuilder1.MetadataContainer.LoadFromXMLFile(openMetadataFileDialog.FileName)
            End If
        End If
    End Sub
    Private Sub saveToXMLMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveToXMLMenuItem.Click
        If saveMetadataFileDialog.ShowDialog() = DialogResult.OK Then
            ' Cancelling or leaving the name empty writes nothing; otherwise the whole metadata
            ' container is written to the chosen XML file, which loadFromXMLMenuItem_Click can
            ' later read back.
            If saveMetadataFileDialog.FileName <> "" Then
                queryBuilder1.MetadataContainer.SaveToXMLFile(saveMetadataFileDialog.FileName)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the query builder library's About dialog.
    ''' </summary>
    Private Sub aboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        QueryBuilder.ShowAboutDialog()
    End Sub
    ''' <summary>
    ''' Keeps textBox1 showing the SQL produced by plainTextSQLBuilder1 each time that builder
    ''' reports a change; TextBox1_Leave carries edits in the opposite direction.
    ''' </summary>
    Private Sub plainTextSQLBuilder1_SQLUpdated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plainTextSQLBuilder1.SQLUpdated
        textBox1.Text = plainTextSQLBuilder1.SQL
    End Sub
    Private Sub connectToMSSQLServerMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectToMSSQLServerMenuItem.Click
        ' Using disposes the connection dialog when the block ends; its ConnectionString is read
        ' before that, while the dialog object is still alive.
        Using dialog As New Reporter.MSSQLConnectionForm()
            If dialog.ShowDialog() = DialogResult.OK Then
                ' Stored before the connection is built so that later saves and the
                ' connection-string editor see the same string the provider was given.
                _strCNN = dialog.ConnectionString

                mssqlMetadataProvider1.Connection = New SqlConnection(_strCNN)
                queryBuilder1.MetadataProvider = mssqlMetadataProvider1
                queryBuilder1.SyntaxProvider = MssqlSyntaxProvider1
                ' RefreshMetadata comes last, after both providers are set, so the table list is
                ' read through the new connection and interpreted with the SQL Server syntax.
                queryBuilder1.RefreshMetadata()
            End If
        End Using
    End Sub

    Private Sub connectToOracleServerMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectToOracleServerMenuItem.Click
        Using dialog As New Reporter.OracleConnectionForm()
            If dialog.ShowDialog() = DialogResult.OK Then
                _strCNN = dialog.ConnectionString

                ' Same sequence as the SQL Server handler, but with an OracleConnection, the
                ' Oracle metadata provider and the Oracle syntax provider.
                oracleMetadataProvider1.Connection = New OracleConnection(_strCNN)
                queryBuilder1.MetadataProvider = oracleMetadataProvider1
                queryBuilder1.SyntaxProvider = oracleSyntaxProvider1
                queryBuilder1.RefreshMetadata()
            End If
        End Using
    End Sub

    Private Sub connectToAccessDatabaseMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectToAccessDatabaseMenuItem.Click
        Using dialog As New Reporter.AccessConnectionForm()
            If dialog.ShowDialog() = DialogResult.OK Then
                _strCNN = dialog.ConnectionString

                ' Access files are reached through the OLE DB metadata provider, but paired with
                ' the Access syntax provider; SaveData relies on that pairing to record the type
                ' as Access rather than OLEDB.
                oledbMetadataProvider1.Connection = New OleDbConnection(_strCNN)
                queryBuilder1.MetadataProvider = oledbMetadataProvider1
                queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
                queryBuilder1.RefreshMetadata()
            End If
        End Using
    End Sub
    Private Sub connectOleDbMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectOleDbMenuItem.Click
        Using dialog As New Reporter.OLEDBConnectionForm()
            If dialog.ShowDialog() = DialogResult.OK Then
                _strCNN = dialog.ConnectionString

                ' Shares oledbMetadataProvider1 with the Access, Outlook, Excel and file-based
                ' handlers, so connecting here replaces whichever OLE DB connection was attached
                ' before; the universal syntax provider marks it as generic OLE DB for SaveData.
                oledbMetadataProvider1.Connection = New OleDbConnection(_strCNN)
                queryBuilder1.MetadataProvider = oledbMetadataProvider1
                queryBuilder1.SyntaxProvider = universalSyntaxProvider1

                queryBuilder1.RefreshMetadata()

                ' warn, that the universal syntax provider cann't provide support for
                ' different database functions
                WarnAboutUniversalSyntaxProvider()

            End If
        End Using
    End Sub

    Private Sub connectODBCMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectODBCMenuItem.Click
        Using dialog As New Reporter.ODBCConnectionForm()
            If dialog.ShowDialog() = DialogResult.OK Then
                _strCNN = dialog.ConnectionString

                ' Generic ODBC source: ODBC metadata provider with the universal syntax provider,
                ' the same pairing LoadConnection and frm_QB_Load use for the ODBC type.
                odbcMetadataProvider1.Connection = New OdbcConnection(_strCNN)
                queryBuilder1.MetadataProvider = odbcMetadataProvider1
                queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                queryBuilder1.RefreshMetadata()

                ' warn, that the universal syntax provider cann't provide support for
                ' different database functions
                WarnAboutUniversalSyntaxProvider()
            End If
        End Using
    End Sub
    Private Sub ConnectToOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToOutlook.Click
        ' Uses the generic OLE DB pairing with the universal syntax provider, but unlike the OLE
        ' DB and ODBC handlers it does not call WarnAboutUniversalSyntaxProvider, so no warning
        ' panel appears.
        Using dialog As New Reporter.OutlookConnectionForm()
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                _strCNN = dialog.ConnectionString
                oledbMetadataProvider1.Connection = New OleDb.OleDbConnection(_strCNN)
                queryBuilder1.MetadataProvider = oledbMetadataProvider1
                queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                queryBuilder1.RefreshMetadata()
            End If
        End Using
    End Sub

    Private Sub ConnectToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToExcel.Click
        ' Same pairing as the Outlook handler; SaveData will record this connection as OLEDB
        ' because the syntax provider is not the Access one.
        Using dialog As New Reporter.ExcelConnectionForm()
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                _strCNN = dialog.ConnectionString
                oledbMetadataProvider1.Connection = New OleDb.OleDbConnection(_strCNN)
                queryBuilder1.MetadataProvider = oledbMetadataProvider1
                queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                queryBuilder1.RefreshMetadata()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Handler for eventMetadataProvider1, which gets its metadata from these events instead of a
    ''' database; it reports three fixed tables, each as a database.schema.table name that the
    ''' library parses.
    ''' </summary>
    Private Sub EventMetadataProvider1_GetTables(ByVal sender As BaseMetadataProvider, ByVal databaseObjects As SQLQualifiedNameList) Handles eventMetadataProvider1.GetTables
        databaseObjects.Add("my_database.my_schema.Customers")
        databaseObjects.Add("my_database.my_schema.Locations")
        databaseObjects.Add("my_database.my_schema.Orders")
    End Sub

    ''' <summary>
    ''' Reports a single fixed view; its fields come from the MyCustomers branch of
    ''' EventMetadataProvider1_GetFields.
    ''' </summary>
    Private Sub EventMetadataProvider1_GetViews(ByVal sender As BaseMetadataProvider, ByVal databaseObjects As SQLQualifiedNameList) Handles eventMetadataProvider1.GetViews
        databaseObjects.Add("my_database.my_schema.MyCustomers")
    End Sub

    ''' <summary>
    ''' Called per object; fields are chosen by exact comparison of the object's full name against
    ''' the names listed in GetTables and GetViews, so an object whose name matches none of them
    ''' gets no fields.
    ''' </summary>
    Private Sub EventMetadataProvider1_GetFields(ByVal sender As BaseMetadataProvider, ByVal obj As MetadataObject) Handles eventMetadataProvider1.GetFields
        If obj.FullNameStr = "my_database.my_schema.Customers" Then
            obj.Fields.AddField("ID")
            obj.Fields.AddField("Name")
            obj.Fields.AddField("Location")
        ElseIf obj.FullNameStr = "my_database.my_schema.Locations" Then
            obj.Fields.AddField("ID")
            obj.Fields.AddField("Name")
        ElseIf obj.FullNameStr = "my_database.my_schema.Orders" Then
            obj.Fields.AddField("ID")
            obj.Fields.AddField("CustomerRef")
            obj.Fields.AddField("Sum")
        ElseIf obj.FullNameStr = "my_database.my_schema.MyCustomers" Then
            obj.Fields.AddField("ID")
            obj.Fields.AddField("Name")
        End If
    End Sub

    ''' <summary>
    ''' Declares two fixed parent-child links: Customers.ID to Orders.CustomerRef and Locations.ID
    ''' to Customers.Location. Each relation is added to the parent object, with the key field on
    ''' the parent and the child table and field given by name.
    ''' </summary>
    Private Sub EventMetadataProvider1_GetRelations(ByVal sender As BaseMetadataProvider, ByVal obj As MetadataObject) Handles eventMetadataProvider1.GetRelations
        If obj.FullNameStr = "my_database.my_schema.Customers" Then
            Dim relation As MetadataRelation = obj.Relations.Add()
            relation.KeyFields.Add("ID")
            relation.ChildTable.Parse("my_database.my_schema.Orders")
            relation.ChildFields.Add("CustomerRef")
        ElseIf obj.FullNameStr = "my_database.my_schema.Locations" Then
            Dim relation As MetadataRelation = obj.Relations.Add()
            relation.KeyFields.Add("ID")
            relation.ChildTable.Parse("my_database.my_schema.Customers")
            relation.ChildFields.Add("Location")
        End If
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBox1.Leave
        ' Acts only when the user edited the text, so leaving after an unedited visit does not
        ' re-parse SQL that came from plainTextSQLBuilder1_SQLUpdated.
        If textBox1.Modified Then
            Try
                ' Assigning SQL makes the builder parse the text; a parse failure raises an
                ' exception, which is shown in a message box while the builder keeps its previous
                ' query.
                queryBuilder1.SQL = textBox1.Text
            Catch ex As System.Exception
                System.Windows.Forms.MessageBox.Show(ex.Message, "Parsing error")
            End Try
            ' Cleared even after a parse error, so the same unparsable text is not re-parsed on
            ' the next Leave unless the user edits it again.
            textBox1.Modified = False
        End If
    End Sub

    Private Sub TabControl1_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tabControl1.Selected
        ' Moving focus onto the builder and pumping pending messages lets textBox1's Leave handler
        ' run first if the text box had focus, so edits typed there reach queryBuilder1.SQL before
        ' the query below is built from it.
        queryBuilder1.Focus()
        System.Windows.Forms.Application.DoEvents()
        If e.TabPage Is tabPageData Then
            ' Cleared before running, so a failed query or an unsupported provider leaves the grid
            ' empty instead of showing an older result.
            dataGridView1.DataSource = Nothing
            If Not queryBuilder1.MetadataProvider Is Nothing Then
                If queryBuilder1.MetadataProvider.Connected Then
                    ' Each supported provider type has its own branch because the command,
                    ' parameter and adapter classes differ per ADO.NET client; a provider matching
                    ' none of the branches runs nothing.
                    If TypeOf queryBuilder1.MetadataProvider Is MSSQLMetadataProvider Then
                        ' The command is created from the provider's own connection and cast to
                        ' the client type this branch handles; the TypeOf test just above decides
                        ' which cast is used.
                        Dim sqlCmd As SqlCommand = DirectCast(queryBuilder1.MetadataProvider.Connection.CreateCommand(), SqlClient.SqlCommand)
                        ' Allows the query up to 30 seconds before the client gives up.
                        sqlCmd.CommandTimeout = 30
                        sqlCmd.CommandText = queryBuilder1.SQL
                        If queryBuilder1.Parameters.Count > 0 Then
                            ' One parameter object per builder parameter, carrying only the name
                            ' and DbType; no value is set here, and the dialog below receives both
                            ' the builder's parameter list and the command.
                            For i As Integer = 0 To queryBuilder1.Parameters.Count - 1
                                Dim parameter As SqlParameter = New SqlParameter()
                                parameter.ParameterName = queryBuilder1.Parameters(i).FullName
                                parameter.DbType = queryBuilder1.Parameters(i).DataType
                                sqlCmd.Parameters.Add(parameter)
                            Next i
                            ' The dialog is modal and disposed when closed; the command is
                            ' executed afterwards as it stands, whatever the dialog returns.
                            Using paramsFrm As QueryParametersForm = New QueryParametersForm(queryBuilder1.Parameters, sqlCmd)
                                paramsFrm.ShowDialog()
                            End Using
                        End If
                        Dim sqlDA As SqlDataAdapter = New SqlDataAdapter(sqlCmd)
                        Dim dataSet As DataSet = New DataSet()
                        Try
                            ' Fill opens the connection if it is closed and puts the rows into a
                            ' table named QueryResult, which is then looked up by that name for
                            ' the grid; any error is reported and the grid stays empty.
                            sqlDA.Fill(dataSet, "QueryResult")
                            dataGridView1.DataSource = dataSet.Tables("QueryResult")
                        Catch ex As System.Exception
                            System.Windows.Forms.MessageBox.Show(ex.Message, "SQL query error")
                        End Try
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is OracleMetadataProvider Then
                        ' Oracle branch: same steps as the SQL Server branch with OracleCommand,
                        ' OracleParameter and OracleDataAdapter.
                        Dim oracleCmd As OracleCommand = DirectCast(queryBuilder1.MetadataProvider.Connection.CreateCommand(), OracleCommand)
                        oracleCmd.CommandTimeout = 30
                        oracleCmd.CommandText = queryBuilder1.SQL
                        If queryBuilder1.Parameters.Count > 0 Then
                            For i As Integer = 0 To queryBuilder1.Parameters.Count - 1
                                Dim parameter As OracleParameter = New OracleParameter()
                                parameter.ParameterName = queryBuilder1.Parameters(i).FullName
                                parameter.DbType = queryBuilder1.Parameters(i).DataType
                                oracleCmd.Parameters.Add(parameter)
                            Next i
                            Using paramsFrm As QueryParametersForm = New QueryParametersForm(queryBuilder1.Parameters, oracleCmd)
                                paramsFrm.ShowDialog()
                            End Using
                        End If
                        Dim oracleDA As OracleDataAdapter = New OracleDataAdapter(oracleCmd)
                        Dim dataSet As DataSet = New DataSet()
                        Try
                            oracleDA.Fill(dataSet, "QueryResult")
                            dataGridView1.DataSource = dataSet.Tables("QueryResult")
                        Catch ex As System.Exception
                            System.Windows.Forms.MessageBox.Show(ex.Message, "SQL query error")
                        End Try
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is OLEDBMetadataProvider Then
                        ' OLE DB branch, also used for Access, Outlook, Excel, CSV folders and the
                        ' report files, since all of them attach oledbMetadataProvider1.
                        Dim oledbCmd As OleDbCommand = DirectCast(queryBuilder1.MetadataProvider.Connection.CreateCommand(), OleDbCommand)
                        oledbCmd.CommandTimeout = 30
                        oledbCmd.CommandText = queryBuilder1.SQL
                        If queryBuilder1.Parameters.Count > 0 Then
                            For i As Integer = 0 To queryBuilder1.Parameters.Count - 1
                                Dim parameter As OleDbParameter = New OleDbParameter()
                                parameter.ParameterName = queryBuilder1.Parameters(i).FullName
                                parameter.DbType = queryBuilder1.Parameters(i).DataType
                                oledbCmd.Parameters.Add(parameter)
                            Next i
                            Using paramsFrm As QueryParametersForm = New QueryParametersForm(queryBuilder1.Parameters, oledbCmd)
                                paramsFrm.ShowDialog()
                            End Using
                        End If
                        Dim oledbDA As OleDbDataAdapter = New OleDbDataAdapter(oledbCmd)
                        Dim dataSet As DataSet = New DataSet()
                        Try
                            oledbDA.Fill(dataSet, "QueryResult")
                            dataGridView1.DataSource = dataSet.Tables("QueryResult")
                        Catch ex As System.Exception
                            System.Windows.Forms.MessageBox.Show(ex.Message, "SQL query error")
                        End Try
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is ODBCMetadataProvider Then
                        ' ODBC branch: same steps using OdbcCommand, OdbcParameter and
                        ' OdbcDataAdapter.
                        Dim odbcCmd As OdbcCommand = DirectCast(queryBuilder1.MetadataProvider.Connection.CreateCommand(), OdbcCommand)
                        odbcCmd.CommandTimeout = 30
                        odbcCmd.CommandText = queryBuilder1.SQL
                        If queryBuilder1.Parameters.Count > 0 Then
                            For i As Integer = 0 To queryBuilder1.Parameters.Count - 1
                                Dim parameter As OdbcParameter = New OdbcParameter()
                                parameter.ParameterName = queryBuilder1.Parameters(i).FullName
                                parameter.DbType = queryBuilder1.Parameters(i).DataType
                                odbcCmd.Parameters.Add(parameter)
                            Next i
                            Using paramsFrm As QueryParametersForm = New QueryParametersForm(queryBuilder1.Parameters, odbcCmd)
                                paramsFrm.ShowDialog()
                            End Using
                        End If
                        Dim odbcDA As OdbcDataAdapter = New OdbcDataAdapter(odbcCmd)
                        Dim dataSet As DataSet = New DataSet()
                        Try
                            odbcDA.Fill(dataSet, "QueryResult")
                            dataGridView1.DataSource = dataSet.Tables("QueryResult")
                        Catch ex As System.Exception
                            System.Windows.Forms.MessageBox.Show(ex.Message, "SQL query error")
                        End Try
                        ' MySQL
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is MySQLMetadataProvider Then
                        ' MySQL branch, using the MySql.Data client classes; otherwise the steps
                        ' match the other branches.
                        Dim mySQLCmd As MySqlCommand = DirectCast(queryBuilder1.MetadataProvider.Connection.CreateCommand(), MySqlCommand)
                        mySQLCmd.CommandTimeout = 30
                        mySQLCmd.CommandText = queryBuilder1.SQL
                        If queryBuilder1.Parameters.Count > 0 Then
                            For i As Integer = 0 To queryBuilder1.Parameters.Count - 1
                                Dim parameter As MySqlParameter = New MySqlParameter()
                                parameter.ParameterName = queryBuilder1.Parameters(i).FullName
                                parameter.DbType = queryBuilder1.Parameters(i).DataType
                                mySQLCmd.Parameters.Add(parameter)
                            Next i
                            Using paramsFrm As QueryParametersForm = New QueryParametersForm(queryBuilder1.Parameters, mySQLCmd)
                                paramsFrm.ShowDialog()
                            End Using
                        End If
                        Dim mySQLDA As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter(mySQLCmd)
                        Dim dataSet As DataSet = New DataSet()
                        Try
                            mySQLDA.Fill(dataSet, "QueryResult")
                            dataGridView1.DataSource = dataSet.Tables("QueryResult")
                        Catch ex As System.Exception
                            System.Windows.Forms.MessageBox.Show(ex.Message, "SQL query error")
                        End Try

                    End If
                End If
            End If
        End If
    End Sub

    Private Sub propertiesMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles propertiesMenuItem.Click
        ' Opens the builder properties dialog with a fixed flag value cast to
        ' QueryBuilderProperties, with plainTextSQLBuilder1 as the builder it works on.
        ShowCustomProperties("Query Builder Properties", CType(7, QueryBuilderProperties), plainTextSQLBuilder1)
        ' Checked after the modal dialog closes, so the warning reflects whichever syntax provider
        ' is attached at that point.
        WarnAboutUniversalSyntaxProvider()
    End Sub

    ''' <summary>
    ''' Wraps the properties dialog so it is always disposed after ShowDialog returns; the title,
    ''' flags and SQL builder are passed straight through.
    ''' </summary>
    Private Sub ShowCustomProperties(ByVal Title As String, ByVal flags As QueryBuilderProperties, ByVal builder As BaseSQLBuilder)
        Using dlg As New QueryBuilderPropertiesForm(queryBuilder1, Title, flags, builder)
            dlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Builds a plain-text report from the builder's statistics in three sections: used objects,
    ''' used columns and output expressions. Each section header carries its count, for example
    ''' "Used Objects (2): " followed by one qualified name per line.
    ''' </summary>
    Private Sub queryStatisticsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim S As String = ""
        Dim statistics As QueryStatistics = queryBuilder1.QueryStatistics
        'used objects
        S = "Used Objects (" + statistics.UsedDatabaseObjects.Count.ToString() + "): " + vbCrLf
        ' An empty list still prints its header with a count of 0 and no lines below it.
        For i As Integer = 0 To statistics.UsedDatabaseObjects.Count - 1
            S = S + vbCrLf + statistics.UsedDatabaseObjects(i).FullName.QualifiedName
        Next
        'used columns
        S += vbCrLf + vbCrLf + "Used Columns (" + statistics.UsedDatabaseObjectColumns.Count.ToString() + "): " + vbCrLf
        For i As Integer = 0 To statistics.UsedDatabaseObjectColumns.Count - 1
            S = S + vbCrLf + statistics.UsedDatabaseObjectColumns(i).FullName.QualifiedName
        Next
        'output columns
        S = S + vbCrLf + vbCrLf + "Output Expressions (" + statistics.OutputColumns.Count.ToString() + "): " + vbCrLf
        For i As Integer = 0 To statistics.OutputColumns.Count - 1
            ' Output columns are listed by their expression text rather than by a qualified name.
            S = S + vbCrLf + statistics.OutputColumns(i).Expression
        Next
        ' The finished text is placed in the dialog's text box before it is shown modally; the
        ' dialog is disposed on exit.
        Using frm As New QueryStatisticsForm()
            frm.textBox.Text = S
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub WarnAboutUniversalSyntaxProvider()
        ' Acts only when the universal syntax provider is attached, so calling it after a
        ' connection with a specific syntax provider does nothing.
        If TypeOf queryBuilder1.SyntaxProvider Is UniversalSyntaxProvider Then
            panel1.Visible = True
            ' A new timer is created on every call and handed to TimerEvent, which stops and
            ' disposes it, so each call owns its own 10,000 ms (10 second) timer. Called at 0 s
            ' and again at 4 s, the panel is hidden at 10 s by the first timer, and the second
            ' only hides it again at 14 s.
            Dim tmr As New Timer()
            AddHandler tmr.Tick, AddressOf TimerEvent
            tmr.Interval = 10000
            tmr.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs once per timer: hides the warning panel, then stops and disposes the timer that raised
    ''' the tick, taken from sender, so no other timer is affected.
    ''' </summary>
    Private Sub TimerEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.panel1.Visible = False
        CType(sender, Timer).Stop()
        CType(sender, Timer).Dispose()
    End Sub



    Private Sub frm_QB_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The save prompt appears only when the SQL changed since the last save and the query text
        ' is not empty; answering No still lets the form close.
        If NeedToSave And queryBuilder1.SQL <> "" Then
            If veltenorUtil.sfp_msgbox("Do you want to save your Query?", MsgBoxStyle.YesNo, "Confirm Save") = MsgBoxResult.Yes Then
                SaveData()
            End If
        End If
        ' From here on errors are ignored, so closing succeeds even when no provider is attached
        ' and reading its Connection raises an exception.
        On Error Resume Next
        queryBuilder1.MetadataProvider.Connection.Close()
    End Sub

    ''' <summary>
    ''' Restores the last saved query when a QBType was stored: builds the matching connection from
    ''' QBConnection, attaches the providers, restores layout and SQL text, then refreshes metadata.
    ''' The type strings must match those SaveData writes.
    ''' </summary>
    Private Sub frm_QB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.QBType <> "" Then
            Select Case My.Settings.QBType
                Case "Access"
                    oledbMetadataProvider1.Connection = New OleDbConnection(My.Settings.QBConnection)
                    queryBuilder1.MetadataProvider = oledbMetadataProvider1
                    queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
                    ' LayoutSQL and SQL are assigned before RefreshMetadata in every case, so the
                    ' restored query and its layout are in place before the metadata is reloaded.
                    queryBuilder1.LayoutSQL = My.Settings.QBLayout
                    queryBuilder1.SQL = My.Settings.QBSQL
                    queryBuilder1.RefreshMetadata()
                Case "MSSQL"
                    mssqlMetadataProvider1.Connection = New SqlConnection(My.Settings.QBConnection)
                    queryBuilder1.MetadataProvider = mssqlMetadataProvider1
                    queryBuilder1.SyntaxProvider = MssqlSyntaxProvider1
                    queryBuilder1.LayoutSQL = My.Settings.QBLayout
                    queryBuilder1.SQL = My.Settings.QBSQL
                    queryBuilder1.RefreshMetadata()
                Case "Oracle"
                    oracleMetadataProvider1.Connection = New OracleConnection(My.Settings.QBConnection)
                    queryBuilder1.MetadataProvider = oracleMetadataProvider1
                    queryBuilder1.SyntaxProvider = oracleSyntaxProvider1
                    queryBuilder1.LayoutSQL = My.Settings.QBLayout
                    queryBuilder1.SQL = My.Settings.QBSQL
                    queryBuilder1.RefreshMetadata()
                Case "OLEDB"
                    oledbMetadataProvider1.Connection = New OleDbConnection(My.Settings.QBConnection)
                    queryBuilder1.MetadataProvider = oledbMetadataProvider1
                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                    queryBuilder1.LayoutSQL = My.Settings.QBLayout
                    queryBuilder1.SQL = My.Settings.QBSQL
                    queryBuilder1.RefreshMetadata()
                Case "ODBC"
                    odbcMetadataProvider1.Connection = New OdbcConnection(My.Settings.QBConnection)
                    queryBuilder1.MetadataProvider = odbcMetadataProvider1
                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                    queryBuilder1.LayoutSQL = My.Settings.QBLayout
                    queryBuilder1.SQL = My.Settings.QBSQL
                    queryBuilder1.RefreshMetadata()
                Case "MySQL"
                    MySQLMetadataProvider1.Connection = New MySql.Data.MySqlClient.MySqlConnection(My.Settings.QBConnection)
                    queryBuilder1.MetadataProvider = MySQLMetadataProvider1
                    queryBuilder1.SyntaxProvider = MySQLSyntaxProvider1
                    queryBuilder1.LayoutSQL = My.Settings.QBLayout
                    queryBuilder1.SQL = My.Settings.QBSQL
                    queryBuilder1.RefreshMetadata()
            End Select
            ' Assigned whenever QBType is not empty, even when it matches no case above and no
            ' provider was attached.
            _strCNN = My.Settings.QBConnection
        End If
    End Sub

    ''' <summary>
    ''' Explicit save; unlike the closing prompt it does not check NeedToSave.
    ''' </summary>
    Private Sub MenuItemSaveToDataSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveToDataSource.Click
        SaveData()
    End Sub

    ''' <summary>
    ''' Any change the builder reports, whether from the designer, the text box or a load, marks the
    ''' query as unsaved.
    ''' </summary>
    Private Sub queryBuilder1_SQLUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles queryBuilder1.SQLUpdated
        NeedToSave = True
    End Sub

    ''' <summary>
    ''' Saves the current connection, query and layout to My.Settings, but only when a provider is
    ''' attached and connected. The QBType recorded comes from the provider's type, and the OLE DB
    ''' provider is split into Access or OLEDB by the attached syntax provider, matching how the
    ''' connect handlers pair them.
    ''' </summary>
    Private Sub SaveData()
        If queryBuilder1.MetadataProvider IsNot Nothing Then
            If queryBuilder1.MetadataProvider.Connected Then
                If TypeOf queryBuilder1.MetadataProvider Is MSSQLMetadataProvider Then
                    My.Settings.QBType = "MSSQL"
                ElseIf TypeOf queryBuilder1.MetadataProvider Is MySQLMetadataProvider Then
                    My.Settings.QBType = "MySQL"
                ElseIf TypeOf queryBuilder1.MetadataProvider Is OracleMetadataProvider Then
                    My.Settings.QBType = "Oracle"
                ElseIf TypeOf queryBuilder1.MetadataProvider Is OLEDBMetadataProvider Then
                    If TypeOf queryBuilder1.SyntaxProvider Is MSAccessSyntaxProvider Then
                        My.Settings.QBType = "Access"
                    Else
                        My.Settings.QBType = "OLEDB"
                    End If
                ElseIf TypeOf queryBuilder1.MetadataProvider Is ODBCMetadataProvider Then
                    My.Settings.QBType = "ODBC"
                End If
                ' InStr returns 0 when the text is absent, compared case-insensitively but with
                ' the spacing exactly as written; for example "DSN=Sales" becomes
                ' "DSN=Sales;Persist Security Info = True", while a string already holding that
                ' text is kept as it is.
                If InStr(_strCNN, "Persist Security Info = True", CompareMethod.Text) = 0 Then _strCNN &= ";Persist Security Info = True"

                My.Settings.QBConnection = _strCNN
                My.Settings.QBSQL = queryBuilder1.SQL
                My.Settings.QBLayout = queryBuilder1.LayoutSQL
            End If
        End If

        ' Reset even when nothing was written because no connected provider was attached, so the
        ' closing prompt will not repeat for the same changes.
        NeedToSave = False
    End Sub

    ''' <summary>
    ''' Records the current connection as the preferred data connection under the PDC and PDCType
    ''' preferences, which MenuLoadPDC_Click reads back. The provider type mapping is the same as in
    ''' SaveData and also overwrites My.Settings.QBType as a side effect.
    ''' </summary>
    Private Sub MenuSaveAsPDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSaveAsPDC.Click
        If veltenorUtil.sfp_msgbox("Would you like to save this connection as the preferred data connection?", MsgBoxStyle.YesNo, "Save PDC preference?") = MsgBoxResult.Yes Then
            If queryBuilder1.MetadataProvider IsNot Nothing Then
                If queryBuilder1.MetadataProvider.Connected Then
                    If TypeOf queryBuilder1.MetadataProvider Is MSSQLMetadataProvider Then
                        My.Settings.QBType = "MSSQL"
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is MySQLMetadataProvider Then
                        My.Settings.QBType = "MySQL"
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is OracleMetadataProvider Then
                        My.Settings.QBType = "Oracle"
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is OLEDBMetadataProvider Then
                        If TypeOf queryBuilder1.SyntaxProvider Is MSAccessSyntaxProvider Then
                            My.Settings.QBType = "Access"
                        Else
                            My.Settings.QBType = "OLEDB"
                        End If
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is ODBCMetadataProvider Then
                        My.Settings.QBType = "ODBC"
                    End If
                    ' The stored type string is the one just written to QBType, so LoadConnection
                    ' later takes its exact-match branch for this connection instead of guessing
                    ' from the string.
                    veltenorUtil.SetPref("PDC", _strCNN, "Data", "Preferred Data Connection")
                    veltenorUtil.SetPref("PDCType", My.Settings.QBType, "Data", "Preferred Data Connection Type")
                    veltenorUtil.ChangePDCReportDesignConnections()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as MenuSaveAsPDC_Click but for the secondary connection: writes the SDC and SDCType
    ''' preferences, which MenuLoadSDC_Click reads back.
    ''' </summary>
    Private Sub MenuSaveAsSDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSaveAsSDC.Click
        If veltenorUtil.sfp_msgbox("Would you like to save this connection as the secondary data connection?", MsgBoxStyle.YesNo, "Save SDC preference?") = MsgBoxResult.Yes Then
            If queryBuilder1.MetadataProvider IsNot Nothing Then
                If queryBuilder1.MetadataProvider.Connected Then
                    If TypeOf queryBuilder1.MetadataProvider Is MSSQLMetadataProvider Then
                        My.Settings.QBType = "MSSQL"
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is MySQLMetadataProvider Then
                        My.Settings.QBType = "MySQL"
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is OracleMetadataProvider Then
                        My.Settings.QBType = "Oracle"
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is OLEDBMetadataProvider Then
                        If TypeOf queryBuilder1.SyntaxProvider Is MSAccessSyntaxProvider Then
                            My.Settings.QBType = "Access"
                        Else
                            My.Settings.QBType = "OLEDB"
                        End If
                    ElseIf TypeOf queryBuilder1.MetadataProvider Is ODBCMetadataProvider Then
                        My.Settings.QBType = "ODBC"
                    End If
                    veltenorUtil.SetPref("SDC", _strCNN, "Data", "Secondary Data Connection")
                    veltenorUtil.SetPref("SDCType", My.Settings.QBType, "Data", "Secondary Data Connection Type")
                    veltenorUtil.ChangeSDCReportDesignConnections()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both preferences default to an empty string when absent; LoadConnection then does nothing if
    ''' the connection string is empty.
    ''' </summary>
    Private Sub MenuLoadPDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLoadPDC.Click
        LoadConnection(veltenorUtil.GetPref("PDC", ""), veltenorUtil.GetPref("PDCType", ""))
    End Sub

    Private Sub MenuLoadSDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLoadSDC.Click
        LoadConnection(veltenorUtil.GetPref("SDC", ""), veltenorUtil.GetPref("SDCType", ""))
    End Sub

    ''' <summary>
    ''' Attaches a stored connection. With a known type the provider pair is chosen by exact match
    ''' of strType; with an empty type it is guessed from keywords in the string. Either way an
    ''' empty strCNN changes nothing, including _strCNN.
    ''' </summary>
    Private Sub LoadConnection(ByVal strCNN As String, ByVal strType As String)
        If strType = "" Then
            If strCNN <> "" Then
                ' Tests run in order and the first hit wins, all case-insensitive.
                ' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\r.mdb" matches Jet and mdb here
                ' and never reaches the later OLEDB test, even though it also contains that word.
                If InStr(strCNN, "Jet", CompareMethod.Text) > 0 And InStr(strCNN, "mdb", CompareMethod.Text) > 0 Then
                    oledbMetadataProvider1.Connection = New OleDbConnection(strCNN)
                    queryBuilder1.MetadataProvider = oledbMetadataProvider1
                    queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf InStr(strCNN, "SQLServer", CompareMethod.Text) > 0 Then
                    mssqlMetadataProvider1.Connection = New SqlConnection(strCNN)
                    queryBuilder1.MetadataProvider = mssqlMetadataProvider1
                    queryBuilder1.SyntaxProvider = MssqlSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf InStr(strCNN, "Oracle", CompareMethod.Text) > 0 Then
                    oracleMetadataProvider1.Connection = New OracleConnection(strCNN)
                    queryBuilder1.MetadataProvider = oracleMetadataProvider1
                    queryBuilder1.SyntaxProvider = oracleSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf InStr(strCNN, "ODBC", CompareMethod.Text) > 0 Then
                    odbcMetadataProvider1.Connection = New OdbcConnection(strCNN)
                    queryBuilder1.MetadataProvider = odbcMetadataProvider1
                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf InStr(strCNN, "OLEDB", CompareMethod.Text) > 0 Then
                    oledbMetadataProvider1.Connection = New OleDbConnection(strCNN)
                    queryBuilder1.MetadataProvider = oledbMetadataProvider1
                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf InStr(strCNN, "DSN", CompareMethod.Text) > 0 Then
                    odbcMetadataProvider1.Connection = New OdbcConnection(strCNN)
                    queryBuilder1.MetadataProvider = odbcMetadataProvider1
                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                End If
                ' Stored even when no keyword matched and no provider was changed, so _strCNN can
                ' then differ from the attached connection.
                _strCNN = strCNN
            End If
        Else
            ' Type strings here are the same ones SaveData and the PDC and SDC handlers write; an
            ' unknown type attaches nothing but still updates _strCNN below.
            If strCNN <> "" Then
                If strType = "Access" Then
                    oledbMetadataProvider1.Connection = New OleDbConnection(strCNN)
                    queryBuilder1.MetadataProvider = oledbMetadataProvider1
                    queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf strType = "MSSQL" Then
                    mssqlMetadataProvider1.Connection = New SqlConnection(strCNN)
                    queryBuilder1.MetadataProvider = mssqlMetadataProvider1
                    queryBuilder1.SyntaxProvider = MssqlSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf strType = "Oracle" Then
                    oracleMetadataProvider1.Connection = New OracleConnection(strCNN)
                    queryBuilder1.MetadataProvider = oracleMetadataProvider1
                    queryBuilder1.SyntaxProvider = oracleSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf strType = "MySQL" Then
                    MySQLMetadataProvider1.Connection = New MySqlConnection(strCNN)
                    queryBuilder1.MetadataProvider = MySQLMetadataProvider1
                    queryBuilder1.SyntaxProvider = MySQLSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf strType = "ODBC" Then
                    odbcMetadataProvider1.Connection = New OdbcConnection(strCNN)
                    queryBuilder1.MetadataProvider = odbcMetadataProvider1
                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                ElseIf strType = "OLEDB" Then
                    oledbMetadataProvider1.Connection = New OleDbConnection(strCNN)
                    queryBuilder1.MetadataProvider = oledbMetadataProvider1
                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                    queryBuilder1.RefreshMetadata()
                End If
                _strCNN = strCNN
            End If
        End If
    End Sub

    Private Sub MenuConnectionString_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuConnectionString.Click
        ' Any error in this handler, including one raised because no provider is attached, jumps
        ' to ErrHndlr and is shown in a message box.
        On Error GoTo ErrHndlr
        ' dim a object to contain the old connection string
        Dim OldString As String = _strCNN

        ' make new form
        Using frmConnection As New ConnectionStringForm()
            ' open form and pass it the new connection string
            frmConnection.ShowDialog(OldString)

            ' Read after the modal dialog returns and before the Using block disposes the form.
            Dim newConn As String = frmConnection.ConnectionString

            ' check to see if the connection string was changed. if it was, ask the users if they are sure...
            If Not newConn = OldString Then
                If veltenorUtil.sfp_msgbox("Are you sure you want to change the connection string.", MsgBoxStyle.YesNo, "Connection String was changed") = MsgBoxResult.Yes Then
                    ' The connection is closed before its ConnectionString is replaced, because
                    ' ADO.NET connections do not allow changing the string while open; metadata is
                    ' then reloaded through the changed connection.
                    queryBuilder1.MetadataProvider.Connection.Close()
                    queryBuilder1.MetadataProvider.Connection.ConnectionString = newConn
                    queryBuilder1.RefreshMetadata()

                    ' change the global connection string
                    _strCNN = newConn
                End If
            End If
        End Using
        ' Exit Sub keeps the normal path from falling into the error handler below.
        Exit Sub
ErrHndlr:
        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
    End Sub

    Private Sub dataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dataGridView1.DataError
        ' Handling the event and cancelling it keeps the grid's default error dialog from
        ' appearing when a cell value cannot be displayed.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Lets the user pick a stored data source, reads its row from tbl_RptDataSource, builds or
    ''' fetches a connection string according to DataSourceType and attaches the matching providers.
    ''' Source types not listed below leave the builder unchanged.
    ''' </summary>
    Private Sub MenuItemLoadFromDataSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadFromDataSource.Click
        ' Reset first so that a value of 0 after the dialog closes means nothing was selected.
        My.Settings.ReturnID = 0
        frm_SelectDataSource.ShowDialog()
        If My.Settings.ReturnID <> 0 Then
            Dim wrk = New KARecordset
            wrk.SQLFrom = "tbl_RptDataSource"
            wrk.SQLWhere = "DataSourceID = " & My.Settings.ReturnID
            ' The recordset is opened read-only and closed in the Finally block whether or not
            ' building the connection throws.
            wrk.Open(KARecordset.DataMode.Read)
            Try
                If Not wrk.EOF Then
                    Dim DataSourceType As String = veltenorUtil.nz(wrk.GetField("DataSourceType"), "")
                    Select Case DataSourceType
                        Case "Access"
                            ' The last five characters of the file name, upper-cased, choose the
                            ' provider: "C:\Data\r.accdb" gives "ACCDB" and uses ACE 12.0, while
                            ' "r.mdb" gives "R.MDB" and uses Jet 4.0.
                            If UCase(Strings.Right(wrk.GetField("DataSourceFile"), 5)) = "ACCDB" Then
                                ' A missing or empty password, normalised to an empty string by
                                ' nz, gives a string without a database password part.
                                If veltenorUtil.nz(wrk.GetField("Password"), "") = "" Then
                                    _strCNN = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & wrk.GetField("DataSourceFile") & ";" & _
                                                  "Persist Security Info=False;"
                                Else
                                    _strCNN = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & wrk.GetField("DataSourceFile") & ";" & _
                                        "JET OLEDB:Database Password=" & wrk.GetField("Password") & ";"
                                End If
                            Else
                                If veltenorUtil.nz(wrk.GetField("Password"), "") = "" Then
                                    _strCNN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & wrk.GetField("DataSourceFile") & ";" & _
                                            "Persist Security Info=False;"
                                Else
                                    _strCNN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & wrk.GetField("DataSourceFile") & ";" & _
                                        "Jet OLEDB:Database Password=" & wrk.GetField("Password") & ";"
                                End If
                            End If
                            oledbMetadataProvider1.Connection = New OleDbConnection(_strCNN)
                            queryBuilder1.MetadataProvider = oledbMetadataProvider1
                            queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
                            queryBuilder1.RefreshMetadata()
                        Case "ODBC"
                            ' Both name and password must be empty to use the bare DSN form, for
                            ' example "DSN=Sales"; if either is set both are appended, with any
                            ' missing one written empty.
                            If veltenorUtil.nz(wrk.GetField("UserName"), "") = "" And _
                                veltenorUtil.nz(wrk.GetField("Password"), "") = "" Then
                                _strCNN = "DSN=" & wrk.GetField("DSN")
                            Else
                                _strCNN = "DSN=" & wrk.GetField("DSN") & ";UID=" & veltenorUtil.nz(wrk.GetField("UserName"), "") & _
                                    "; Pwd=" & veltenorUtil.nz(wrk.GetField("Password"), "") & ";"
                            End If
                            odbcMetadataProvider1.Connection = New OdbcConnection(_strCNN)
                            queryBuilder1.MetadataProvider = odbcMetadataProvider1
                            queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                            queryBuilder1.RefreshMetadata()
                            ' Only the ODBC case raises the warning here, since it is the only
                            ' case in this method that always attaches the universal syntax
                            ' provider.
                            WarnAboutUniversalSyntaxProvider()
                        Case "PDC"
                            ' PDC and SDC sources defer to LoadConnection with the stored
                            ' preferences, which also sets _strCNN.
                            LoadConnection(veltenorUtil.GetPref("PDC", ""), veltenorUtil.GetPref("PDCType", ""))
                        Case "SDC"
                            LoadConnection(veltenorUtil.GetPref("SDC", ""), veltenorUtil.GetPref("SDCType", ""))
                        Case "Query Builder"
                            ' Stored Query Builder sources hold their own type and connection
                            ' string in QBType and QBConnection columns, using the same type
                            ' strings SaveData writes.
                            Select Case wrk.GetField("QBType")
                                Case "Access"
                                    oledbMetadataProvider1.Connection = New OleDbConnection(wrk.GetField("QBConnection"))
                                    queryBuilder1.MetadataProvider = oledbMetadataProvider1
                                    queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
                                    queryBuilder1.RefreshMetadata()
                                Case "MSSQL"
                                    mssqlMetadataProvider1.Connection = New SqlConnection(wrk.GetField("QBConnection"))
                                    queryBuilder1.MetadataProvider = mssqlMetadataProvider1
                                    queryBuilder1.SyntaxProvider = MssqlSyntaxProvider1
                                    queryBuilder1.RefreshMetadata()
                                Case "Oracle"
                                    oracleMetadataProvider1.Connection = New OracleConnection(wrk.GetField("QBConnection"))
                                    queryBuilder1.MetadataProvider = oracleMetadataProvider1
                                    queryBuilder1.SyntaxProvider = oracleSyntaxProvider1
                                    queryBuilder1.RefreshMetadata()
                                Case "OLEDB"
                                    oledbMetadataProvider1.Connection = New OleDbConnection(wrk.GetField("QBConnection"))
                                    queryBuilder1.MetadataProvider = oledbMetadataProvider1
                                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                                    queryBuilder1.RefreshMetadata()
                                Case "MySQL"
                                    MySQLMetadataProvider1.Connection = New MySqlConnection(wrk.GetField("QBConnection"))
                                    queryBuilder1.MetadataProvider = MySQLMetadataProvider1
                                    queryBuilder1.SyntaxProvider = MySQLSyntaxProvider1
                                    queryBuilder1.RefreshMetadata()
                                Case "ODBC"
                                    odbcMetadataProvider1.Connection = New OdbcConnection(wrk.GetField("QBConnection"))
                                    queryBuilder1.MetadataProvider = odbcMetadataProvider1
                                    queryBuilder1.SyntaxProvider = universalSyntaxProvider1
                                    queryBuilder1.RefreshMetadata()
                            End Select
                            ' Set from the row for every Query Builder type, even one matching no
                            ' case above.
                            _strCNN = veltenorUtil.nz(wrk.GetField("QBConnection"), "")
                    End Select
                End If
            Finally
                wrk.Close()
            End Try
            wrk = Nothing
        End If
    End Sub

    Private Sub RemoveDuplicates()

    End Sub

    ''' <summary>
    ''' Attaches the report storage file named in My.Settings.RDBFile through Jet 4.0 with the
    ''' Access syntax provider, so SaveData records it as Access.
    ''' </summary>
    Private Sub connectToCurrentReportStorageFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectToCurrentReportStorageFile.Click
        _strCNN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.RDBFile + ";" & _
                    "Persist Security Info=False;"
        oledbMetadataProvider1.Connection = New OleDbConnection(_strCNN)
        queryBuilder1.MetadataProvider = oledbMetadataProvider1
        queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
        queryBuilder1.RefreshMetadata()
    End Sub

    Private Sub connectToMySQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectToMySQL.Click
        ' Same connect sequence as the other dialogs, using the MySql.Data connection with the
        ' MySQL metadata and syntax providers.
        Using dialog As New Reporter.MySQLConnectionForm()
            If dialog.ShowDialog() = DialogResult.OK Then
                _strCNN = dialog.ConnectionString


                MySQLMetadataProvider1.Connection = New MySqlConnection(_strCNN)
                queryBuilder1.MetadataProvider = MySQLMetadataProvider1
                queryBuilder1.SyntaxProvider = MySQLSyntaxProvider1
                queryBuilder1.RefreshMetadata()

            End If
        End Using

    End Sub

    Private Sub connectCSVFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectCSVFolder.Click

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Treats the chosen folder as a database of delimited text files through Jet's text
            ' driver: a backslash is appended to the path, HDR=Yes reads the first row of each
            ' file as column names, and FMT=Delimited sets the format.
            _strCNN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FolderBrowserDialog1.SelectedPath.ToString & "\;Extended Properties=""text;HDR=Yes;FMT=Delimited"";Persist Security Info = True"
            oledbMetadataProvider1.Connection = New OleDbConnection(_strCNN)
            queryBuilder1.MetadataProvider = oledbMetadataProvider1
            ' Attached with the Access syntax provider, so SaveData records this connection as
            ' Access although the source is a folder of text files.
            queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
            queryBuilder1.RefreshMetadata()
        End If

    End Sub

    Private Sub connectReportProcessorData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectReportProcessorData.Click
        ' Same as the report storage handler but for the file named in My.Settings.RPDataFile.
        _strCNN = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.RPDataFile + ";" & _
                    "Persist Security Info=False;"
        oledbMetadataProvider1.Connection = New OleDbConnection(_strCNN)
        queryBuilder1.MetadataProvider = oledbMetadataProvider1
        queryBuilder1.SyntaxProvider = msaccessSyntaxProvider1
        queryBuilder1.RefreshMetadata()
    End Sub
#End Region
End Class
