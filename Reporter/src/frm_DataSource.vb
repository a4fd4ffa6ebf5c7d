' Edits one row of the report data source table. Load fills the table adapter, then either adds a
' new row (ID zero) or reloads only the row whose ID Show stored in frm_DataSource_GlobalsB._ID.
' The data source type drives which inputs are enabled and which lists of tables, queries and
' fields feed the two pickers. UpdateForm sets these when the type changes, and the picker Enter
' handlers refresh them. Edits go back through the table adapter on close, or before the data
' viewer opens.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI

Public Class frm_DataSource
#Region "Shared"

    ''' <summary>
    ''' Hides the base Show so the ID is stored in the shared field before MyBase.Show raises Load,
    ''' which reads it. For example, Show(0) starts a new source, while Show(7) loads the row with
    ''' ID 7.
    ''' </summary>
    Public Shadows Sub Show(ByVal xID As Long)
        'Set the ID for the form
        If xID = 0 Or xID = 0 Then
            frm_DataSource_GlobalsB._ID = 0
        Else
            frm_DataSource_GlobalsB._ID = xID

        End If
        MyBase.Show()
    End Sub

#End Region

    Private Sub frm_DataSource_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Every close writes the table's pending changes back, including a row added for a new
        ' source once its edit is ended.
        TblDataSourceBindingSource.EndEdit()
        ' Update sends the DataTable's inserted, changed and deleted rows to the database.
        tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)

    End Sub


    Private Sub frm_DataSource_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fill loads every row first. For an existing ID, FillBy then loads the table again with
        ' only the matching row.
        Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)

        If frm_DataSource_GlobalsB._ID = 0 Then 'New
            ' AddNew adds a row and moves the binding to it. The file, browse and DSN controls
            ' stay disabled until a type is chosen and UpdateForm enables the ones that type
            ' needs.
            TblDataSourceBindingSource.AddNew()
            DataSourceFileTextEdit.Enabled = False
            btnBrowse.Enabled = False
            DSNTextEdit.Enabled = False
        Else
            ' CInt narrows the Long ID, so an ID outside the Int32 range throws here. UpdateForm
            ' then sets the controls for the stored type.
            Me.tbl_RptDataSourceTableAdapter.FillBy(Me.DataSet1.tbl_RptDataSource, CInt(frm_DataSource_GlobalsB._ID))
            UpdateForm()
        End If

        'Modify text if the system is EvraVan
        If My.Settings.Item("ApplicationName") = "EvraVan Report Manager" Then
            ' Index 3 is the fourth radio item. Both its Description and its Value are set, so the
            ' value saved for this item is either "EvraVan" or "SDC", depending on the application
            ' name setting.
            DataSourceTypeTextEdit.Properties.Items.Item(3).Description = "EvraVan"
            DataSourceTypeTextEdit.Properties.Items.Item(3).Value = "EvraVan"
        Else
            DataSourceTypeTextEdit.Properties.Items.Item(3).Description = "SDC"
            DataSourceTypeTextEdit.Properties.Items.Item(3).Value = "SDC"
        End If

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        ' The dialog result is not checked. The path is copied only in FileOk, which fires only
        ' when the user confirms a file.
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        DataSourceFileTextEdit.Text = OpenFileDialog1.FileName.ToString
    End Sub
    Private Sub UpdateForm()

        ' The Case strings must match the radio item text, including the "EvraVan" or "SDC" text
        ' set on load.
        Select Case DataSourceTypeTextEdit.Text
            ' Access uses a file path and no DSN. The table list is loaded only once a path is
            ' present.
            Case "Access" 'WE need to enforce that the top value be the data type value

                DataSourceFileTextEdit.Enabled = True
                btnBrowse.Enabled = True
                DSNTextEdit.Text = ""
                DSNTextEdit.Enabled = False

                If DataSourceFileTextEdit.Text <> "" Then
                    If IsDBNull(PasswordTextEdit.Text) Then

                        TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetAccessTables(DataSourceFileTextEdit.Text, "")
                    Else
                        TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetAccessTables(DataSourceFileTextEdit.Text, PasswordTextEdit.Text)
                    End If


                End If

            Case "ODBC"

                DataSourceFileTextEdit.Enabled = False
                btnBrowse.Enabled = False
                DSNTextEdit.Enabled = True
                ' ODBC uses a DSN, so any file path left from another type is cleared.
                DataSourceFileTextEdit.Text = ""

                ' Names are added without clearing the existing items, so each switch to ODBC adds
                ' the list again.
                Dim GetDSNs() As String = veltenorUtil.GetDSNList
                For Each S As String In GetDSNs
                    DSNTextEdit.Properties.Items.Add(S)
                Next

            ' EvraVan, PDC and SDC need neither a file nor a DSN. They differ only in which list
            ' feeds the table picker.
            Case "EvraVan"
                DataSourceFileTextEdit.Enabled = False
                btnBrowse.Enabled = False
                DSNTextEdit.Text = ""
                DSNTextEdit.Enabled = False
                TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetEvraVanQueries

            Case "PDC"
                DataSourceFileTextEdit.Enabled = False
                btnBrowse.Enabled = False
                DSNTextEdit.Text = ""
                DSNTextEdit.Enabled = False
                TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetPDCTables

            Case "SDC"
                DataSourceFileTextEdit.Enabled = False
                btnBrowse.Enabled = False
                DSNTextEdit.Text = ""
                DSNTextEdit.Enabled = False
                TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetSDCTables


        End Select


    End Sub

    Private Sub DataSourceTypeTextEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataSourceTypeTextEdit.EditValueChanged

        ' Changing the type reruns UpdateForm, which also clears the file or DSN text that the new
        ' type does not use.
        UpdateForm()

    End Sub

    ''' <summary>
    ''' Reloading the list on entry picks up a file path or password typed after the type was
    ''' chosen. ODBC leaves the list as it is.
    ''' </summary>
    Private Sub TableQueryViewComboBoxEdit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableQueryViewComboBoxEdit.Enter

        Select Case DataSourceTypeTextEdit.Text
            Case "Access" 'WE need to enforce that the top value be the data type value

                If IsDBNull(PasswordTextEdit.Text) Then
                    TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetAccessTables(DataSourceFileTextEdit.Text, "")
                Else
                    TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetAccessTables(DataSourceFileTextEdit.Text, PasswordTextEdit.Text)
                End If


            Case "ODBC"

            Case "EvraVan"
                TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetEvraVanQueries

            Case "PDC"
                TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetPDCTables
            Case "SDC"
                TableQueryViewComboBoxEdit.Properties.DataSource = veltenorUtil.GetSDCTables
        End Select

    End Sub

    ''' <summary>
    ''' The field list depends on the text in TableQueryViewComboBoxEdit, so the table or query
    ''' should be chosen before this control is entered.
    ''' </summary>
    Private Sub LookUpEdit1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpEdit1.Enter

        Select Case DataSourceTypeTextEdit.Text
            Case "Access" 'WE need to enforce that the top value be the data type value

                If IsDBNull(PasswordTextEdit.Text) Then
                    LookUpEdit1.Properties.DataSource = veltenorUtil.GetAccessFields(DataSourceFileTextEdit.Text, "", TableQueryViewComboBoxEdit.Text)
                Else
                    LookUpEdit1.Properties.DataSource = veltenorUtil.GetAccessFields(DataSourceFileTextEdit.Text, PasswordTextEdit.Text, TableQueryViewComboBoxEdit.Text)
                End If


            Case "ODBC"

            Case "EvraVan"
                LookUpEdit1.Properties.DataSource = veltenorUtil.GetEvraVanFields(TableQueryViewComboBoxEdit.Text)

            Case "PDC"
                LookUpEdit1.Properties.DataSource = veltenorUtil.GetPDCFields(TableQueryViewComboBoxEdit.Text)
            Case "SDC"
                LookUpEdit1.Properties.DataSource = veltenorUtil.GetSDCFields(TableQueryViewComboBoxEdit.Text)
        End Select

    End Sub

    Private Sub cmdViewData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdViewData.Click

' Any runtime error in this method jumps to L0, which shows Err.Description.
On Error GoTo L0

        If DataSourceNameTextEdit.Text <> "" Then
            If TableQueryViewComboBoxEdit.Text <> "" Then
                ' Pending edits are saved before the viewer opens with the source's name. Me.Close
                ' then runs FormClosing, which saves again.
                TblDataSourceBindingSource.EndEdit()
                tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)
                frm_ViewData.Show(DataSourceNameTextEdit.Text)
                Me.Close()
            Else
                veltenorUtil.sfp_msgbox("This datasource needs a table/query/view", MsgBoxStyle.Exclamation, "Warning - Cannot view data")
            End If

        Else
            veltenorUtil.sfp_msgbox("This datasource needs a name first", MsgBoxStyle.Exclamation, "Warning - Cannot view data")
        End If

        ' Exit Sub keeps the normal path from falling through into the L0 error handler.
        Exit Sub

L0:
        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")

    End Sub


End Class
