' Lets the user pick a named range from an Excel workbook and passes the file path and range name
' back through My.Settings. ShowDialog fills the file box before showing the form, and Load reads
' that box, so the path must be set first. Load runs Excel in the background, lists the workbook's
' names, and closes the workbook without saving.
Imports Microsoft.Office.Interop

Public Class frm_ImportExcel
    Public Shadows Sub ShowDialog(ByVal xExcelFile As String)
        dispFile.Text = xExcelFile
        MyBase.ShowDialog()
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ' With no range chosen, the form stays open and neither setting is written.
        If ChooseRange.SelectedItem Is Nothing Then Exit Sub
        My.Settings.ReturnString = dispFile.Text
        My.Settings.ReturnString2 = ChooseRange.SelectedItem.ToString
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frm_ImportExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim xxlApp As Excel.Application
        Dim xxlBook As Excel.Workbook
        Dim cntr As Integer

        xxlApp = CreateObject("Excel.Application")
        Try
            xxlBook = xxlApp.Workbooks.Open(dispFile.Text)

            ' List the named ranges of the workbook.
            With xxlBook
                For cntr = 1 To .Names.Count
                    ChooseRange.Items.Add(.Names.Item(cntr).Name)
                Next
            End With

            xxlBook.Close(False)
            xxlBook = Nothing
        Finally
            xxlApp.Quit()
            xxlApp = Nothing
        End Try
    End Sub
End Class
