' Edits the report category table in a grid. The table is loaded when the form opens, and deleting
' a row from the grid's navigator needs a Yes answer. Pending edits are committed and written back
' through the table adapter when the form closes.
Imports System.Windows.Forms

Public Class frm_Category
    Private Sub frm_Category_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim MainView As DevExpress.XtraGrid.Views.Base.BaseView = GridControl1.FocusedView
        'This procedure is equivalent to clicking its GridView's Update (tick) button on the GridControl's embedded navigator
        If Not (MainView.PostEditor() And MainView.UpdateCurrentRow()) Then
            e.Cancel = True
        Else
            Me.tbl_RptCategoryTableAdapter.Update(Me.DataSet1.tbl_RptCategory)
        End If
    End Sub

    Private Sub XtraForm1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tbl_RptCategoryTableAdapter.Fill(Me.DataSet1.tbl_RptCategory)
        AddHandler GridControl1.EmbeddedNavigator.ButtonClick, AddressOf Grid_DataNavigator1_ButtonClick
        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If
    End Sub

    Private Sub Grid_DataNavigator1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
        Select Case e.Button.ButtonType
            Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                ' Both No and Cancel mark the click as handled, which stops the navigator from
                ' removing the row.
                If MessageBox.Show("Do you want to delete the current record?", "Confirm deletion", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        Try
            Dim pref As String = "Online Help"
            ' The address is the Online Help preference followed by a fixed path. Any failure to
            ' start it is shown in a message box instead of being raised.
            System.Diagnostics.Process.Start(GetEvraVanPref(pref, "") & "reports-manager")
        Catch
            sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try

    End Sub
End Class
