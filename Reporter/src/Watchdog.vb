''' <summary>
''' Guards one report run (mod_Print.veltenor_ProcessReport). A batch run ends only when no report
''' is processing (frm_Startup.Timer1_Tick), so a run that hangs would keep the next batch run from
''' starting: in batch mode, after MaxMinutes without a reset, the run is logged and the process ends.
''' </summary>
Public Class Watchdog
    Private Const MaxMinutes As Integer = 30
    Private Shared WithEvents Timer As New System.Timers.Timer(60000)
    Private Shared Counter As Integer

    Public Shared Sub Start()
        Timer.Start()
    End Sub

    Public Shared Sub ResetCounter()
        Counter = 0
    End Sub

    Public Shared Sub StopTimer()
        Timer.Stop()
    End Sub

    Private Shared Sub Timer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer.Elapsed
        Counter += 1
        If Counter >= MaxMinutes And My.Settings.RunningBatch Then
            sfp_msgbox("Report run stopped after " & Counter & " minutes.", MsgBoxStyle.Critical, "Watchdog")
            End
        End If
    End Sub
End Class
