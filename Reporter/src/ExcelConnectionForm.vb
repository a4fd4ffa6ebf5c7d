' Builds an OLE DB connection string for an Excel workbook from three text fields and test-opens
' it before the dialog closes. Choosing a provider fills the provider and extended-property
' fields, browsing fills the file path, and the connect button joins the three in that order.
' ConnectionString stays public and keeps the last string tried, even after a failed open.
Imports System.Data.OleDb
Public Class ExcelConnectionForm
    Public ConnectionString As String = ""

    Private Sub buttonConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonConnect.Click
        Me.ConnectionString = Provider.Text
        ' Parts are joined with no separator, so Provider.Text must end in ";", as both presets
        ' do; ACE with book.xlsx gives "Provider=Microsoft.ACE.OLEDB.12.0;Data
        ' Source=book.xlsx;Extended Properties=...".
        Me.ConnectionString &= "Data Source=" & ExcelFile.Text & ";"
        Me.ConnectionString &= ExtProp.Text
        ' The test connection is disposed whether or not it opens; only the string is kept.
        Using connection As New OleDbConnection(Me.ConnectionString)
            Me.Cursor = Cursors.WaitCursor
            Try
                connection.Open()
                ' Only a test-open that succeeds closes the dialog; a failed one keeps it open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Connection Failure.")
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End Using
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Me.OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ExcelFile.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub SelectProvider_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectProvider.EditValueChanged
        ' Any other EditValue leaves both fields as they were.
        Select Case SelectProvider.EditValue
            Case "ACE"
                Provider.Text = "Provider=Microsoft.ACE.OLEDB.12.0;"
                ExtProp.Text = "Extended Properties=""Excel 12.0;HDR=YES"";Persist Security Info=False"
            Case "JET"
                Provider.Text = "Provider=Microsoft.Jet.OLEDB.4.0;"
                ExtProp.Text = "Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"";"
        End Select
    End Sub
End Class
