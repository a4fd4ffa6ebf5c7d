''' <summary>
''' Asks for one specific date under the shown parameter name. OK writes the picked date as a short
''' date string to My.Settings.ReturnString and closes, while Cancel leaves that setting unchanged.
''' </summary>
Public Class frm_InputDateSpecific
    Public Sub ShowDialog(ByVal ParamName As String)
        dispParameter.Text = ParamName
        MyBase.ShowDialog()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        My.Settings.ReturnString = selDate.Value.ToShortDateString
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
