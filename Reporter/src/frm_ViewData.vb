''' <summary>
''' Shows the rows of one saved report data source in a grid. Show looks the source up by name in
''' tbl_RptDataSource, builds a connection for its DataSourceType, fills a DataSet and binds its
''' first table to GridControl1 before making the form visible. GetDataSet is the shared filler for
''' the PDC, SDC and Query Builder types; it reports its own failures and returns Nothing. The
''' record's DataSourceID is kept so that closing this form reopens frm_DataSourceB on the same
''' source, under this form's MDI parent.
''' </summary>
Public Class frm_ViewData
    ''' <summary>
    ''' Key of the record loaded by Show, and the value FormClosing hands back to frm_DataSourceB;
    ''' it stays 0 if Show fails before the lookup.
    ''' </summary>
    Dim DataSourceID As Long

    ''' <summary>
    ''' Shadows the base Show so the caller must name a source; MyBase.Show runs only after the grid
    ''' is bound. Any runtime error jumps to ERR_PROC, which reports it and leaves the form hidden.
    ''' </summary>
    Public Overloads Sub Show(ByVal DataSourceName As String)
        On Error GoTo ERR_PROC
        ' A missing name closes the form without touching any database.
        If DataSourceName = Nothing Or DataSourceName = "" Then
            Me.Close()
            Exit Sub
        End If

        Dim rsDS As New KARecordset
        With rsDS
            .SQLFrom = "tbl_RptDataSource"
            ' Single quotes are doubled so the name stays inside the SQL literal, e.g. O'Brien
            ' becomes 'O''Brien'.
            .SQLWhere = "DataSourceName = '" & Replace(DataSourceName, "'", "''") & "'"
            .Open(KARecordset.DataMode.Read)
            DataSourceID = .GetField("DataSourceID")
            Dim DataSourceType As String = .GetField("DataSourceType").ToString
            Dim dsResult As Data.DataSet
            Select Case DataSourceType
                ' EvraVan sources live in the reporter's own database, so the application setting
                ' supplies the connection and TableQueryView is selected whole.
                Case "EvraVan"
                    Dim cnn As New OleDb.OleDbConnection
                    cnn.ConnectionString = My.Settings.db_reporterConnectionString
                    Dim da As New OleDb.OleDbDataAdapter("Select * FROM " & .GetField("TableQueryView").ToString, cnn)
                    Dim ds As New Data.DataSet
                    da.Fill(ds)
                    Me.GridControl1.DataSource = ds.Tables(0)
                Case "Access"
                    Dim cnn As New OleDb.OleDbConnection
                    If .GetField("DataSourceFile").ToString = "" Then
                        sfp_msgbox("Missing filename", MsgBoxStyle.Exclamation, "Warning")
                        Me.Close()
                        Exit Sub
                    End If
                    ' The last five characters pick the provider case-insensitively:
                    ' "C:\data\sales.accdb" uses ACE 12.0, while "sales.mdb" ends in "S.MDB" and
                    ' falls to Jet 4.0.
                    If UCase(Microsoft.VisualBasic.Right(.GetField("DataSourceFile").ToString, 5)) = "ACCDB" Then
                        ' The password is added to the connection string only when the record has
                        ' one.
                        If .GetField("Password").ToString = "" Then
                            cnn.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & .GetField("DataSourceFile").ToString & ";Persist Security Info=False;"
                        Else
                            cnn.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & .GetField("DataSourceFile").ToString & ";JET OLEDB:Database Password=" & .GetField("Password").ToString & ";"
                        End If
                    Else
                        If .GetField("Password").ToString = "" Then
                            cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & .GetField("DataSourceFile").ToString & ";Persist Security Info=False;"
                        Else
                            cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & .GetField("DataSourceFile").ToString & ";Jet OLEDB:Database Password=" & .GetField("Password").ToString & ";"
                        End If
                    End If
                    Dim da As New OleDb.OleDbDataAdapter("Select * FROM " & .GetField("TableQueryView").ToString, cnn)
                    Dim ds As New Data.DataSet
                    da.Fill(ds)
                    Me.GridControl1.DataSource = ds.Tables(0)
                Case "ODBC"
                    Dim cnn As New Odbc.OdbcConnection
                    ' ODBC sources are reached only through a named DSN, so an empty DSN aborts
                    ' with a warning.
                    If .GetField("DSN").ToString = "" Then
                        sfp_msgbox("Missing DSN", MsgBoxStyle.Exclamation, "Warning")
                        Me.Close()
                        Exit Sub
                    End If
                    cnn.ConnectionString = "DSN=" & .GetField("DSN").ToString
                    Dim da As New Odbc.OdbcDataAdapter("Select * FROM " & .GetField("TableQueryView").ToString, cnn)
                    Dim ds As New Data.DataSet
                    da.Fill(ds)
                    Me.GridControl1.DataSource = ds.Tables(0)
                Case "PDC"
                    Dim providerOld As String = GetPref("PDC", "")
                    ' The connection string comes from a stored preference, not from the record;
                    ' only the table or view name is taken from tbl_RptDataSource.
                    If InStr(providerOld, "SQLNC", CompareMethod.Text) > 0 Then
                        Dim cnn As New SqlClient.SqlConnection
                        ' Drops everything up to the first semicolon, e.g. "A;Server=x" becomes
                        ' "Server=x"; with no semicolon InStr gives 0 and Mid keeps the whole
                        ' string.
                        Dim tmp As String = Mid(providerOld, InStr(providerOld, ";") + 1)
                        ' These two fragments are stripped, and "MSSQL" is passed explicitly, so
                        ' the remainder goes through the SqlClient branch of GetDataSet.
                        tmp = Replace(tmp, "Server SPN=""""" & ";", "")
                        tmp = Replace(tmp, "Prompt=CompleteRequired", "")
                        dsResult = GetDataSet(tmp, "MSSQL", .GetField("TableQueryView").ToString)
                        ' GetDataSet has already shown the error, so the form simply stays
                        ' unshown.
                        If dsResult Is Nothing Then Exit Sub
                        Me.GridControl1.DataSource = dsResult.Tables(0)
                    Else
                        ' No QBType here, so GetDataSet guesses the provider from the connection
                        ' string text.
                        dsResult = GetDataSet(providerOld, , .GetField("TableQueryView").ToString)
                        If dsResult Is Nothing Then Exit Sub
                        Me.GridControl1.DataSource = dsResult.Tables(0)
                    End If
                Case "SDC"
                    ' Same handling as PDC, but reads the preference stored under SDC.
                    Dim providerOld As String = GetPref("SDC", "")
                    If InStr(providerOld, "SQLNC", CompareMethod.Text) > 0 Then
                        Dim cnn As New SqlClient.SqlConnection
                        Dim tmp As String = Mid(providerOld, InStr(providerOld, ";") + 1)
                        tmp = Replace(tmp, "Server SPN=""""" & ";", "")
                        tmp = Replace(tmp, "Prompt=CompleteRequired", "")
                        dsResult = GetDataSet(tmp, "MSSQL", .GetField("TableQueryView").ToString)
                        If dsResult Is Nothing Then Exit Sub
                        Me.GridControl1.DataSource = dsResult.Tables(0)
                    Else
                        dsResult = GetDataSet(providerOld, , .GetField("TableQueryView").ToString)
                        If dsResult Is Nothing Then Exit Sub
                        Me.GridControl1.DataSource = dsResult.Tables(0)
                    End If
                Case "Query Builder"
                    Dim QBType As String = .GetField("QBType").ToString
                    Dim QBSQL As String = .GetField("QBSQL")
                    Dim QBConnection As String = .GetField("QBConnection").ToString
                    ' Query Builder records carry their own provider type and full SQL; passing no
                    ' TableQueryView makes GetDataSet run QBSQL as written.
                    dsResult = GetDataSet(QBConnection, QBType, , QBSQL)
                    If dsResult Is Nothing Then Exit Sub
                    Me.GridControl1.DataSource = dsResult.Tables(0)
            End Select
        End With

        ' With more than five columns, auto width is turned off so columns keep their own widths
        ' and the grid scrolls sideways instead of squeezing them.
        If Me.GridView1.Columns.Count > 5 Then
            Me.GridView1.OptionsView.ColumnAutoWidth = False
        Else
            Me.GridView1.OptionsView.ColumnAutoWidth = True
        End If
        MyBase.Show()
        Exit Sub
ERR_PROC:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
    End Sub

    ''' <summary>
    ''' Closing always returns to frm_DataSourceB on the source that was viewed.
    ''' </summary>
    Private Sub frm_ViewData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frm_DataSourceB.MdiParent = Me.MdiParent
        frm_DataSourceB.Show(Me.DataSourceID)
    End Sub

    ''' <summary>
    ''' Runs either "Select * FROM" on TableQueryView or, when that is empty, strSQL, against the
    ''' provider named by QBType or guessed from strCNN. Unsupported providers and errors are
    ''' reported here and yield Nothing.
    ''' </summary>
    Private Function GetDataSet(ByVal strCNN As String, Optional ByVal QBType As String = "", Optional ByVal TableQueryView As String = "", Optional ByVal strSQL As String = "") As Data.DataSet
        On Error GoTo ERR_PROC
        Dim Provider As String = ""
        ' The tests run in order and the first match wins, with case ignored:
        ' "Provider=SQLOLEDB;Data Source=srv" contains OLEDB and becomes OLEDB before the later
        ' "Data Source=" test, while "server=h;uid=u" matches only the last test and becomes
        ' MYSQL.
        If QBType = "" Then
            If InStr(strCNN, "OLEDB", CompareMethod.Text) > 0 Then
                Provider = "OLEDB"
            ElseIf InStr(strCNN, "ODBC", CompareMethod.Text) > 0 Then
                Provider = "ODBC"
            ElseIf InStr(strCNN, "DSN", CompareMethod.Text) > 0 Then
                Provider = "ODBC"
            ElseIf InStr(strCNN, "MSSQL", CompareMethod.Text) > 0 Then
                Provider = "MSSQL"
            ElseIf InStr(strCNN, "Oracle", CompareMethod.Text) > 0 Then
                Provider = "ORACLE"
            ElseIf InStr(strCNN, "Data Source=", CompareMethod.Text) > 0 Then
                Provider = "MSSQL"
            ElseIf InStr(strCNN, "server=", CompareMethod.Text) > 0 Then
                Provider = "MYSQL"
            End If
        Else
            Provider = QBType
        End If
        Dim strSQL1 As String = ""

        ' Upper-casing lets a QBType such as "Access" or "MySql" match these labels.
        Select Case Provider.ToUpper
            ' OLE DB and SQL Server wrap the name in square brackets, ODBC and Oracle pass it
            ' bare, and MySQL wraps it in ChrW(96) characters.
            Case "OLEDB", "ACCESS"
                If TableQueryView = "" Then
                    strSQL1 = strSQL
                Else
                    strSQL1 = "Select * FROM [" & TableQueryView & "]"
                End If
                Dim cnn As New OleDb.OleDbConnection
                cnn.ConnectionString = strCNN
                Dim da As New OleDb.OleDbDataAdapter(strSQL1, cnn)
                Dim ds As New Data.DataSet
                da.Fill(ds)
                Return ds
            Case "ODBC"
                If TableQueryView = "" Then
                    strSQL1 = strSQL
                Else
                    strSQL1 = "Select * FROM " & TableQueryView
                End If
                Dim cnn As New Odbc.OdbcConnection
                cnn.ConnectionString = strCNN
                Dim da As New Odbc.OdbcDataAdapter(strSQL1, cnn)
                Dim ds As New Data.DataSet
                da.Fill(ds)
                Return ds
            Case "MSSQL"
                If TableQueryView = "" Then
                    strSQL1 = strSQL
                Else
                    strSQL1 = "Select * FROM [" & TableQueryView & "]"
                End If
                Dim cnn As New SqlClient.SqlConnection
                cnn.ConnectionString = strCNN
                Dim da As New SqlClient.SqlDataAdapter(strSQL1, cnn)
                Dim ds As New Data.DataSet
                da.Fill(ds)
                Return ds
            Case "ORACLE"
                If TableQueryView = "" Then
                    strSQL1 = strSQL
                Else
                    strSQL1 = "Select * FROM  " & TableQueryView & " "
                End If
                Dim cnn As New OracleClient.OracleConnection
                cnn.ConnectionString = strCNN
                Dim da As New OracleClient.OracleDataAdapter(strSQL1, cnn)
                Dim ds As New Data.DataSet
                da.Fill(ds)
                Return ds
            Case "MYSQL"
                If TableQueryView = "" Then
                    strSQL1 = strSQL
                Else
                    strSQL1 = "Select * FROM " & ChrW(96) & TableQueryView & ChrW(96)
                End If
                Dim cnn As New MySql.Data.MySqlClient.MySqlConnection
                cnn.ConnectionString = strCNN
                Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter(strSQL1, cnn)
                Dim ds As New Data.DataSet
                da.Fill(ds)
                Return ds
            ' An unrecognised or empty provider falls through to Exit Function, so the caller
            ' receives Nothing.
            Case Else
                sfp_msgbox("This provider is not supported yet", MsgBoxStyle.OkOnly, "")
        End Select

        Exit Function
ERR_PROC:
        ' After the message the function ends without a Return, so the caller again receives
        ' Nothing.
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR")
    End Function
End Class
