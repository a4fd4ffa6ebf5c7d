''' <summary>
''' Decides the product's licensing state by combining a trial period with an encoded key file. The
''' installation date comes from a hidden marker directory. Keys are encoded and decoded in three
''' layers: a character reordering (JumbleR/JumbleL), grouped base-36 conversion between a standard
''' and a substitute alphabet (Convert1/Convert2), and cleaned registration-name and machine-serial
''' fragments compared field by field in CheckLicenseKey. ActivateSoftware writes a key that passes
''' that check to the key file. CheckActivation later reads it back, decodes it again and maps the
''' result and the days left to a status code.
''' </summary>
Module mod_Lock
    ''' <summary>
    ''' Folder for the key file, under the all-users application data folder, named after the
    ''' ApplicationName setting.
    ''' </summary>
    Private KeyFileLocation As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & My.Settings.ApplicationName
    Private KeyFileName As String = "sr.lck"
    ''' <summary>
    ''' Trial length used only by NumberDaysLeft.
    ''' </summary>
    Private TrialPeriodInDays As Integer = 30

    ''' <summary>
    ''' Returns 2 when there is no key and trial days remain, 5 for a valid full license, 3 when the
    ''' stored key decodes to an R-type key and trial days remain, and 4 otherwise. After an error
    ''' it shows a message and returns the Integer default, 0.
    ''' </summary>
    Public Function CheckActivation(Optional ByVal RegName As String = "") As Integer
        On Error GoTo err_

        Dim sLicenseKey, sKey As String

        ' Without a registration name the key file is never read, so the result depends on the
        ' trial days alone.
        If RegName = "" Then RegName = GetPref("Registration Name", "")
        If RegName <> "" Then
            sLicenseKey = GetLicenseKey()
        Else
            sLicenseKey = ""
        End If
        If sLicenseKey = "" Then
            If NumberDaysLeft() > 0 Then
                CheckActivation = 2
            Else
                CheckActivation = 4
            End If
            Exit Function
        End If

        ' The file holds the key as typed, so it is decoded here each time by the same Convert2
        ' then reverse steps ActivateSoftware used.
        sKey = UnjumbleL(Convert2(sLicenseKey))
        If CheckLicenseKey(sKey, RegName) Then
            CheckActivation = 5
            Exit Function
        Else
            ' A failed L-key check falls back to the other decoding, Convert2 then UnjumbleR, and
            ' only the leading character of that result is checked.
            sKey = GetLicenseKey()
            sKey = UnjumbleR(Convert2(sKey))
            If Left(sKey, 1) = "R" Then
                If NumberDaysLeft() > 0 Then
                    CheckActivation = 3
                Else
                    CheckActivation = 4
                End If
                Exit Function
            Else
                CheckActivation = 4
                Exit Function
            End If
        End If
        Exit Function
err_:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
    End Function

    ''' <summary>
    ''' The key is validated on its decoded form but saved in its encoded form, which keeps the file
    ''' consistent with how CheckActivation decodes it.
    ''' </summary>
    Public Function ActivateSoftware(ByVal RegName As String, ByVal LicenseKey As String) As Boolean
        Dim sKey As String = Convert2(LicenseKey)
        sKey = UnjumbleL(sKey)

        On Error GoTo err_

        ActivateSoftware = False
        If CheckLicenseKey(sKey, RegName) Then
            SaveTextToFile(LicenseKey, KeyFileLocation & "\" & KeyFileName, "")
            Return True
        End If

        Exit Function
err_:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        ActivateSoftware = False
    End Function

    ''' <summary>
    ''' Decoded L-key layout by position: 1 is "L"; 2 to 22 hold the name code; 23 to 30 hold the
    ''' machine id; 31 to 32 hold the type; 33 holds the major version; 34 holds the server flag; 35
    ''' to 40 hold the expiry as two-digit year, month and day. An expired key shows a message and
    ''' returns False.
    ''' </summary>
    Private Function CheckLicenseKey(ByVal Key As String, ByVal RegName As String) As Boolean
        Dim ExpDate As Date
        CheckLicenseKey = False

        If Left(Key, 1) = "L" Then
            If Mid(Key, 31, 2) = "SR" Then 'reporter master file
                Dim veltenor_key As String = UCase(Mid(Key, 2, 21))
                ' Repeating the name seven times before cleaning lets short names fill 21
                ' characters. For example, "Bob" gives exactly 21, but a name with fewer than
                ' three kept characters gives a shorter code that cannot match.
                Dim veltenor_code As String = UCase(Left(veltenor_CleanString(RegName & RegName & RegName & RegName & RegName & RegName & RegName), 21))
                If veltenor_key = veltenor_code Then
                    Dim veltenor_id As String = Mid(Key, 23, 8)
                    ' The machine id is the last 8 cleaned characters of the operating system
                    ' serial number, so the key is bound to that machine.
                    Dim veltenor_computer_id As String = Right(veltenor_CleanString(GetCPUID), 8)
                    If veltenor_id = veltenor_computer_id Then
                        Dim veltenor_version As String = Mid(Key, 33, 1)
                        Dim veltenor_version_major As String = GetMajorSoftwareVersion()
                        If veltenor_version = veltenor_version_major Then
                            Dim veltenor_server As String = Mid(Key, 34, 1)
                            Dim veltenor_server_version As String = IsServer()
                            If veltenor_server = veltenor_server_version Then
                                ' The year field is offset by 2000, so "25" becomes year 2025.
                                ' Non-numeric fields raise an error, which reaches the caller's
                                ' handler.
                                ExpDate = DateSerial(Mid(Key, 35, 2) + 2000, Mid(Key, 37, 2), Mid(Key, 39, 2))
                                If ExpDate < Now Then
                                    sfp_msgbox("License has expired, please purchase a new license.", MsgBoxStyle.Critical, "Expired License Key")
                                    Exit Function
                                End If
                                Return True
                            End If
                        End If
                    End If
                End If
            ElseIf Mid(Key, 31, 2) = "EN" Then 'reporter engine file
                Dim veltenor_key As String = UCase(Mid(Key, 2, 21))
                Dim veltenor_code As String = UCase(Left(veltenor_CleanString(RegName & RegName & RegName & RegName & RegName & RegName & RegName), 21))
                If veltenor_key = veltenor_code Then
                    Dim veltenor_version As String = Mid(Key, 33, 1)
                    Dim veltenor_version_major As String = GetMajorSoftwareVersion()
                    If veltenor_version = veltenor_version_major Then
                        ExpDate = DateSerial(Mid(Key, 35, 2) + 2000, Mid(Key, 37, 2), Mid(Key, 39, 2))
                        If ExpDate < Now Then
                            sfp_msgbox("License has expired, please purchase a new license.", MsgBoxStyle.Critical, "Expired License Key")
                            Exit Function
                        End If
                        Return True
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds "R" followed by the 21-character name code, the 8-character machine id, "SR", the
    ''' major version, the T/F server flag and the installation date. It then applies JumbleR and
    ''' Convert1, giving space-separated groups of five.
    ''' </summary>
    Public Function MakeRegistrationKey(ByVal RegName As String) As String
        Dim sKey As String = "R"
        MakeRegistrationKey = sKey & Left(veltenor_CleanString(RegName & RegName & RegName & RegName & RegName & RegName & RegName), 21)
        MakeRegistrationKey &= Right(veltenor_CleanString(GetCPUID), 8)
        MakeRegistrationKey &= "SR"
        MakeRegistrationKey = UCase(MakeRegistrationKey & GetMajorSoftwareVersion())
        MakeRegistrationKey &= IsServer()
        ' The date here is month, day and year, unlike the year-first expiry fields that
        ' CheckLicenseKey reads from L keys.
        MakeRegistrationKey &= GetInstallationDate().ToString("MMddyy")
        MakeRegistrationKey = Convert1(JumbleR(MakeRegistrationKey))
    End Function

    Public Function NumberDaysLeft() As Integer
        ' The +1 counts the final day. Installed today gives 30+1=31, installed 30 days ago gives
        ' 0+1=1, and installed 31 days ago gives -1+1=0. Negative values are clamped to 0.
        NumberDaysLeft = DateDiff(DateInterval.Day, Date.Now, DateAdd(DateInterval.Day, TrialPeriodInDays, GetInstallationDate)) + 1
        If NumberDaysLeft < 0 Then NumberDaysLeft = 0
    End Function

    Public Function GetLicenseKey() As String
        On Error GoTo err_

        ' A missing or unreadable file is reported as an empty key, which callers treat as
        ' unlicensed.
        Return ReadTextFromFile(KeyFileLocation & "\" & KeyFileName, "")
err_:
        Return ""
    End Function

    ''' <summary>
    ''' Derives the installation date from the creation time of a "Common" directory under the
    ''' all-users application data folder. On first use the directory is created with a creation
    ''' time set 50 days back, and 50 days are added again when reading. On any error a fixed date
    ''' is returned.
    ''' </summary>
    Private Function GetInstallationDate() As Date
        On Error GoTo err_

        Dim ff As String = FileSystem.Dir(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Common", FileAttribute.Hidden Or FileAttribute.Directory)
        If ff = "" Then
            My.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Common")
            Dim di As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Common")
            ' Once ReadOnly and Hidden are set, the timestamps are moved back 50 days, which the
            ' read below undoes.
            di.Attributes = IO.FileAttributes.ReadOnly Or IO.FileAttributes.Hidden
            di.CreationTime = DateAdd(DateInterval.Day, -50, Now)
            di.LastWriteTime = DateAdd(DateInterval.Day, -50, Now)
        End If

        Dim di2 As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Common")
        Dim D As Date = di2.CreationTime
        GetInstallationDate = DateAdd(DateInterval.Day, 50, D)
        Exit Function
err_:
        GetInstallationDate = New Date(2008, 1, 1)
    End Function

    ''' <summary>
    ''' With the matching code it passes the marker directory path to Kill and then calls
    ''' GetInstallationDate, which recreates the marker when it is missing and so restarts the trial
    ''' count.
    ''' </summary>
    Public Function RID(ByVal code As String)
        If code = "ala;dingds" Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Common")
            GetInstallationDate()
        End If
    End Function

    ''' <summary>
    ''' Errors are ignored, so removing a key file that does not exist is silent.
    ''' </summary>
    Public Function DeactivateSoftware()
        On Error Resume Next

        Kill(KeyFileLocation & "\" & KeyFileName)
    End Function

    ''' <summary>
    ''' Despite the name, the value is the operating system serial number from WMI with separator
    ''' characters removed.
    ''' </summary>
    Public Function GetCPUID() As String
        On Error Resume Next
        Return veltenor_CleanString(GetOpSys("SerialNumber"))
    End Function

    ''' <summary>
    ''' Queries WMI's Win32_OperatingSystem through late binding. With no parameter it returns a
    ''' multi-line report. With "SerialNumber" or "Caption" it returns that property concatenated
    ''' over all instances, and with any other parameter it returns Nothing.
    ''' </summary>
    Public Function GetOpSys(Optional ByVal Parameter As String = "") As String
        Dim colSettings As Object
        Dim objOS As Object
        colSettings = GetObject("winmgmts:\\").InstancesOf("Win32_OperatingSystem")

        If Parameter = "" Then
            For Each objOS In colSettings
                GetOpSys = GetOpSys & "Name: " & objOS.name & vbNewLine
                GetOpSys = GetOpSys & "Caption: " & objOS.Caption & vbNewLine
                GetOpSys = GetOpSys & "CurrentTimeZone: " & objOS.CurrentTimeZone & vbNewLine
                GetOpSys = GetOpSys & "LastBootUpTime: " & objOS.LastBootUpTime & vbNewLine
                GetOpSys = GetOpSys & "LocalDateTime: " & objOS.LocalDateTime & vbNewLine
                GetOpSys = GetOpSys & "Locale: " & objOS.Locale & vbNewLine
                GetOpSys = GetOpSys & "Manufacturer: " & objOS.Manufacturer & vbNewLine
                GetOpSys = GetOpSys & "OSType: " & objOS.OSType & vbNewLine
                GetOpSys = GetOpSys & "Version: " & objOS.Version & vbNewLine
                GetOpSys = GetOpSys & "Service Pack: " & objOS.ServicePackMajorVersion & "." & objOS.ServicePackMinorVersion & vbNewLine
                GetOpSys = GetOpSys & "Serial Number: " & objOS.SerialNumber & vbNewLine
                GetOpSys = GetOpSys & "Windows Directory: " & objOS.WindowsDirectory & vbNewLine
            Next

        Else
            For Each objOS In colSettings
                Select Case Parameter
                    Case "SerialNumber"
                        GetOpSys = GetOpSys & objOS.SerialNumber
                    Case "Caption"
                        GetOpSys = GetOpSys & objOS.Caption
                End Select
            Next
        End If
    End Function

    ''' <summary>
    ''' True when the caption of the last WMI operating system instance contains both "Server" and
    ''' "2008".
    ''' </summary>
    Private Function IsServer2008() As Boolean
        Dim colSettings As Object
        Dim objOS As Object
        Dim cap As String

        colSettings = GetObject("winmgmts:\\").InstancesOf("Win32_OperatingSystem")
        For Each objOS In colSettings
            cap = objOS.Caption
        Next

        If InStr(1, cap, "Server") > 0 And InStr(1, cap, "2008") > 0 Then
            IsServer2008 = True
        End If
    End Function

    ''' <summary>
    ''' Returns "T" or "F", the single character that key position 34 must match.
    ''' </summary>
    Private Function IsServer() As String
        If InStr(1, GetOpSys("Caption"), "Server") > 0 Then
            IsServer = "T"
        Else
            IsServer = "F"
        End If
    End Function

    ''' <summary>
    ''' Only the major part is used, so keys remain valid across minor version changes.
    ''' </summary>
    Private Function GetMajorSoftwareVersion() As String
        Return My.Application.Info.Version.Major
    End Function

    Private Function veltenor_GetProgramFilesCommon() As String
        veltenor_GetProgramFilesCommon = Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) & "\Microsoft Shared"
    End Function

    ''' <summary>
    ''' Even positions come first, then odd positions. For example, "ABCDE" becomes "BD" plus "ACE",
    ''' giving "BDACE".
    ''' </summary>
    Private Function JumbleR(ByVal x As String) As String
        Dim i As Integer
        For i = 2 To Len(x) Step 2
            JumbleR = JumbleR & Mid(x, i, 1)
        Next
        For i = 1 To Len(x) Step 2
            JumbleR = JumbleR & Mid(x, i, 1)
        Next
    End Function

    ''' <summary>
    ''' Pairs the second half with the first half, so that "BDAC" (from "ABCD") yields "AB" then
    ''' "CD". For odd lengths the computed half is rounded, so the pairing does not line up with
    ''' JumbleR.
    ''' </summary>
    Private Function UnjumbleR(ByVal x As String) As String
        Dim i, half As Integer
        half = Len(x) / 2
        For i = (Len(x) / 2) + 1 To Len(x)
            UnjumbleR = UnjumbleR & Mid(x, i, 1) & Mid(x, i - half, 1)
        Next
    End Function

    Private Function JumbleL(ByVal x As String) As String
        JumbleL = veltenor_Reverse(x)
    End Function

    ''' <summary>
    ''' Reversing twice restores the input, so JumbleL and UnjumbleL are the same operation.
    ''' </summary>
    Private Function UnjumbleL(ByVal x As String) As String
        UnjumbleL = veltenor_Reverse(x)
    End Function

    ''' <summary>
    ''' Each five-character block is read as a base-36 number in the substitute alphabet and
    ''' rewritten with standard digits, padded to five. A space follows each block.
    ''' </summary>
    Private Function Convert1(ByVal x As String) As String
        Dim i As Integer
        For i = 1 To Len(x) Step 5
            Convert1 = Convert1 & veltenor_ConvertDecToBaseN(veltenor_ConvertBaseNToDecRev(Mid(x, i, 5), 36), 36) & " "
        Next
    End Function

    Private Function Convert2(ByVal x As String) As String
        Dim i As Integer
        ' Steps by six to skip the space Convert1 adds after each block. The conversion direction
        ' is reversed, from standard digits back to the substitute alphabet.
        For i = 1 To Len(x) Step 6
            Convert2 = Convert2 & veltenor_ConvertDecToBaseNRev(veltenor_ConvertBaseNToDec(Mid(x, i, 5), 36), 36)
        Next
    End Function

    ''' <summary>
    ''' For example, 100 gives remainder 28, which is "S", and then 2, which is "2"; the result "2S"
    ''' is padded to "0002S". Bases outside 2 to 36 return Nothing.
    ''' </summary>
    Private Function veltenor_ConvertDecToBaseN(ByVal dValue As Double, Optional ByVal byBase As Byte = 36) As String
        On Error GoTo ErrorHandler

        Dim dReminder As Double
        Dim strResult As String

        strResult = ""

        If byBase < 2 Or byBase > 36 Then Exit Function

        dValue = Math.Abs(dValue)

        Do
            dReminder = dValue - byBase * Int(dValue / byBase)
            strResult = Mid("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", dReminder + 1, 1) & strResult
            dValue = Int(dValue / byBase)
        Loop While dValue > 0

        ' Padding to five keeps every block a fixed width, which the six-character stride in
        ' Convert2 depends on.
        While Len(strResult) < 5
            strResult = "0" & strResult
        End While

        veltenor_ConvertDecToBaseN = strResult
        Exit Function
ErrorHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "")
    End Function

    ''' <summary>
    ''' Same algorithm as veltenor_ConvertDecToBaseN but using the substitute alphabet. It pads with
    ''' that alphabet's first character, the zero digit, mirroring the "0" padding.
    ''' </summary>
    Private Function veltenor_ConvertDecToBaseNRev(ByVal dValue As Double, Optional ByVal byBase As Byte = 36) As String
        On Error GoTo ErrorHandler

        Dim dReminder As Double
        Dim strResult As String

        strResult = ""

        If byBase < 2 Or byBase > 36 Then Exit Function

        dValue = Math.Abs(dValue)

        Do
            dReminder = dValue - byBase * Int(dValue / byBase)
            strResult = Mid("MLKZYX432WVUEDCTSR76QPONJIHGFBA98510", dReminder + 1, 1) & strResult
            dValue = Int(dValue / byBase)
        Loop While dValue > 0

        While Len(strResult) < 5
            strResult = "M" & strResult
        End While

        veltenor_ConvertDecToBaseNRev = strResult
        Exit Function
ErrorHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "")
    End Function

    Private Function veltenor_ConvertBaseNToDec(ByVal dValue As String, Optional ByVal byBase As Byte = 36) As String
        On Error GoTo ErrorHandler

        Dim i As Integer
        Dim dResult As Double

        If byBase < 2 Or byBase > 36 Then Exit Function

        i = 0

        Do
            ' Walks from the rightmost character leftward, adding each digit value times base^i. A
            ' character missing from the alphabet counts as -1. An empty input never reaches the
            ' loop's end condition.
            dResult = dResult + (InStr(1, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(dValue, Len(dValue) - i, 1), vbBinaryCompare) - 1) * byBase ^ i
            i = i + 1
        Loop While i <> Len(dValue)

        veltenor_ConvertBaseNToDec = dResult
        Exit Function
ErrorHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "")
    End Function

    ''' <summary>
    ''' Inverse of veltenor_ConvertDecToBaseNRev, reading digits by their position in the substitute
    ''' alphabet. The number is returned as a string, which callers convert back implicitly.
    ''' </summary>
    Private Function veltenor_ConvertBaseNToDecRev(ByVal dValue As String, Optional ByVal byBase As Byte = 36) As String
        On Error GoTo ErrorHandler

        Dim i As Integer
        Dim dResult As Double

        If byBase < 2 Or byBase > 36 Then Exit Function

        i = 0

        Do
            dResult = dResult + (InStr(1, "MLKZYX432WVUEDCTSR76QPONJIHGFBA98510", Mid(dValue, Len(dValue) - i, 1), vbBinaryCompare) - 1) * byBase ^ i
            i = i + 1
        Loop While i <> Len(dValue)

        veltenor_ConvertBaseNToDecRev = dResult
        Exit Function
ErrorHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "")
    End Function

    Private Function veltenor_Reverse(ByVal x As String) As String
        Dim i As Integer
        veltenor_Reverse = ""
        For i = Len(x) To 1 Step -1
            veltenor_Reverse = veltenor_Reverse & Mid(x, i, 1)
        Next
    End Function

    ''' <summary>
    ''' Removes spaces, common punctuation, tabs, line breaks and backspace, keeping letters, digits
    ''' and other characters. Key parts built on both sides therefore ignore those characters in
    ''' names and serials.
    ''' </summary>
    Private Function veltenor_CleanString(ByVal strString As String) As String
        ' *** USED BY GENERATE KEY *** '
        veltenor_CleanString = ""
        Dim i As Integer

        For i = 1 To Len(strString)
            Dim one_chr As String = Mid(strString, i, 1)
            If InStr(" -,/.!@#$%^&*()?><;:+=_[]{}|""" & vbCrLf & vbTab & vbNewLine & vbCrLf & Chr(8), _
                   one_chr, _
                   CompareMethod.Binary) = 0 Then
                veltenor_CleanString = veltenor_CleanString & one_chr
            End If
        Next
    End Function

End Module
