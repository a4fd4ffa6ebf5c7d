' Shows report definitions in a grid bound to a dataset and lets the user add, edit, preview, copy
' and delete them. Most actions first call Update on the definition table adapter, so pending grid
' edits are saved before another form, the preview or the copy reads them. Ownership is checked by
' comparing a row's UserID with a value that getarg derives from the login name, and the check is
' skipped when SystemMode is on. Rows whose RptDefID is not positive count as new and not yet
' reloaded, so edit and preview ask the user to refresh first.
Option Explicit On

Public Class frm_ReportDefinitionList

    Private Sub frm_ReportDefinitionList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves any grid edits still pending when the form closes, since none of the button
        ' actions may have run after the last change.
        Me.Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)
    End Sub

    Private Sub frm_ReportDefinitionList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Tbl_RptDesignTableAdapter.Fill(Me.DataSet1.tbl_RptDesign)
        ' FillBy1 receives the same login-derived value that the ownership checks compare against
        ' UserID, plus a False flag.
        Me.Tbl_RptDefTableAdapter.FillBy1(Me.DataSet1.tbl_RptDef, getarg(My.User.Name, 2, "\"), False)

        ' The help button is shown only when the ApplicationName setting equals this exact string.
        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            Me.cmdHelp.Visible = True
        Else
            Me.cmdHelp.Visible = False
        End If

    End Sub

    Private Sub btnEditView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditView.Click
        ' Saves first so that the detail form reads the current data rather than older database
        ' values.
        Me.Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)

        Dim lngRptDefID As Long
        Dim UserID As String


        ' A missing ID becomes 0 through nz, which sends the row to the refresh message below.
        lngRptDefID = nz(GridView1.GetFocusedRowCellValue("RptDefID"), 0)

        If lngRptDefID > 0 Then
            UserID = nz(GridView1.GetFocusedRowCellValue("UserID"), 0)
            ' Outside SystemMode, a user may open only rows whose UserID equals their own
            ' login-derived value.
            If UserID <> getarg(My.User.Name, 2, "\") And Not My.Settings.SystemMode Then
                sfp_msgbox("You can only edit your own report definitions", MsgBoxStyle.Exclamation, "Warning")
            Else
                ' The detail form shares this form's MDI parent, so it opens in the same container
                ' window.
                frm_ReportDefinitionDetail.MdiParent = Me.MdiParent

                frm_ReportDefinitionDetail.Show(lngRptDefID)
            End If
        Else
            sfp_msgbox("This is a new definition.  Please refresh the list first and then edit the report", MsgBoxStyle.Information, "")
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Me.Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)
        Me.Tbl_RptDesignTableAdapter.Fill(Me.DataSet1.tbl_RptDesign)
        ' Refresh reloads definitions with Fill, not with the FillBy1 query that Load uses.
        Me.Tbl_RptDefTableAdapter.Fill(Me.DataSet1.tbl_RptDef)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Me.Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)
        Dim lngRptDefID As Long

        'Returns the rptDefID for the current cursor position
        lngRptDefID = nz(GridView1.GetFocusedRowCellValue("RptDefID"), 0)

        If lngRptDefID > 0 Then
            '.CheckForPromptedReport() returns 0 if the user cancels it, -1 if it's not a prompted report and the new definition ID if the "Run A Copy" flag is
            'turned on in the report.
            lngRptDefID = mod_Print.CheckForPromptedReport(lngRptDefID)
            ' Only 0 stops the run; any other returned value is passed to the preview as the
            ' definition ID.
            If lngRptDefID = 0 Then
                sfp_msgbox("Report Cancelled", MsgBoxStyle.Information, "")
            Else
                veltenor_PrintPreview(lngRptDefID, 0, "", "", 0)
            End If
        Else
            sfp_msgbox("This is a new definition.  Please refresh the list first and then edit the report", MsgBoxStyle.Information, "")
        End If

    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Me.Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)
        Dim lngRptDefID As Long

        'Returns the rptDefID for the current cursor position
        lngRptDefID = nz(GridView1.GetFocusedRowCellValue("RptDefID"), 0)


        If lngRptDefID > 0 Then
            CopyRptDef(lngRptDefID, False)
            ' Reloads the table so that the new copy appears in the grid.
            Me.Tbl_RptDefTableAdapter.Fill(Me.DataSet1.tbl_RptDef)
        End If
    End Sub

    Private Sub DataNavigator1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles DataNavigator1.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Dim UserID As String
            UserID = nz(GridView1.GetFocusedRowCellValue("UserID"), "")
            ' Rows owned by "temp" or with no owner can be deleted by anyone after confirmation,
            ' with a warning that a queued report may still use them.
            If UserID = "temp" Or UserID = "" Then
                If MessageBox.Show("Do you want to delete the current report definition (It may still be needed for a queued report) ?", _
                                    "Confirm deletion", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                    ' Setting Handled cancels the navigator's remove, so the row stays.
                    e.Handled = True
                End If
            ElseIf UserID <> getarg(My.User.Name, 2, "\") And Not My.Settings.SystemMode Then
                sfp_msgbox("You can only delete your own report definitions", MsgBoxStyle.Exclamation, "Warning")
                ' Blocks deletion of another user's definition unless SystemMode is on.
                e.Handled = True
            Else
                If MessageBox.Show("Do you want to delete the current report definition?", _
                                    "Confirm deletion", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        If Not My.Settings.SystemMode Then
            ' Stamps each new row with its creator's ID, or "system" in SystemMode, so the creator
            ' passes the edit and delete ownership checks.
            view.SetRowCellValue(e.RowHandle, view.Columns("UserID"), getarg(My.User.Name, 2, "\"))
        Else
            view.SetRowCellValue(e.RowHandle, view.Columns("UserID"), "system")
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            Dim WebSite As String

            WebSite = GetEvraVanPref("Online Help", "")
            ' The help address is the stored preference with a fixed page name appended; any
            ' failure, including an empty preference, shows the error description instead.
            System.Diagnostics.Process.Start(WebSite & "business-objects-reporting")
        Catch
            sfp_msgbox(Err.Description, vbOKOnly, "Not Available")
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        ' Double-clicking the grid runs the same save, ID check and ownership check as the edit
        ' button.
        Me.Tbl_RptDefTableAdapter.Update(Me.DataSet1.tbl_RptDef)
        Dim lngRptDefID As Long
        Dim UserID As String


        lngRptDefID = nz(GridView1.GetFocusedRowCellValue("RptDefID"), 0)

        If lngRptDefID > 0 Then
            UserID = nz(GridView1.GetFocusedRowCellValue("UserID"), 0)
            If UserID <> getarg(My.User.Name, 2, "\") And Not My.Settings.SystemMode Then
                sfp_msgbox("You can only edit your own report definitions", MsgBoxStyle.Exclamation, "Warning")
            Else
                frm_ReportDefinitionDetail.MdiParent = Me.MdiParent

                frm_ReportDefinitionDetail.Show(lngRptDefID)
            End If
        Else
            sfp_msgbox("This is a new definition.  Please refresh the list first and then edit the report", MsgBoxStyle.Information, "")
        End If
    End Sub

End Class
