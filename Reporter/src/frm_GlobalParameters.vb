' Edits global report parameters in a DevExpress grid. On load, FillByGlobal fills the dataset
' table; on closing, pending grid edits are committed and the table is saved through its table
' adapter. A help button appears only under one application name.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Public Class frm_GlobalParameters

    Private Sub frm_GlobalParameters_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim View As BaseView = GridControl1.FocusedView
        ' Or does not short-circuit, so UpdateCurrentRow runs even if PostEditor fails. Either
        ' failure cancels closing and skips saving.
        If (Not View.PostEditor() Or Not View.UpdateCurrentRow()) Then
            e.Cancel = True
        Else
            tbl_rptParametersTableAdapter.Update(DataSet1.tbl_rptParameters)
        End If
    End Sub


    Private Sub frm_GlobalParameters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbl_rptParametersTableAdapter.FillByGlobal(DataSet1.tbl_rptParameters)

        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If
    End Sub


    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            Dim dPref As String = "Online Help"
            Dim webAddress As String = veltenorUtil.GetEvraVanPref(dPref, "")
            ' The page name is appended straight onto the preference value. Any exception shows
            ' its description in a message box.
            Process.Start(webAddress + "global-parameter")
        Catch
            veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try
    End Sub


    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub
End Class
