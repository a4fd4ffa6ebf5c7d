' Loads and saves one row of tbl_RDBs, matched on the configured RDB file, which holds mail
' account settings and timing values. It also controls a Windows service named "Report Processor"
' on the local machine. On load the row fills the text boxes and the service status is shown. The
' OK and Start buttons both write the boxes back through SavePrefs, so Start restarts the service
' only after the settings are saved. A separate button exports tbl_RptDef to a CSV file next to
' the RDB file.
Option Explicit On

Public Class frm_Processor

    Private Sub frm_Processor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As KARecordset

        ' If the data file is missing, nothing is read, no status check runs and OK is disabled so
        ' that button cannot save.
        If IO.File.Exists(My.Settings.RPDataFile) Then
            rs = New KARecordset
            rs.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.RPDataFile
            rs.SQLFrom = "tbl_RDBs"
            ' Single quotes in the path are doubled so it stays one SQL string literal; a path
            ' containing O'Neil becomes O''Neil.
            rs.SQLWhere = "RDBFile = '" & Replace(My.Settings.RDBFile, "'", "''") & "'"
            rs.Open(KARecordset.DataMode.Read)
            ' When no row matches, the boxes keep their designer values, and the next SavePrefs
            ' inserts the row.
            If Not rs.EOF Then
                xEmailUserName.Text = nz(rs.GetField("EmailUserName"), "")
                xEmailPassword.Text = nz(rs.GetField("EmailPassword"), "")
                xEmailAddress.Text = nz(rs.GetField("EmailAddress"), "")
                xPOP3Server.Text = nz(rs.GetField("POP3Server"), "")
                ' A null port shows 110, the standard POP3 port; other null fields show as empty
                ' text.
                xPop3Port.Text = nz(rs.GetField("Pop3Port"), "110")
                xQueueTiming.Text = nz(rs.GetField("QueueTiming"), "")
                xEmailTiming.Text = nz(rs.GetField("EmailTiming"), "")
                xLastEmailStatus.Text = nz(rs.GetField("LastEmailStatus"), "")
            End If
            rs.Close()
            rs = Nothing

            CheckService()
        Else
            sfp_msgbox("Cannot find file " & My.Settings.RPDataFile, MsgBoxStyle.Critical, "ERROR")
            btnOK.Enabled = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SavePrefs()

        Me.Close()
    End Sub


    ''' <summary>
    ''' Any failure in SavePrefs, stop, start or either wait jumps to ErrorHandler, leaving xStatus
    ''' unchanged.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim o As System.ServiceProcess.ServiceController

        On Error GoTo ErrorHandler
        SavePrefs()
        o = New System.ServiceProcess.ServiceController("Report Processor", Environment.MachineName)

        ' ServiceController.Start throws on a service that is already running, so a running
        ' service is stopped first; this wait has no timeout and blocks until the service stops.
        If o.Status = ServiceProcess.ServiceControllerStatus.Running Then
            o.Stop()
            o.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
        End If

        o.Start()
        ' A service that does not reach Running in 30 seconds is reported as an error.
        o.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromSeconds(30))
        xStatus.Text = CType(o.Status, ServiceProcess.ServiceControllerStatus).ToString

        Exit Sub

ErrorHandler:
        sfp_msgbox(Err.Description & vbCrLf & "If using Vista or Windows 7, UAC may prevent you from starting a service.  Refer to the user manual for instructions on starting the service.", MsgBoxStyle.Exclamation, "ERROR")

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Dim o As System.ServiceProcess.ServiceController
        On Error GoTo 0
        On Error GoTo ErrorHandler

        o = New System.ServiceProcess.ServiceController("Report Processor", Environment.MachineName)
        ' Stop throws if the service is not running, which lands in ErrorHandler; the wait below
        ' has no timeout.
        o.Stop()
        o.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
        xStatus.Text = CType(o.Status, ServiceProcess.ServiceControllerStatus).ToString
        Exit Sub
ErrorHandler:
        sfp_msgbox(Err.Description & vbCrLf & "If using Vista or Windows 7, UAC may prevent you from stoping a service.  Refer to the user manual for instructions on stopping the service.", MsgBoxStyle.Exclamation, "ERROR")
    End Sub

    Private Sub CheckService()
        Dim o As System.ServiceProcess.ServiceController

        On Error GoTo ErrorHandler
        ' Creating the controller does not check that the service exists; reading Status throws
        ' when it is missing, which sends control to ErrorHandler.
        o = New System.ServiceProcess.ServiceController("Report Processor", Environment.MachineName)

        xStatus.Text = o.Status.ToString
        Exit Sub

ErrorHandler:
        On Error GoTo 0
        On Error GoTo ErrorHandler2

        xStatus.Text = "Error with service or service not installed"

        Exit Sub

ErrorHandler2:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR")
    End Sub


    ''' <summary>
    ''' SavePrefs opens the same keyed row as Load, but read-write. RDBConnectionString comes from
    ''' settings, not from the form, and LastEmailStatus is shown but never written back. Errors
    ''' pass to the caller: Start's handler catches them, while OK has no handler.
    ''' </summary>
    Private Function SavePrefs()
        Dim rs As New KARecordset

        rs.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.RPDataFile
        rs.SQLFrom = "tbl_RDBs"
        rs.SQLWhere = "RDBFile = '" & Replace(My.Settings.RDBFile, "'", "''") & "'"
        rs.Open(KARecordset.DataMode.ReadWrite)
        Try
            If rs.EOF Then
                ' A new row needs its key set, or the next Load would not find it.
                rs.AddNew()
                rs("RDBFile") = My.Settings.RDBFile
            End If

            rs("RDBConnectionString") = My.Settings.db_reporterConnectionString

            rs("EmailUserName") = xEmailUserName.Text
            rs("EmailPassword") = xEmailPassword.Text
            rs("EmailAddress") = xEmailAddress.Text
            rs("POP3Server") = xPOP3Server.Text
            rs("Pop3Port") = xPop3Port.Text

            rs("QueueTiming") = xQueueTiming.Text
            rs("EmailTiming") = xEmailTiming.Text

            rs.Update()
        Finally
            rs.Close()
        End Try
        rs = Nothing
    End Function

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        My.Forms.frm_ViewEmailInbox.Show()
    End Sub

    Private Sub btnCreateRptDefDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateRptDefDatabase.Click
        Dim fn, s As String
        Dim rs As New KARecordset

        On Error GoTo ErrorHandler
        ' The CSV file is named after the RDB file, with its extension replaced by ".csv".
        fn = IO.Path.ChangeExtension(My.Settings.RDBFile, ".csv")

        If IO.File.Exists(fn) Then
            IO.File.Delete(fn)
        End If

        rs.SQLFrom = "tbl_RptDef"
        rs.Open(KARecordset.DataMode.Read)
        ' The header names the four columns written per row; a row with RptDefID 7 and name Sales
        ' "East" becomes 7,"Sales 'East'",… after this header.
        s = """RptDefID"",""RptDefName"",""Title1"",""RptDefDescription""" & vbCrLf

        Do While Not rs.EOF
            ' RptDefID is written unquoted. Double quotes inside the name, title and description are
            ' turned into single quotes so they cannot end the quoted field, and nulls become
            ' empty fields.
            s = s & rs.GetField("RptDefID") & "," & Chr(34) & Replace(nz(rs.GetField("RptDefName"), ""), """", "'") & Chr(34) & "," & Chr(34) & Replace(nz(rs.GetField("Title1"), ""), """", "'") & Chr(34) & "," & Chr(34) & Replace(nz(rs.GetField("RptDefDescription"), ""), """", "'") & Chr(34) & vbCrLf
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing

        ' The whole text is built in memory and written once; any earlier error, including a
        ' failed delete, skips the write and the success message.
        SaveTextToFile(s, fn, "")

        sfp_msgbox("File saved to " & fn, MsgBoxStyle.Information, "Success")

        Exit Sub
ErrorHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR")
    End Sub
End Class
