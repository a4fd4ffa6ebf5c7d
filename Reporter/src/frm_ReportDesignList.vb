''' <summary>
''' Lists report designs in a DevExpress grid bound to DataSet1.tbl_RptDesign, and lets the user
''' open, create, copy, preview and delete them. Grid edits stay in the dataset until a handler
''' calls Tbl_RptDesignTableAdapter.Update, so almost every action saves pending changes first. Edit
''' and delete are checked against the row's UserID unless My.Settings.SystemMode is on. Marking a
''' design private is undone unless the current user owns it. The initial load uses FillBy, while
''' refresh, focus and copy reload with Fill.
''' </summary>
Public Class frm_ReportDesignList

    ''' <summary>
    ''' Closing writes any unsaved grid edits, such as changed names or private flags, back to the
    ''' database; without it they are lost.
    ''' </summary>
    Private Sub frm_ReportDesignList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' try to add the design
        Tbl_RptDesignTableAdapter.Update(DataSet1.tbl_RptDesign)

    End Sub

    Private Sub frm_ReportDesignList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus

        ' Saving before reloading keeps local edits from being thrown away by Fill, which then
        ' also brings in designs saved from a designer window opened from this form.
        Tbl_RptDesignTableAdapter.Update(DataSet1.tbl_RptDesign)
        Tbl_RptDesignTableAdapter.Fill(DataSet1.tbl_RptDesign)
        GridControl1.RefreshDataSource()

    End Sub

    Private Sub frm_ReportDesignList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The first load is filtered through FillBy, whereas every later reload uses the
        ' unfiltered Fill.
        Tbl_RptDesignTableAdapter.FillBy(DataSet1.tbl_RptDesign, getarg(My.User.Name, 2, "\"), False)

        ' The help button is shown only when the configured application name matches this fixed
        ' value.
        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If

    End Sub

    Private Sub btnDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesign.Click

        ' RptDesignID is passed through nz with a default of 0; the check below opens the designer
        ' only for an ID above 0.
        Dim lngRptDesignID As Long = nz(GridView1.GetFocusedRowCellValue("RptDesignID"), 0)
        Dim strUserID As String

        ' Pending edits are saved before the designer opens, so it reads the current stored row.
        Tbl_RptDesignTableAdapter.Update(DataSet1.tbl_RptDesign)

        If lngRptDesignID > 0 Then
            strUserID = nz(GridView1.GetFocusedRowCellValue("UserID"), 0)

            ' A user may edit only rows whose UserID equals the value getarg derives from
            ' My.User.Name; SystemMode lifts this check.
            If strUserID <> getarg(My.User.Name, 2, "\") And Not My.Settings.SystemMode Then
                sfp_msgbox("You can only edit your own report designs", MsgBoxStyle.Exclamation, "Warning")

            Else
                Dim frmRptDesigner As New frm_ReportDesigner
                frmRptDesigner.Show(lngRptDesignID, 0)

            End If
        End If

    End Sub

    Private Sub DataNavigator1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles DataNavigator1.ButtonClick

        Dim strUserID As String

        ' Only the navigator's Remove button is checked; setting e.Handled cancels the removal.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            strUserID = nz(GridView1.GetFocusedRowCellValue("UserID"), 0)

            If strUserID <> getarg(My.User.Name, 2, "\") And Not My.Settings.SystemMode Then
                sfp_msgbox("You can only delete your own report designs", MsgBoxStyle.Exclamation, "Warning")
                e.Handled = True

            ElseIf MessageBox.Show("Do you want to delete the current report design?", "Confirm deletion", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then

                e.Handled = True


            Else
                ' The row is only removed from the dataset here; the database delete happens at
                ' the next Update call from closing, focus, refresh or another button.
                sfp_msgbox("Design deleted, please refresh this list", MsgBoxStyle.Exclamation, "")

            End If
        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        Tbl_RptDesignTableAdapter.Update(DataSet1.tbl_RptDesign)
        Tbl_RptDesignTableAdapter.Fill(DataSet1.tbl_RptDesign)
        GridControl1.RefreshDataSource()

    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        Dim lngRptDesignID As Long = nz(GridView1.GetFocusedRowCellValue("RptDesignID"), 0)
        Dim rstDesign As KARecordset
        Dim rstDesignNew As KARecordset

        If lngRptDesignID <> 0 Then
            ' Saving first matters because the copy is read from the database through KARecordset,
            ' not from the grid.
            Tbl_RptDesignTableAdapter.Update(DataSet1.tbl_RptDesign)
            rstDesign = New KARecordset
            rstDesignNew = New KARecordset

            rstDesign.SQLFrom = "tbl_RptDesign"
            ' For example, ID 42 gives the filter "RptDesignID = 42".
            rstDesign.SQLWhere = "RptDesignID = " & lngRptDesignID

            rstDesignNew.SQLFrom = "tbl_RptDesign"

            rstDesign.Open(KARecordset.DataMode.Read)
            ' The target recordset has no filter and is opened ReadWrite only so a new row can be
            ' added.
            rstDesignNew.Open(KARecordset.DataMode.ReadWrite)

            If Not rstDesign.EOF Then
                rstDesignNew.AddNew()

                If Not IsDBNull(rstDesign.GetField("RptDesignName")) Then
                    ' A name such as "Sales" becomes "Sales (Copy)"; null source fields are left
                    ' unset on the copy.
                    rstDesignNew.Item("RptDesignName") = rstDesign.GetField("RptDesignName").ToString & " (Copy)"
                End If

                If Not IsDBNull(rstDesign.GetField("RptStream")) Then
                    rstDesignNew.Item("RptStream") = rstDesign.GetField("RptStream").ToString
                End If

                ' The copy belongs to the current user, or to "system" in SystemMode, not to the
                ' original owner, so the copier can edit it.
                If My.Settings.SystemMode Then
                    rstDesignNew.Item("UserID") = "system"
                Else
                    rstDesignNew.Item("UserID") = getarg(My.User.Name, 2, "\")
                End If

                If Not IsDBNull(rstDesign.GetField("DataSourceType")) Then
                    rstDesignNew.Item("DataSourceType") = rstDesign.GetField("DataSourceType").ToString
                End If

                If Not IsDBNull(rstDesign.GetField("DataSourceID")) Then
                    rstDesignNew.Item("DataSourceID") = rstDesign.GetField("DataSourceID").ToString
                End If

                rstDesignNew.Update()

            End If

            ' Both recordsets are closed whether or not the source row was found.
            rstDesignNew.Close()
            rstDesign.Close()
            rstDesignNew = Nothing
            rstDesign = Nothing

            ' The reload makes the new copy appear in the grid.
            Tbl_RptDesignTableAdapter.Fill(DataSet1.tbl_RptDesign)
            GridControl1.RefreshDataSource()

        End If

    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        Dim lngRptDesignID As Long = nz(GridView1.GetFocusedRowCellValue("RptDesignID"), 0)

        If lngRptDesignID <> 0 Then
            Tbl_RptDesignTableAdapter.Update(DataSet1.tbl_RptDesign)
            ' Pending edits are saved so the preview reads the stored design.
            veltenor_PrintPreview(0, lngRptDesignID, "", "", 0)

        End If

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Dim frmRptDesigner As New frm_ReportDesigner

        ' A new design passes 0 where the edit handlers pass an existing ID.
        frmRptDesigner.Show(0, 0)

    End Sub

    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged

        If e.Column.FieldName = "RptDesignPrivate" Then
            If e.Value = True Then
                ' Setting the flag back to False raises this event again, but the False value
                ' passes through without further change, so no loop results.
                If CStr(GridView1.GetRowCellValue(e.RowHandle, "UserID")) <> getarg(My.User.Name, 2, "\") Then
                    GridView1.SetRowCellValue(e.RowHandle, "RptDesignPrivate", False)
                End If
            End If
        End If

    End Sub

    Private Sub GridView1_RowCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.RowCountChanged

    End Sub

    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click

        Try
            ' Any failure to open the help address, such as a missing preference, is shown with
            ' Err.Description instead of being raised.
            System.Diagnostics.Process.Start(GetEvraVanPref("Online Help", "") & "report-design-software")
        Catch
            sfp_msgbox(Err.Description, vbOKOnly, "Not Available")
        End Try

    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick

        ' Double-clicking follows the same save, ownership check and open steps as
        ' btnDesign_Click.
        Dim lngRptDesignID As Long = nz(GridView1.GetFocusedRowCellValue("RptDesignID"), 0)
        Dim strUserID As String

        Tbl_RptDesignTableAdapter.Update(DataSet1.tbl_RptDesign)

        If lngRptDesignID > 0 Then
            strUserID = nz(GridView1.GetFocusedRowCellValue("UserID"), 0)

            If strUserID <> getarg(My.User.Name, 2, "\") And Not My.Settings.SystemMode Then
                sfp_msgbox("You can only edit your own report designs", MsgBoxStyle.Exclamation, "Warning")

            Else
                Dim frmRptDesigner As New frm_ReportDesigner
                frmRptDesigner.Show(lngRptDesignID, 0)

            End If
        End If

    End Sub

End Class
