' Runs queued reports when scheduler reminders fire. Loading subscribes to reminder alerts and
' fills the queue table. Each alert reads the appointment's UniqueID, dismisses the reminder,
' saves the table and processes that report, with ProcessingReport held True meanwhile.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.XtraForm
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class frm_ProcessQueue
 
  Private Sub frm_ProcessQueue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    AddHandler Me.SchedulerStorage1.ReminderAlert, AddressOf Me.OnReminderAlert
    Me.Tbl_RptQueueTableAdapter.Fill(Me.DataSet1.tbl_RptQueue)
    My.Settings.ProcessingReport = False
  End Sub

  Private Sub OnReminderAlert(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.ReminderEventArgs)
On Error GoTo errorhandler
    Dim uniqueID As Integer
    My.Settings.ProcessingReport = True
    For i As Integer = 0 To e.AlertNotifications.Count - 1
      ' If CInt fails here or any later call errors, control jumps to errorhandler and the
      ' remaining notifications in this alert are skipped.
      uniqueID = CInt(e.AlertNotifications(i).Reminder.Appointment.CustomFields.Item("UniqueID"))
      e.AlertNotifications(i).Reminder.Dismiss()
      Me.Tbl_RptQueueTableAdapter.Update(Me.DataSet1.tbl_RptQueue)
      mod_Print.veltenor_ProcessReport(uniqueID)
    Next
    My.Settings.ProcessingReport = False
    Exit Sub

errorhandler:
    veltenorUtil.WriteLog("OnReminderAlert: " & Err.Description)
    ' Resets the flag so it is not left True after a failure.
    My.Settings.ProcessingReport = False
  End Sub

End Class
