''' <summary>
''' Lists the received emails stored for the current report database file, read from the Jet data
''' file named in settings. Show loads them newest first into the grid, sets column editors and
''' formats, groups them by status and then displays the form. The refresh button reruns the same
''' query, and the purge button deletes those rows after a confirmation and then closes the form.
''' </summary>
Public Class frm_ViewEmailInbox
    Dim DataSourceID As Long
    Public Shadows Sub Show()
        On Error GoTo ErrorHandler
        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection()
        OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.RPDataFile
        Dim oleDApp As System.Data.OleDb.OleDbDataAdapter
        oleDApp = New System.Data.OleDb.OleDbDataAdapter("Select OriginatorName, OriginatorAddr, DateReceived, EmailSubject, EmailMessage, DateTimeProcessed, Status FROM tbl_EmailsReceived Where RDBFile = ? Order by DateReceived Desc", OleDbConnection1)
        ' OleDb binds "?" placeholders by position, so this one value fills the RDBFile filter.
        oleDApp.SelectCommand.Parameters.AddWithValue("?", My.Settings.RDBFile)
        Dim dset = New System.Data.DataSet
        oleDApp.Fill(dset)
        GridControl1.DataSource = dset.Tables(0)
        ' Column indices follow the select list: 4 is EmailMessage, 2 DateReceived, 5
        ' DateTimeProcessed, 6 Status, so reordering the query shifts these settings.
        GridView1.Columns(4).ColumnEdit = RepositoryItemMemoEdit1
        GridView1.Columns(2).DisplayFormat.FormatString = "MMM/d/yyyy hh:mm tt"
        GridView1.Columns(5).DisplayFormat.FormatString = "MMM/d/yyyy hh:mm tt"
        GridView1.Columns(6).GroupIndex = 1
        MyBase.Show()
        Exit Sub
ErrorHandler:
        ' Any failure while loading skips MyBase.Show, so the message appears and the form stays
        ' hidden.
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
    End Sub
    Private Sub cmdPurge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPurge.Click
        If sfp_msgbox("Are you sure you want to delete all Emails in the Inbox", MsgBoxStyle.YesNo, "Confirm Purge") = MsgBoxResult.Yes Then
            ' Doubling quotes keeps a value like O'Neil inside the literal as 'O''Neil'.
            DoCmd.RunSQL("Delete * from tbl_EmailsReceived Where RDBFile = '" & Replace(My.Settings.RDBFile, "'", "''") & "'", My.Settings.RPDataFile)
        End If
        ' Runs whether or not the purge was confirmed.
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Unlike Show, there is no error handler here, so a query failure propagates out of the
        ' click handler.
        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection()
        OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.RPDataFile
        Dim oleDApp As System.Data.OleDb.OleDbDataAdapter
        oleDApp = New System.Data.OleDb.OleDbDataAdapter("Select OriginatorName, OriginatorAddr, DateReceived, EmailSubject, EmailMessage, DateTimeProcessed, Status FROM tbl_EmailsReceived Where RDBFile = ? Order by DateReceived Desc", OleDbConnection1)
        oleDApp.SelectCommand.Parameters.AddWithValue("?", My.Settings.RDBFile)
        Dim dset = New System.Data.DataSet
        oleDApp.Fill(dset)
        GridControl1.DataSource = dset.Tables(0)
    End Sub
End Class
