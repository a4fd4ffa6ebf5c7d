' Edits the batch group table in a grid bound to a typed dataset, filling it on load and writing
' changes back through the table adapter. Pending edits are also saved before the focused row's ID
' is passed to the queue detail form, and closing is blocked while the grid holds an edit it
' cannot commit.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Public Class frm_BatchGroup

    Private Sub frm_BatchGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim view As DevExpress.XtraGrid.Views.Base.BaseView
        view = GridControl1.FocusedView
        Dim updatesucceeded As Boolean
        ' Both the editor value and the row must commit; any failure cancels closing so unsaved
        ' input stays in the grid.
        updatesucceeded = view.PostEditor()
        updatesucceeded = updatesucceeded And view.UpdateCurrentRow()
        If updatesucceeded = False Then
            e.Cancel = True
        Else
            Me.tbl_RptBatchGroupTableAdapter.Update(Me.DataSet1.tbl_RptBatchGroup)
        End If
    End Sub

    Private Sub XtraForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tbl_RptBatchGroupTableAdapter.Fill(Me.DataSet1.tbl_RptBatchGroup)
        ' This handler applies the delete confirmation to the grid's own navigator buttons.
        AddHandler GridControl1.EmbeddedNavigator.ButtonClick, AddressOf Grid_DataNavigator1_ButtonClick

        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If
    End Sub

    Private Sub Grid_DataNavigator1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
        ' prompt for record deletion

        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            If MessageBox.Show("Do you want to delete the current record?", "Confirm deletion", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                ' Marking the click handled stops the grid removing the row, so both No and Cancel
                ' keep it.
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub btnAddToQueue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddToQueue.Click
        ' Writes pending edits before the focused row's ID is read.
        Me.tbl_RptBatchGroupTableAdapter.Update(Me.DataSet1.tbl_RptBatchGroup)
        Dim lngBatchGroupID As Long
        Dim strBatchGroupID As String = GridView1.GetFocusedRowCellDisplayText("BatchGroupID")
        If IsNumeric(strBatchGroupID) Then
            lngBatchGroupID = strBatchGroupID
        End If
        ' Empty or non-numeric text leaves the ID at 0, so no queue form opens.
        If lngBatchGroupID <> 0 Then
            frm_AddQueueDetail.MdiParent = Me.MdiParent
            frm_AddQueueDetail.Show(0, 0, lngBatchGroupID)
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            Dim ApplicationName As String = "Online Help"
            ' Appends the page name to the stored online help preference; any failure opening it
            ' is shown as a message.
            Dim strURL As String = veltenorUtil.GetEvraVanPref(ApplicationName, "") & "batch-report"
            System.Diagnostics.Process.Start(strURL)
        Catch
            veltenorUtil.sfp_msgbox(Err.Description, vbOKOnly, "Not Available")
        End Try
    End Sub

End Class
