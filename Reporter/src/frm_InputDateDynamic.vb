''' <summary>
''' Asks for a date parameter by showing its name beside a lookup list filled from the date lookup
''' table, then passes the choice back in My.Settings.ReturnString. Picking a non-empty entry or
''' pressing OK stores the value and closes. Cancel closes without writing it, so the caller reads
''' whatever value was there before.
''' </summary>
Public Class frm_InputDateDynamic
    Public Sub ShowDialog(ByVal ParamName As String)
        dispParameter.Text = ParamName
        MyBase.ShowDialog()
    End Sub
    Private Sub frm_InputDateDynamic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Tbl_DateLookupTableAdapter.Fill(Me.DataSet1.tbl_DateLookup)

        ' Clears the selection after filling; the change handler ignores empty values, so this
        ' reset does not close the form.
        LookUpEdit1.EditValue = ""
    End Sub
    Private Sub LookUpEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEdit1.EditValueChanged
        If LookUpEdit1.EditValue <> "" Then
            My.Settings.ReturnString = LookUpEdit1.EditValue
            Me.Close()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        My.Settings.ReturnString = LookUpEdit1.EditValue
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
