Partial Public Class frm_ReportDefinitionDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Private _RptDefID As Long
    Private _IsNewDef As Boolean


    Public Overloads Sub Show(ByVal xRptDefID As Long)
        ' A Long is never null, and Nothing compares as 0, so either test means no definition was
        ' passed and Load creates a new one.
        If xRptDefID = 0 Or xRptDefID = Nothing Then
            _RptDefID = 0
        Else
            _RptDefID = xRptDefID
        End If
        MyBase.Show()
    End Sub

    Private Sub frm_ReportDefinitionDetail_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the form always saves. There is no discard path here.
        SaveData()
    End Sub
    Private Sub SaveData()

        'update header
        TblRptDefBindingSource.EndEdit()

        ' An empty name skips every table, child tables included, and a new definition drops its placeholder header.
        If Me.RptDefNameTextEdit.Text <> "" Then
            ' The header is saved before its categories, batch groups and parameters, which carry
            ' its RptDefID.
            Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)
            Tbl_RptDefCategoryTableAdapter.Update(Me.DataSet1.tbl_RptDefCategory)
            Tbl_RptDefBatchGroupTableAdapter.Update(Me.DataSet1.tbl_RptDefBatchGroup)
            'update detail
            Tbl_RptDefParamTextTableAdapter.Update(Me.DataSet1.tbl_RptDefParamText)
            Tbl_RptDefParamNumericTableAdapter.Update(Me.DataSet1.tbl_RptDefParamNumeric)
            Tbl_RptDefParamDateTableAdapter.Update(Me.DataSet1.tbl_RptDefParamDate)

            Tbl_RptDefParamDataTableAdapter.Update(Me.DataSet1.tbl_RptDefParamData)
        ElseIf _IsNewDef Then
            TblRptDefBindingSource.RemoveCurrent()
            Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)
        End If

    End Sub
    Private Sub frm_ReportDefinitionDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' form can be called when creating a new report definition or editing an existing one
        'depending on which you need to initialise differently

        tbl_RptParamTableAdapter.Fill(Me.DataSet1.tbl_RptParam)
        Tbl_DateLookupTableAdapter.Fill(Me.DataSet1.tbl_DateLookup)


        Tbl_RptDesignTableAdapter.FillBy(Me.DataSet1.tbl_RptDesign, getarg(My.User.Name, 2, "\"), False)
        tbl_RptCategoryTableAdapter.Fill(Me.DataSet1.tbl_RptCategory)
        tbl_RptBatchGroupTableAdapter.Fill(Me.DataSet1.tbl_RptBatchGroup)


        ' The tabs stay disabled until the placeholder record exists and _RptDefID is set.
        If _RptDefID = 0 Then 'if no report definition has been specified then a new definition is being created.
            'disable controls until a new record is added
            Me.XtraTabControl1.Enabled = False
            _IsNewDef = True
            'hack for initialising lookups- add temp record


            TblRptDefBindingSource.AddNew()
            RptDefNameTextEdit.Text = "_"
            TblRptDefBindingSource.EndEdit()

            ' This must run before the ID is read, or the new row has no database ID yet.
            Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)

            _RptDefID = CLng(CType(TblRptDefBindingSource.Current, DataRowView)("RptDefID"))

        End If
        frm_ReportDefinitionDetail_Globals._RptDefID = _RptDefID

        ' After a new definition is created, _RptDefID is no longer 0, so new and existing
        ' definitions both load their rows here.
        If _RptDefID <> 0 Then 'if true then must of been call from creation or edit existing action so proceed to initialise 
            Me.XtraTabControl1.Enabled = True
            Tbl_RptDefTableAdapter.FillBy(Me.DataSet1.tbl_RptDef, _RptDefID)
            Tbl_RptDefCategoryTableAdapter.Fill(Me.DataSet1.tbl_RptDefCategory, _RptDefID)
            Tbl_RptDefBatchGroupTableAdapter.Fill(Me.DataSet1.tbl_RptDefBatchGroup, _RptDefID)
            Tbl_RptDefParamTextTableAdapter.Fill(Me.DataSet1.tbl_RptDefParamText, _RptDefID)
            Tbl_RptDefParamNumericTableAdapter.Fill(Me.DataSet1.tbl_RptDefParamNumeric, _RptDefID)
            Me.Tbl_RptDefParamDateTableAdapter.Fill(Me.DataSet1.tbl_RptDefParamDate, _RptDefID)

            Me.Tbl_RptDefParamDataTableAdapter.Fill(Me.DataSet1.tbl_RptDefParamData, _RptDefID)

        End If

        ' This hides the placeholder name so the user types a real one. While the name stays
        ' empty, SaveData saves nothing and drops a new placeholder.
        If RptDefNameTextEdit.Text = "_" Then
            RptDefNameTextEdit.Text = ""
            TblRptDefBindingSource.EndEdit()
        End If

        ' The help button is shown only when the configured application name matches this exact
        ' value.
        If My.Settings.Item("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' New rows in this grid get the current definition's ID. For a new definition, that is the
    ''' placeholder's ID set in Load.
    ''' </summary>
    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow

        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        view.SetRowCellValue(e.RowHandle, view.Columns("RptDefID"), _RptDefID)

    End Sub

    ''' <summary>
    ''' As in GridView1, new rows get the current definition's ID, so they save under the right
    ''' header.
    ''' </summary>
    Private Sub GridView2_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView2.InitNewRow

        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        view.SetRowCellValue(e.RowHandle, view.Columns("RptDefID"), _RptDefID)

    End Sub


End Class
