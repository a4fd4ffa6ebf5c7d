''' <summary>
''' Holds FTP settings and a local file path, and SendFTP reads the whole file into memory and
''' uploads it to host, folder and file name joined by slashes. Setting LocalFileName also resets
''' FileName to the path's last part, so a custom FileName must be set afterwards. SendFTP reports
''' its outcome as a returned string, either a confirmation naming the target or the error text,
''' rather than raising.
''' </summary>
Public Class clsFTP
    Private _FTPHost As String
    Private _FTPUser As String
    Private _FTPPassword As String
    Private _FTPFolder As String = ""
    Private _LocalFileName As String

    Private _FileName As String
    'FileName - just file name with extension - since it 
    'will be copied to destination folder from LocalFileName.

    Public Property FTPHost() As String
        Get
            Return _FTPHost
        End Get
        Set(ByVal value As String)
            _FTPHost = value
        End Set
    End Property
    Public Property FTPUser() As String
        Get
            Return _FTPUser
        End Get
        Set(ByVal value As String)
            _FTPUser = value
        End Set
    End Property
    Public Property FTPPassword() As String
        Get
            Return _FTPPassword
        End Get
        Set(ByVal value As String)
            _FTPPassword = value
        End Set
    End Property
    Public Property FTPFolder() As String
        Get
            Return _FTPFolder
        End Get
        Set(ByVal value As String)
            ' An empty value is ignored and keeps the earlier folder; otherwise a leading slash is
            ' added, so "rep" becomes "/rep".
            If value <> "" Then
                _FTPFolder = "/" & value
            End If
        End Set
    End Property

    Public Property LocalFileName() As String
        Get
            Return _LocalFileName
        End Get
        Set(ByVal value As String)
            _LocalFileName = value
            ' For example, "C:\out\r.pdf" gives "r.pdf".
            _FileName = IO.Path.GetFileName(_LocalFileName)
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property

    Public Function SendFTP() As String
        On Error GoTo L0
        Dim Connector As System.Net.FtpWebRequest = System.Net.WebRequest.Create(_FTPHost & _FTPFolder & "/" & _FileName)
        Connector.Credentials = New System.Net.NetworkCredential(_FTPUser, _FTPPassword)
        Connector.Method = Net.WebRequestMethods.Ftp.UploadFile
        Dim FRB() As Byte = IO.File.ReadAllBytes(_LocalFileName)
        Dim FTPStream As System.IO.Stream = Connector.GetRequestStream
        FTPStream.Write(FRB, 0, FRB.Length)
        FTPStream.Close()
        FTPStream.Dispose()
        Return "File sent to " & _FTPHost & _FTPFolder & "/" & _FileName
L0:
        ' The text is saved first because the following On Error statements reset the Err object.
        Dim ErrText As String = Err.Description
        ' This ends the active handler so that Resume Next applies, and a failing Close or Abort
        ' is skipped.
        On Error GoTo -1
        On Error Resume Next
        If FTPStream IsNot Nothing Then FTPStream.Close()
        If Connector IsNot Nothing Then Connector.Abort()
        ' Callers can tell failure from success only by the content of the string.
        Return ErrText

    End Function

End Class
