Public Class OutlookConnectionForm

    ''' <summary>
    ''' Holds the last string built, even if its test failed; stays empty if Connect was never
    ''' clicked.
    ''' </summary>
    Public ConnectionString As String = ""
    Private Sub buttonConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonConnect.Click
        ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Exchange 4.0;" & _
                 "MAPILEVEL="
        ConnectionString = ConnectionString & MAPILEVEL.Text & ";" & _
                            "TABLETYPE="
        ' 0 selects folders, 1 address books.
        ConnectionString = ConnectionString & TableType.Text & ";" & _
                         "PROFILE="
        ConnectionString = ConnectionString & Profile.Text
        ConnectionString = ConnectionString & ";" & "DATABASE=C:\Temp;"

        Using connection As New System.Data.OleDb.OleDbConnection(ConnectionString)
            Me.Cursor = Cursors.WaitCursor
            Try
                connection.Open()
                ' Only a test-open that succeeds closes the dialog; after a failure it stays open so
                ' the entries can be corrected.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As System.Exception
                MessageBox.Show(ex.Message, "Connection Failure.")
            Finally
                'This code will run whether or not the Try block raises an error.
                Me.Cursor = Cursors.Default
            End Try
        End Using
    End Sub
End Class
