''' <summary>
''' Shows report queue rows as appointments in a scheduler calendar and saves calendar edits back to
''' the database. The RowUpdated handler is attached before Fill and before any Update. As a result,
''' each inserted row gets its database-generated key copied into UniqueID. Every appointment
''' insert, change or delete saves the whole dataset and then accepts its changes.
''' </summary>
Public Class frm_QueueCalendar

    Private Sub frm_QueueSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Me.Tbl_RptQueueTableAdapter.Adapter.RowUpdated, _
                    New System.Data.OleDb.OleDbRowUpdatedEventHandler(AddressOf Me.Tbl_RptQueueTableAdapter_RowUpdated)
        Tbl_RptQueueTableAdapter.Fill(DataSet1.tbl_RptQueue)

        SchedulerControl1.GoToToday()
        SchedulerControl1.DayView.TopRowTime = Now.TimeOfDay

        ' treat EvraVan
        If My.Settings.Item("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If

    End Sub
    Private Sub Tbl_RptQueueTableAdapter_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        ' Acts only on inserts that succeeded. SELECT @@IDENTITY runs on the adapter's own
        ' connection, so it returns the key just generated for this row.
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            Dim newId As Integer = 0
            Dim getIdentityCMD As OleDb.OleDbCommand = _
                         New OleDb.OleDbCommand("SELECT @@IDENTITY", _
                         Tbl_RptQueueTableAdapter.Connection)
            Try
                newId = CInt(Fix(getIdentityCMD.ExecuteScalar()))
            Finally
                If Not getIdentityCMD Is Nothing Then
                    CType(getIdentityCMD, IDisposable).Dispose()
                End If
            End Try
            e.Row("UniqueID") = newId
        End If
    End Sub
    Private Sub OnApptChangedInsertedDeleted(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsInserted, SchedulerStorage1.AppointmentsDeleted, SchedulerStorage1.AppointmentsChanged
        Me.Tbl_RptQueueTableAdapter.Update(Me.DataSet1)
        ' Resets row states after saving, so the next appointment event does not send the same
        ' rows again.
        Me.DataSet1.AcceptChanges()

    End Sub



    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            Dim sAt As String = "Online Help"
            ' The help page address is a stored preference with the page name appended; any
            ' failure is shown as a message instead of raised.
            Process.Start(veltenorUtil.GetEvraVanPref(sAt, "") & "scheduled-reports")
        Catch
            veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try

    End Sub

End Class
