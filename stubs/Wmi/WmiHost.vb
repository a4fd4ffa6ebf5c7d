' Stand-in for Windows Management Instrumentation (GetObject("winmgmts:\\")), a Windows host
' service that Mono has not. Linked into the Reporter (namespace Reporter), where it is found before
' Microsoft.VisualBasic's GetObject. mod_Lock reads the operating system's Caption and
' SerialNumber through it: here they come from this machine's /etc/os-release and /etc/machine-id.
Imports System.IO

Public Module WmiHost
    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If PathName Is Nothing OrElse Not PathName.StartsWith("winmgmts:") Then Return Interaction.GetObject(PathName, [Class])
        Return New WmiService
    End Function

    Public Class WmiService
        ' Only Win32_OperatingSystem is asked for.
        Public Function InstancesOf(ByVal ClassName As String) As Object()
            Return {New Win32OperatingSystem}
        End Function
    End Class

    Public Class Win32OperatingSystem
        Public ReadOnly Property Caption As String
            Get
                For Each line As String In File.ReadAllLines("/etc/os-release")
                    If line.StartsWith("PRETTY_NAME=") Then Return line.Substring(12).Trim(""""c)
                Next
                Return Environment.OSVersion.VersionString
            End Get
        End Property

        Public ReadOnly Property SerialNumber As String
            Get
                Return File.ReadAllText("/etc/machine-id").Trim()
            End Get
        End Property
    End Class
End Module
