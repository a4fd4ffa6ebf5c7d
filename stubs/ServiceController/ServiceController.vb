' Stands in for System.ServiceProcess.ServiceController (the Windows service manager; not on Mono): a service is the
' program beside this one named as the service without spaces ("Report Processor": ReportProcessor.exe), hosted by
' mono-service, whose lock file in the temp folder holds the process id; it catches SIGTERM once OnStart has returned.
Namespace Global.System.ServiceProcess

    Public Class ServiceController
        Private ReadOnly Exe, LockFile As String

        Public Sub New(ByVal name As String, ByVal machineName As String)
            Exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name.Replace(" ", "") & ".exe")
            LockFile = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetFileName(Exe) & ".lock")
        End Sub

        ''' <summary>Running while the process named in the lock file lives and catches SIGTERM, StartPending before.</summary>
        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                If Not IO.File.Exists(Exe) Then Throw New InvalidOperationException("Service " & IO.Path.GetFileName(Exe) & " was not found on computer.")
                Dim p = Host()
                If p Is Nothing Then Return ServiceControllerStatus.Stopped
                Dim caught = IO.File.ReadAllLines("/proc/" & p.Id & "/status").First(Function(l) l.StartsWith("SigCgt:")).Substring(7).Trim()
                Return If((Convert.ToUInt64(caught, 16) And (1UL << 14)) <> 0, ServiceControllerStatus.Running, ServiceControllerStatus.StartPending)
            End Get
        End Property

        Private Function Host() As Process
            Try
                Dim p = Process.GetProcessById(CInt(IO.File.ReadAllText(LockFile).Trim()))
                Return If(p.HasExited, Nothing, p)
            Catch ex As Exception ' no lock file, or its process is gone
                Return Nothing
            End Try
        End Function

        Public Sub Start()
            If Status <> ServiceControllerStatus.Stopped Then Throw New InvalidOperationException("An instance of the service is already running.")
            IO.File.Delete(LockFile) ' left by a host that was killed
            Process.Start("mono-service", "-l:" & LockFile & " -d:" & IO.Path.GetDirectoryName(Exe) & " " & Exe).WaitForExit()
        End Sub

        ''' <summary>mono-service stops the service on SIGTERM.</summary>
        Public Sub [Stop]()
            Dim p = Host()
            If p Is Nothing Then Throw New InvalidOperationException("The service has not been started.")
            Process.Start("kill", "-TERM " & p.Id).WaitForExit()
        End Sub

        Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus)
            WaitForStatus(desiredStatus, TimeSpan.MaxValue)
        End Sub
        Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus, ByVal timeout As TimeSpan)
            Dim waited = Stopwatch.StartNew()
            Do Until Status = desiredStatus
                If waited.Elapsed > timeout Then Throw New TimeoutException("Time out has expired and the operation has not been completed.")
                Threading.Thread.Sleep(250)
            Loop
        End Sub
    End Class

End Namespace
