Namespace RPService
Public Class WinService1
    Inherits System.ServiceProcess.ServiceBase

    Private components As System.ComponentModel.Container
    Friend WithEvents Timer1 As System.Timers.Timer

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()
    End Sub

    ' The main entry point for the process
    Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' More than one NT Service may run within the same process. To add
        ' another service to this process, change the following line to
        ' create a second service object. For example,
        '
        '   ServicesToRun = New System.ServiceProcess.ServiceBase () {New Service1, New MySecondUserService}
        '
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New WinService1}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'Required by the Component Designer
    Private Sub InitializeComponent()
        Me.Timer1 = New System.Timers.Timer()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'WinService1
        '
        Me.ServiceName = "Report Processor"
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ' The Main Thread: This is where your Service is Run.
    Protected Overrides Sub OnStart(ByVal args() As String)
        InitializeSettings()
        WriteLog("Service Started")
        Me.Timer1.Interval = GetTimerInterval()
        Me.Timer1.Start()
    End Sub

    Protected Overrides Sub OnStop()
        Me.Timer1.Stop()
        WriteLog("Service Stopped")
    End Sub

    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        CheckRPData()
    End Sub

End Class
End Namespace
