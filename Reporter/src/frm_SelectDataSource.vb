''' <summary>
''' Lets the user pick a report data source from a list that is filled from tbl_RptDataSource on
''' load. Select stores the chosen value in My.Settings.ReturnID for the caller to read, while
''' Cancel closes without touching it.
''' </summary>
Public Class frm_SelectDataSource

    Private Sub frm_SelectDataSource_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        My.Settings.ReturnID = Me.ListBoxControl1.SelectedValue
        Me.Close()
    End Sub
End Class
