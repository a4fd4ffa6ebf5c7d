''' <summary>
''' Edits one row of tbl_RptDataSource, which records where a report's data comes from, and can copy
''' that connection into the primary or secondary data connection preferences. Show puts the row id
''' into frm_DataSource_GlobalsB._ID, and Load reads it back to either add a blank row or load that
''' row. The row is written to the database when View Data is pressed and again when the form
''' closes. The data source type drives UpdateForm, which enables only the fields that type uses and
''' fills the table/query/view list; entering the list refreshes it. The two Save As buttons build a
''' connection string and its type from the fields and store both through SetPref.
''' </summary>
Public Class frm_DataSourceB

    ''' <summary>
    ''' Hides the base Show so that callers must supply an id. The id goes into shared state because
    ''' Load, not Show, consumes it; zero means a new data source.
    ''' </summary>
    Public Shadows Sub Show(ByVal xID As Long)
        If xID = 0 Or xID = 0 Then
            frm_DataSource_GlobalsB._ID = 0
        Else
            frm_DataSource_GlobalsB._ID = xID
        End If

        ' Load runs on the first showing, so _ID has to be assigned before this call for Load to
        ' see the right value.
        MyBase.Show()
    End Sub


    Private Sub frm_DataSource_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is the save. Any added, changed or deleted rows of tbl_RptDataSource are written
        ' back whenever the form closes; the edit in progress is ended first, so a new row is among them.
        TblDataSourceBindingSource.EndEdit()
        tbl_RptDataSourceTableAdapter.Update(DataSet1.tbl_RptDataSource)
    End Sub

    ''' <summary>
    ''' Fills the whole table first so the binding source has rows to work with. For a new source,
    ''' AddNew appends a blank row, and the file, browse, DSN and query builder controls stay
    ''' disabled until a type is chosen.
    ''' </summary>
    Private Sub frm_DataSource_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)
        If frm_DataSource_GlobalsB._ID = 0 Then
            TblDataSourceBindingSource.AddNew()
            DataSourceFileTextEdit.Enabled = False
            btnBrowse.Enabled = False
            DSNTextEdit.Enabled = False
            btnRunQB.Enabled = False
        Else
            ' FillBy loads the table with the row for this id; CInt throws an overflow error for
            ' ids beyond the Integer range. UpdateForm then sets the controls for the loaded type.
            Me.tbl_RptDataSourceTableAdapter.FillBy(Me.DataSet1.tbl_RptDataSource, CInt(frm_DataSource_GlobalsB._ID))
            UpdateForm()
        End If
        ' Item 3 of the type list is relabelled from the ApplicationName setting, so that one slot
        ' stores one of two type values; UpdateForm and the Save As buttons branch on that text.
        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            DataSourceTypeTextEdit.Properties.Items(3).Description = "EvraVan"
            DataSourceTypeTextEdit.Properties.Items(3).Value = "EvraVan"
        Else
            DataSourceTypeTextEdit.Properties.Items(3).Description = "SDC"
            DataSourceTypeTextEdit.Properties.Items(3).Value = "SDC"
        End If
    End Sub


    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The chosen path reaches the file field only through the FileOk handler; cancelling the
        ' dialog leaves the field unchanged.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        DataSourceFileTextEdit.Text = OpenFileDialog1.FileName.ToString
    End Sub

    ''' <summary>
    ''' Disables every type-specific control first, then re-enables only the ones the selected type
    ''' uses, so switching type does not leave another type's fields editable. An empty or
    ''' unrecognised type leaves them all disabled. An error from any lookup ends the method without
    ''' a message, and the controls stay as set up to that point.
    ''' </summary>
    Private Sub UpdateForm()
        On Error GoTo ERROR_Handler
        DataSourceFileTextEdit.Enabled = False
        btnBrowse.Enabled = False
        DSNTextEdit.Enabled = False
        btnRunQB.Enabled = False
        UsernameTextEdit.Enabled = False
        PasswordTextEdit.Enabled = False
        TableQueryViewComboBoxEdit.Enabled = False
        QBConnectionTextEdit.Enabled = False
        QBLayoutTextEdit.Enabled = False
        QBSQLTextEdit.Enabled = False
        QBTypeTextEdit.Enabled = False
        Select Case DataSourceTypeTextEdit.Text
            Case "Access"
                DataSourceFileTextEdit.Enabled = True
                PasswordTextEdit.Enabled = True
                btnBrowse.Enabled = True
                ' The table list is built only once a file path exists, but the list is enabled
                ' either way.
                If DataSourceFileTextEdit.Text <> "" Then
                    If IsDBNull(PasswordTextEdit.Text) Then
                        TableQueryViewComboBoxEdit.Properties.DataSource = GetAccessTables(DataSourceFileTextEdit.Text, "")
                    Else
                        TableQueryViewComboBoxEdit.Properties.DataSource = GetAccessTables(DataSourceFileTextEdit.Text, PasswordTextEdit.Text)
                    End If
                End If
                TableQueryViewComboBoxEdit.Enabled = True
            Case "ODBC"
                ' An ODBC source takes a DSN with a username and password instead of a file.
                DSNTextEdit.Enabled = True
                UsernameTextEdit.Enabled = True
                PasswordTextEdit.Enabled = True
                Dim strDSNList As String()
                strDSNList = GetDSNList()
                Dim dsn As String
                ' Clearing first stops the DSN choices from piling up each time the type is set to
                ' ODBC again.
                DSNTextEdit.Properties.Items.Clear()
                For Each dsn In strDSNList
                    DSNTextEdit.Properties.Items.Add(dsn)
                Next
                ' Tables are listed only after a DSN has been chosen, using the credentials
                ' entered so far.
                If DSNTextEdit.Text <> "" Then
                    TableQueryViewComboBoxEdit.Properties.DataSource = GetDSNTables(DSNTextEdit.Text, UsernameTextEdit.Text, PasswordTextEdit.Text)
                End If
                TableQueryViewComboBoxEdit.Enabled = True
            Case "EvraVan"
                ' These three types list tables or queries without needing any file, DSN or
                ' credentials from the form.
                TableQueryViewComboBoxEdit.Properties.DataSource = GetEvraVanQueries()
                TableQueryViewComboBoxEdit.Enabled = True
            Case "PDC"
                TableQueryViewComboBoxEdit.Properties.DataSource = GetPDCTables()
                TableQueryViewComboBoxEdit.Enabled = True
            Case "SDC"
                TableQueryViewComboBoxEdit.Properties.DataSource = GetSDCTables()
                TableQueryViewComboBoxEdit.Enabled = True
            ' Query Builder uses its own connection and SQL fields instead of the table list,
            ' which stays disabled; the layout field also stays disabled.
            Case "Query Builder"
                btnRunQB.Enabled = True
                QBConnectionTextEdit.Enabled = True
                QBLayoutTextEdit.Enabled = False
                QBSQLTextEdit.Enabled = True
        End Select
        Exit Sub

ERROR_Handler:

    End Sub

    ''' <summary>
    ''' Every change of type re-runs UpdateForm, so the enabled fields always match the current
    ''' type.
    ''' </summary>
    Private Sub DataSourceTypeTextEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataSourceTypeTextEdit.EditValueChanged
        UpdateForm()
    End Sub

    ''' <summary>
    ''' Rebuilds the list each time it gains focus, so a file, DSN or password entered after the
    ''' type was chosen is reflected. Query Builder and unknown types leave the list as it was.
    ''' </summary>
    Private Sub TableQueryViewComboBoxEdit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableQueryViewComboBoxEdit.Enter
        Select Case DataSourceTypeTextEdit.Text
            Case "Access"
                If IsDBNull(PasswordTextEdit.Text) Then
                    TableQueryViewComboBoxEdit.Properties.DataSource = GetAccessTables(DataSourceFileTextEdit.Text, "")
                Else
                    TableQueryViewComboBoxEdit.Properties.DataSource = GetAccessTables(DataSourceFileTextEdit.Text, PasswordTextEdit.Text)
                End If
            Case "ODBC"
                TableQueryViewComboBoxEdit.Properties.DataSource = GetDSNTables(DSNTextEdit.Text, UsernameTextEdit.Text, PasswordTextEdit.Text)
            Case "EvraVan"
                TableQueryViewComboBoxEdit.Properties.DataSource = GetEvraVanQueries()
            Case "PDC"
                TableQueryViewComboBoxEdit.Properties.DataSource = GetPDCTables()
            Case "SDC"
                TableQueryViewComboBoxEdit.Properties.DataSource = GetSDCTables()
        End Select
    End Sub

    ''' <summary>
    ''' Saves the row before opening frm_ViewData with the data source name, then closes this form,
    ''' and the closing handler saves again. Any error is shown in a message box instead of being
    ''' raised.
    ''' </summary>
    Private Sub cmdViewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewData.Click
        On Error GoTo ERROR_Handler
        Select Case (DataSourceTypeTextEdit.Text)
            ' Every type needs a name. Query Builder sources also need a SQL statement, and every
            ' other type needs a table/query/view.
            Case "Query Builder"
                If DataSourceNameTextEdit.Text <> "" Then
                    If QBSQLTextEdit.Text <> "" Then
                        TblDataSourceBindingSource.EndEdit()
                        tbl_RptDataSourceTableAdapter.Update(DataSet1.tbl_RptDataSource)
                        ' Giving the viewer the same MDI parent keeps it inside the same main
                        ' window.
                        frm_ViewData.MdiParent = Me.MdiParent
                        frm_ViewData.Show(DataSourceNameTextEdit.Text)
                        Me.Close()
                    Else
                        sfp_msgbox("This datasource needs a SQL Statement", MsgBoxStyle.Exclamation, "Warning - Cannot view data")
                    End If
                Else
                    sfp_msgbox("This datasource needs a name first", MsgBoxStyle.Exclamation, "Warning - Cannot view data")
                End If
            Case Else
                If DataSourceNameTextEdit.Text <> "" Then
                    If TableQueryViewComboBoxEdit.Text <> "" Then
                        TblDataSourceBindingSource.EndEdit()
                        tbl_RptDataSourceTableAdapter.Update(DataSet1.tbl_RptDataSource)
                        frm_ViewData.MdiParent = Me.MdiParent
                        frm_ViewData.Show(DataSourceNameTextEdit.Text)
                        Me.Close()
                    Else
                        sfp_msgbox("This datasource needs a table/query/view", MsgBoxStyle.Exclamation, "Warning - Cannot view data")
                    End If
                Else
                    sfp_msgbox("This datasource needs a name first", MsgBoxStyle.Exclamation, "Warning - Cannot view data")
                End If
        End Select
        Exit Sub
ERROR_Handler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
    End Sub

    ''' <summary>
    ''' Settings carry the values into and out of frm_QB. The three fields are written before the
    ''' dialog opens and read back after it closes, so the fields end up showing whatever the
    ''' settings hold at that point.
    ''' </summary>
    Private Sub btnRunQB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunQB.Click
        My.Settings.QBType = QBTypeTextEdit.Text
        My.Settings.QBConnection = QBConnectionTextEdit.Text
        My.Settings.QBSQL = QBSQLTextEdit.Text
        Dim qb As New frm_QB
        qb.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        qb.Dispose()
        QBTypeTextEdit.Text = My.Settings.QBType
        QBConnectionTextEdit.Text = My.Settings.QBConnection
        QBSQLTextEdit.Text = My.Settings.QBSQL
    End Sub

    ''' <summary>
    ''' Clears only what the controls display; nothing reaches the database until View Data saves or
    ''' the form closes.
    ''' </summary>
    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click
        DataSourceNameTextEdit.Text = ""
        DataSourceTypeTextEdit.Text = ""
        DSNTextEdit.Text = ""
        DataSourceFileTextEdit.Text = ""
        UsernameTextEdit.Text = ""
        PasswordTextEdit.Text = ""
        TableQueryViewComboBoxEdit.Text = ""
        QBTypeTextEdit.Text = ""
        QBSQLTextEdit.Text = ""
        QBConnectionTextEdit.Text = ""
        QBLayoutTextEdit.Text = ""
    End Sub

    ''' <summary>
    ''' Builds a connection string and its type from the current source, writes them as the PDC
    ''' preferences, then calls ChangePDCReportDesignConnections. It returns with a warning, writing
    ''' nothing, if a required field is empty, the type is unsupported, or the source already is the
    ''' PDC.
    ''' </summary>
    Private Sub btnSaveAsPDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAsPDC.Click
        Dim strPref As String
        Dim strPref2 As String = ""
        Select Case (DataSourceTypeTextEdit.Text)
            Case "PDC"    'Check that the current datasource is not already the PDC
                MsgBox("This Data Source is already using the Primary Data Connection", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
            Case "Access"
                If DataSourceFileTextEdit.Text = "" Then
                    sfp_msgbox("Missing filename", MsgBoxStyle.Exclamation, "Warning")
                    Exit Sub
                End If

                ' For example, "sales.accdb" upper-cases to end in "ACCDB" and gets the ACE 12.0
                ' provider, while "sales.mdb" gets Jet 4.0. A password adds a Database Password
                ' clause in place of Persist Security Info=False.
                If UCase(Microsoft.VisualBasic.Right(DataSourceFileTextEdit.Text, 5)) = "ACCDB" Then   'Looks like Access 2007 file 
                    If PasswordTextEdit.Text = "" Then
                        strPref = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DataSourceFileTextEdit.Text & ";Persist Security Info=False;"
                    Else
                        strPref = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DataSourceFileTextEdit.Text & ";JET OLEDB:Database Password=" & PasswordTextEdit.Text & ";"
                    End If

                Else   'must be an ordinary Access / JET file
                    If PasswordTextEdit.Text = "" Then
                        strPref = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataSourceFileTextEdit.Text & ";Persist Security Info=False;"
                    Else
                        strPref = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataSourceFileTextEdit.Text & ";Jet OLEDB:Database Password=" & PasswordTextEdit.Text & ";"
                    End If
                End If
                strPref2 = "Access"
            Case "ODBC"
                If DSNTextEdit.Text = "" Then
                    sfp_msgbox("Missing DSN", MsgBoxStyle.Exclamation, "Warning")
                    Exit Sub
                End If

                ' For a DSN named Sales, the stored string is "DSN=Sales"; the username and
                ' password are not included.
                strPref = "DSN=" & DSNTextEdit.Text
                strPref2 = "ODBC"
            Case "SDC"    'SDC = Secondary Data Connection.  Get the SecondaryDataConnection from the config file and save in the PDC in config
                ' Copies the stored SDC string and type as they are, rather than building them
                ' from the form fields.
                strPref = GetPref("SDC", "")
                strPref2 = GetPref("SDCType", "")
            Case "Query Builder"
                If QBConnectionTextEdit.Text = "" Then
                    sfp_msgbox("Missing Query Builder Connection", MsgBoxStyle.Exclamation, "Warning")
                    Exit Sub
                End If
                ' The type comes straight from the query builder type field, so PDCType receives
                ' whatever text that field holds.
                strPref2 = QBTypeTextEdit.Text
                strPref = QBConnectionTextEdit.Text
            Case Else
                sfp_msgbox("This Data Source type cannot be saved as the Primary Data Connection", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
        End Select
        ' The string and its type are written one after the other under "Data" so that they stay
        ' paired.
        SetPref("PDC", strPref, "Data", "Preferred Data Connection")    'Write the preference for this datasource to the PDC in config
        SetPref("PDCType", strPref2, "Data", "Preferred Data Connection Type")
        ChangePDCReportDesignConnections()
    End Sub

    ''' <summary>
    ''' Works like btnSaveAsPDC_Click but writes the SDC preferences, and for a PDC source it copies
    ''' the stored PDC values across.
    ''' </summary>
    Private Sub btnSaveAsSDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAsSDC.Click
        Dim strPref As String
        Dim strPref2 As String = ""

        Select Case (DataSourceTypeTextEdit.Text)
            Case "SDC"    'Check that the current datasource is not already the SDC
                MsgBox("This Data Source is already using the Secondary Data Connection", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
            Case "Access"
                If DataSourceFileTextEdit.Text = "" Then
                    sfp_msgbox("Missing filename", MsgBoxStyle.Exclamation, "Warning")
                    Exit Sub
                End If

                ' Uses the same extension test as the PDC button, so an .accdb file gets ACE 12.0
                ' and any other file gets Jet 4.0.
                If UCase(Microsoft.VisualBasic.Right(DataSourceFileTextEdit.Text, 5)) = "ACCDB" Then   'Looks like Access 2007 file 
                    If PasswordTextEdit.Text = "" Then
                        strPref = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DataSourceFileTextEdit.Text & ";Persist Security Info=False;"
                    Else
                        strPref = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DataSourceFileTextEdit.Text & ";JET OLEDB:Database Password=" & PasswordTextEdit.Text & ";"
                    End If

                Else   'must be an ordinary Access / JET file
                    If PasswordTextEdit.Text = "" Then
                        strPref = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataSourceFileTextEdit.Text & ";Persist Security Info=False;"
                    Else
                        strPref = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataSourceFileTextEdit.Text & ";Jet OLEDB:Database Password=" & PasswordTextEdit.Text & ";"
                    End If
                End If
                strPref2 = "Access"
            Case "ODBC"
                If DSNTextEdit.Text = "" Then
                    sfp_msgbox("Missing DSN", MsgBoxStyle.Exclamation, "Warning")
                    Exit Sub
                End If

                strPref2 = "ODBC"
                strPref = "DSN=" & DSNTextEdit.Text
            Case "PDC"    'PDC = Preferred Data Connection.  Get the PrimaryDataConnection from the config file and save in the SDC in config
                strPref = GetPref("PDC", "")
                strPref2 = GetPref("PDCType", "")
            Case "Query Builder"
                If QBConnectionTextEdit.Text = "" Then
                    sfp_msgbox("Missing Query Builder Connection", MsgBoxStyle.Exclamation, "Warning")
                    Exit Sub
                End If
                ' As with the PDC button, the query builder type and connection are stored without
                ' further checks beyond a non-empty connection.
                strPref2 = QBTypeTextEdit.Text
                strPref = QBConnectionTextEdit.Text
            Case Else
                sfp_msgbox("This Data Source type cannot be saved as the Secondary Data Connection", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
        End Select
        SetPref("SDC", strPref, "Data", "Secondary Data Connection")    'Write the preference for this datasource to the SDC in config
        SetPref("SDCType", strPref2, "Data", "Secondary Data Connection Type")
        ' Called only after both SDC preferences have been written, so it runs with the new pair
        ' in place.
        ChangeSDCReportDesignConnections()
    End Sub

End Class
