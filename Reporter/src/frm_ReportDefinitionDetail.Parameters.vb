' Runs the parameter side of the report definition form. Four grids hold the text, numeric, date
' and data parameters, and each seeds its new rows with the shared definition ID and a field type.
' Date editors and the file dialog write into the focused row of their grid. For data parameters,
' choosing or focusing a ParamID refills the value combo from a stored list or a data source. The
' design button saves every table before opening the designer. The Globals._RptDefID field is the
' state these handlers share.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Partial Public Class frm_ReportDefinitionDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GridView3_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView3.InitNewRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = DirectCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        ' A new text parameter row is tied to the current definition. It also gets type "text" and
        ' operator "=", so the row is usable before the user types anything.
        view.SetRowCellValue(e.RowHandle, view.Columns("RptDefID"), frm_ReportDefinitionDetail_Globals._RptDefID)
        view.SetRowCellValue(e.RowHandle, view.Columns("FieldType"), "text")
        view.SetRowCellValue(e.RowHandle, view.Columns("Operator"), "=")
    End Sub

    Private Sub GridView5_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView5.InitNewRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = DirectCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        view.SetRowCellValue(e.RowHandle, view.Columns("RptDefID"), frm_ReportDefinitionDetail_Globals._RptDefID)
        ' Numeric rows get only the ID and type, so their Operator starts empty, unlike the text,
        ' date and data grids.
        view.SetRowCellValue(e.RowHandle, view.Columns("FieldType"), "numeric")
    End Sub

    Private Sub GridView7_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView7.InitNewRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = DirectCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        view.SetRowCellValue(e.RowHandle, view.Columns("RptDefID"), frm_ReportDefinitionDetail_Globals._RptDefID)
        view.SetRowCellValue(e.RowHandle, view.Columns("FieldType"), "date")
        view.SetRowCellValue(e.RowHandle, view.Columns("Operator"), "=")
    End Sub

    Private Sub DateEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateEdit1.EditValueChanged
        ' Stores the editor's display text, not its date value, so DefaultValue keeps whatever
        ' format DateEdit1 shows. EndEdit commits the change to the binding source straight away.
        GridView7.SetRowCellValue(GridView7.FocusedRowHandle, "DefaultValue", DateEdit1.Text)
        TblRptDefParamDateBindingSource.EndEdit()
    End Sub

    Private Sub LookUpDateRange_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpDateRange.EditValueChanged
        ' Here the lookup's EditValue is stored as it is, unlike the text taken from DateEdit1
        ' above.
        GridView7.SetRowCellValue(GridView7.FocusedRowHandle, "DefaultValue", LookUpDateRange.EditValue)
        TblRptDefParamDateBindingSource.EndEdit()
    End Sub

    Private Sub GridView9_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView9.CellValueChanged
        If e.Column.FieldName = "ParamID" Then
            ' A null ParamID becomes 0, which still runs the lookup, with "ParamID = 0".
            UpdateValueList(CLng(nz(e.Value, 0)))
        End If
    End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    Private Sub GridView9_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView9.FocusedRowChanged
        Dim lngParamID As Long = nz(GridView9.GetFocusedRowCellValue("ParamID"), 0)
        ' Rows without a ParamID skip the refresh, so the combo keeps the items from the last row
        ' that had one.
        If lngParamID <> 0 Then
            UpdateValueList(lngParamID)
        End If
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    Private Sub GridView9_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView9.InitNewRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = DirectCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        view.SetRowCellValue(e.RowHandle, view.Columns("RptDefID"), frm_ReportDefinitionDetail_Globals._RptDefID)
        view.SetRowCellValue(e.RowHandle, view.Columns("FieldType"), "data")
        view.SetRowCellValue(e.RowHandle, view.Columns("Operator"), "=")
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Rebuilds the value choices for one parameter. A comma list stored on tbl_RptParam is used
    ''' before any DataSourceID. Otherwise the data source row's DataSourceType picks which loader
    ''' fills the combo. A type not matched below adds nothing.
    ''' </summary>
    Private Function UpdateValueList(ByVal ParamID As Long)
        ' Any runtime error below jumps to the handler at the end of the function.
        On Error GoTo hell

        ' Clearing first means every call starts from an empty combo, even when the parameter is
        ' not found.
        RepositoryItemComboBox3.Items.Clear()
        Dim rs As New KARecordset
        Dim rs2 As KARecordset = Nothing
        rs.SQLFrom = "tbl_RptParam"
        rs.SQLWhere = "ParamID = " & ParamID.ToString
        rs.Open()
        If Not rs.EOF Then
            'see if list is in tbl_RptParam
            If nz(rs.GetField("list"), "") <> "" Then
                ' Split does not trim, so a list of "A, B" gives the items "A" and " B".
                Dim LL() As String = Split(rs.GetField("list"), ",")
                Me.RepositoryItemComboBox3.Items.AddRange(LL)
            ElseIf IsDBNull(rs.GetField("DataSourceID")) = False Then
                Dim strDS As String
                rs2 = New KARecordset
                rs2.SQLFrom = "tbl_RptDataSource"
                rs2.SQLWhere = "DataSourceID = " & rs.GetField("DataSourceID")
                rs2.Open()
                If Not rs2.EOF Then
                    strDS = rs2.GetField("DataSourceType")
                    Dim arr As ArrayList
                    If strDS = "Access" Then
                        If IsDBNull(rs2.GetField("DataSourceFile")) = False Then
                            arr = GetAccessList(rs2.GetField("DataSourceFile"), nz(rs2.GetField("Password"), ""), rs2.GetField("TableQueryView"), rs.GetField("DataSourceField"))
                            Me.RepositoryItemComboBox3.Items.AddRange(arr)
                        End If
                    ElseIf strDS = "EvraVan" Then
                        arr = GetEvraVanList(rs2.GetField("TableQueryView"), rs.GetField("DataSourceField"))
                        Me.RepositoryItemComboBox3.Items.AddRange(arr)
                    ElseIf strDS = "ODBC" Then
                        arr = GetDSNDataList(rs2.GetField("DSN"), rs2.GetField("TableQueryView"), nz(rs2.GetField("Username"), ""), nz(rs2.GetField("Password"), ""), rs.GetField("DataSourceField"))
                        Me.RepositoryItemComboBox3.Items.AddRange(arr)
                    ElseIf strDS = "PDC" Then
                        arr = GetPDCList(rs2.GetField("TableQueryView"), rs.GetField("DataSourceField"))
                        Me.RepositoryItemComboBox3.Items.AddRange(arr)
                    ElseIf strDS = "SDC" Then
                        arr = GetSDCList(rs2.GetField("TableQueryView"), rs.GetField("DataSourceField"))
                        Me.RepositoryItemComboBox3.Items.AddRange(arr)
                    ElseIf strDS = "Query Builder" Then
                        arr = GetQBList(rs2.GetField("QBType"), rs2.GetField("QBConnection"), rs2.GetField("QBSQL"), rs.GetField("DataSourceField"))
                        Me.RepositoryItemComboBox3.Items.AddRange(arr)
                    End If
                End If
                ' rs2 is only created inside this branch, so closing it here never touches
                ' Nothing.
                rs2.Close()
                rs2 = Nothing
            End If
        End If
        rs.Close()
        rs = Nothing
        Exit Function
hell:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        ' GoTo -1 clears the active error so Resume Next can take effect. A failing Close in the
        ' cleanup then cannot raise a second error.
        On Error GoTo -1
        On Error Resume Next
        If rs2 IsNot Nothing Then rs2.Close()
        If rs IsNot Nothing Then rs.Close()
    End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

    Private Sub btnDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesign.Click
        Dim lngRptDesignID As Long = nz(RptDesignIDLookUpEdit.EditValue, 0)
        Dim RptDefID As Long = frm_ReportDefinitionDetail_Globals._RptDefID

        If lngRptDesignID <> 0 Then
            ' EndEdit commits edits still pending in the bound controls, so the Update calls below
            ' see them.
            TblRptDefBindingSource.EndEdit()

            Dim frmDesigner As frm_ReportDesigner
            Dim curUser As String

            ' The definition row is saved first, ahead of the parameter and category tables whose
            ' rows carry its RptDefID. The designer then opens against saved data.
            Tbl_RptDefTableAdapter.Update(DataSet1.tbl_RptDef)
            Tbl_RptDefCategoryTableAdapter.Update(DataSet1.tbl_RptDefCategory)
            Tbl_RptDefBatchGroupTableAdapter.Update(DataSet1.tbl_RptDefBatchGroup)
            Tbl_RptDefParamTextTableAdapter.Update(DataSet1.tbl_RptDefParamText)
            Tbl_RptDefParamNumericTableAdapter.Update(DataSet1.tbl_RptDefParamNumeric)
            Tbl_RptDefParamDateTableAdapter.Update(DataSet1.tbl_RptDefParamDate)
            Tbl_RptDefParamDataTableAdapter.Update(DataSet1.tbl_RptDefParamData)

            frmDesigner = New frm_ReportDesigner
            curUser = dlookup("UserID", "tbl_RptDesign", "RptDesignID = " & lngRptDesignID)

            ' A design may be opened only by the user recorded in tbl_RptDesign, matched against
            ' the piece of My.User.Name that getarg returns. In SystemMode the check is skipped
            ' and any design can be opened.
            If curUser <> getarg(My.User.Name, 2, "\") And My.Settings.SystemMode = False Then
                sfp_msgbox("You cannot edit a report design by another user!", MsgBoxStyle.Exclamation, "Warning")
            Else
                If RptDefID = 0 Then
                    frmDesigner.Show(lngRptDesignID, 0)
                Else
                    frmDesigner.Show(lngRptDesignID, RptDefID)
                End If
            End If

        End If
    End Sub

    Private Sub RptDefNameTextEdit_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RptDefNameTextEdit.Leave
        ' The owner is filled in only while it is blank, so an existing UserID is never
        ' overwritten. In SystemMode it becomes "system".
        If UserIDTextEdit.Text = "" Then
            If My.Settings.SystemMode = True Then
                UserIDTextEdit.Text = "system"
            Else
                UserIDTextEdit.Text = veltenorUtil.getarg(My.User.Name, 2, "\")
            End If
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            Dim strOnline As String = "Online Help"
            Dim strWebsite As String = GetEvraVanPref(strOnline, "")

            ' The "Online Help" preference is used as a base address, and "report-creating" is
            ' appended directly with no separator added.
            Process.Start(strWebsite & "report-creating")
        Catch
            ' Any failure to open the page is shown as a message instead of being raised.
            sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Writes to the focused row, which cmdFileName_Click has just made the new row. ParamName
        ' is then forced to "Filename".
        GridView3.SetRowCellValue(GridView3.FocusedRowHandle, "DefaultValue", OpenFileDialog1.FileName.ToString)
        GridView3.SetRowCellValue(GridView3.FocusedRowHandle, "ParamName", "Filename")
        TblRptDefParamTextBindingSource.EndEdit()
    End Sub

    Private Sub cmdFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileName.Click
        ' The row is added before the dialog opens, so InitNewRow has already set RptDefID, "text"
        ' and "=" when FileOk fills it.
        GridView3.AddNewRow()
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The field is Shared, so one value serves every open instance of this form, and any instance
    ''' that changes it affects them all.
    ''' </summary>
    Public Class frm_ReportDefinitionDetail_Globals
        Public Shared _RptDefID As Long
    End Class
End Class
