''' <summary>
''' Loads report parameter rows for the current user, keyed by getarg applied to the Windows user
''' name, into a grid and saves grid edits back through the same table adapter when the form closes.
''' New grid rows are stamped with that same key, so they match the load filter. A Help button that
''' opens an online page appears only for one application name.
''' </summary>
Public Class frm_UserParameters

    Private Sub frm_GlobalParameters_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim View As DevExpress.XtraGrid.Views.Base.BaseView = GridControl1.FocusedView
        ' Pending editor and row edits must be committed before Update, or the last change would
        ' not reach the dataset; if either call returns False, closing is cancelled.
        If View.PostEditor() And View.UpdateCurrentRow() Then
            Me.tbl_rptParametersTableAdapter.Update(Me.DataSet1.tbl_rptParameters)
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_GlobalParameters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.tbl_rptParametersTableAdapter.FillBy(Me.DataSet1.tbl_rptParameters, getarg(My.User.Name, 2, "\"))

        If My.Settings.Item("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim View As DevExpress.XtraGrid.Views.Base.ColumnView = sender
        View.SetRowCellValue(e.RowHandle, View.Columns("UserID"), getarg(My.User.Name, 2, "\"))

    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            Dim str As String

            str = "Online Help"
            ' Any failure, such as a missing preference, shows its error text instead of opening
            ' the page.
            Call System.Diagnostics.Process.Start(veltenorUtil.GetEvraVanPref(str, "") & "report-user-parameter")
        Catch
            Call sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try
    End Sub
End Class
