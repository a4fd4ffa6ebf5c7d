''' <summary>
''' Shows the report queue table in a grid bound to DataSet1, and writes pending edits back through
''' the table adapter before each reload, dialog, form switch and close. On load the grid's starting
''' layout is saved into the memory stream held in str, and the reset button replays it to undo the
''' user's column changes. Editing a row, by button or by double-click, opens the detail dialog for
''' the focused row's UniqueID and then reloads the table. The refresh button starts Timer1, and
''' each tick repeats the same save-then-reload cycle.
''' </summary>
Public Class frm_QueueList
    ''' <summary>
    ''' Holds the layout captured at load; it is rewound after every read so the same bytes can be
    ''' replayed on each reset.
    ''' </summary>
    Dim str As IO.Stream
    Private Sub frm_QueueList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the calendar button or after a purge also passes through here, so unsaved
        ' grid edits are written before the form goes away.
        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)
    End Sub

    Private Sub frm_QueueList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Tbl_RptQueueTableAdapter.Fill(DataSet1.tbl_RptQueue)
        str = New IO.MemoryStream

        GridControl1.FocusedView.SaveLayoutToStream(str)
        ' Without this rewind, the first reset would start reading at the end of the data just
        ' written.
        str.Seek(0, IO.SeekOrigin.Begin)

        ' The help button is shown only when this setting exactly equals that application name.
        If My.Settings.Item("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If
    End Sub

    Private Sub btnResetForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetForm.Click
        GridControl1.FocusedView.RestoreLayoutFromStream(str)
        str.Seek(0, IO.SeekOrigin.Begin)
    End Sub

    Private Sub btnEditView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditView.Click
        ' Any error, such as a non-numeric UniqueID, skips to L0, where its message is shown. The timer
        ' is put back as it was before the edit.
        Dim timerWasOn As Boolean = Timer1.Enabled
        On Error GoTo L0
        ' Pausing the timer keeps a tick from running Update and Fill while the dialog is open.
        Timer1.Enabled = False
        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)

        Dim var As Long
        var = GridView1.GetFocusedRowCellDisplayText("UniqueID")
        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)
        frm_EditQueueDetail.ShowDialog(var)
        Tbl_RptQueueTableAdapter.Fill(DataSet1.tbl_RptQueue)
L0:
        If Err.Number <> 0 Then sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "")
        Timer1.Enabled = timerWasOn
    End Sub

    Private Sub btnCalendarView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalendarView.Click
        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)
        frm_QueueCalendar.MdiParent = Me.MdiParent
        frm_QueueCalendar.Show()
        Me.Close()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)

        Tbl_RptQueueTableAdapter.Fill(DataSet1.tbl_RptQueue)
        ' From here the timer runs until the form closes; the edit handlers pause it and then
        ' restore it.
        Timer1.Enabled = True
        MsgBox("This form will refresh automatically every minute", MsgBoxStyle.OkOnly, "")


    End Sub

    Private Sub btnPurge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurge.Click
        If sfp_msgbox("Are you sure you want to clear all report queue entries?", vbYesNo, "") = vbYes Then
            PurgeTable("tbl_RptQueue")
            ' Dropping the in-memory pending changes leaves the Update in FormClosing nothing to
            ' send for the purged table.
            DataSet1.tbl_RptQueue.AcceptChanges()

            Me.Close()
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            System.Diagnostics.Process.Start(GetEvraVanPref("Online Help", "") & "report-generator")
        Catch
            sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Dim timerWasOn As Boolean = Timer1.Enabled
        ' These are the same steps as the edit button: a failed UniqueID conversion or update
        ' jumps to L0, which still restores the timer.
        On Error GoTo L0
        Timer1.Enabled = False
        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)

        Dim var As Long
        var = GridView1.GetFocusedRowCellDisplayText("UniqueID")
        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)
        frm_EditQueueDetail.ShowDialog(var)
        Tbl_RptQueueTableAdapter.Fill(DataSet1.tbl_RptQueue)
L0:
        If Err.Number <> 0 Then sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "")
        Timer1.Enabled = timerWasOn
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer while it works keeps a slow database round-trip from overlapping the
        ' next tick.
        Timer1.Enabled = False

        Tbl_RptQueueTableAdapter.Update(DataSet1.tbl_RptQueue)

        Tbl_RptQueueTableAdapter.Fill(DataSet1.tbl_RptQueue)

        Timer1.Enabled = True

    End Sub
End Class
