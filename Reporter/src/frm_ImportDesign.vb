''' <summary>
''' Lets the user choose a source report format, opens the file dialog for that format and turns the
''' chosen file into a report layout at a fixed path, temp_import.repx in the user's Personal
''' folder. Format 1 copies the file there directly. Formats 2 to 4 run reportsimport.exe from the
''' configured install folder with a hidden window and wait for it to finish. Format 5 passes the
''' path to frm_ImportExcel instead. Every FileOk handler closes the form on each path, including
''' after an error message.
''' </summary>
Public Class frm_ImportDesign

    Private Sub cmdChooseFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChooseFile.Click
        ' EditValue is compared with the integers 1 to 5. Any other value, including no selection,
        ' shows the warning and leaves the form open.
        Select Case selFormat.EditValue
            Case 1  'devexpress
                ' The import runs in the matching FileOk handler, which fires only when the user
                ' accepts a file; the form closes once the file dialog has returned OK.
                If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.Close()
            Case 2  'access
                If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.Close()
            Case 3  'crystal reports
                If OpenFileDialog3.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.Close()
            Case 4  'active reports
                If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.Close()
            Case 5  ' Excel
                If OpenFileDialog5.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.Close()
            Case Else
                MsgBox("You must select a format", MsgBoxStyle.Exclamation, "Warning")
        End Select
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Any runtime error in this handler jumps to ErrorHandler. After its message, execution
        ' falls through to EndIt, so the form still closes.
        On Error GoTo ErrorHandler
        Dim FileIn As String = OpenFileDialog1.FileName
        Dim intResponse As Integer

        ' An empty file name does nothing and goes straight to EndIt.
        If FileIn = "" Then

        Else
            If System.IO.File.Exists(FileIn) Then
                ' Formats 1 to 4 all write this same path, so each import replaces the file left
                ' by the previous one.
                Dim FileOut As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\temp_import.repx"
                FileCopy(FileIn, FileOut)
                ' Success is judged only by the presence of the output file after the copy.
                If Not (System.IO.File.Exists(FileOut)) Then
                    MsgBox("Error importing the file: " + FileIn, MsgBoxStyle.Exclamation, "ERROR")
                End If
            End If
        End If
        ' Skips the error message when no error was raised.
        GoTo EndIt
ErrorHandler:

        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
EndIt:
        Me.Close()
    End Sub

    Private Sub OpenFileDialog2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog2.FileOk
        On Error GoTo ErrorHandler
        Dim FileIn As String = OpenFileDialog2.FileName
        Dim intResponse As Integer

        If FileIn = "" Then

        Else
            If System.IO.File.Exists(FileIn) Then
                Dim FileOut As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\temp_import.repx"
                Dim pathx As String
                ' The converter must sit directly in the InstallLocation folder, since only a
                ' backslash and the file name are appended to the setting.
                pathx = My.Settings.InstallLocation
                Dim fixed_locationx As String
                fixed_locationx = pathx & "\reportsimport.exe"

                Dim myProcess As Process
                ' The paths are wrapped in Chr(34) quotes so that paths with spaces stay single
                ' arguments. For example, C:\My Reports\a.mdb becomes /in:"C:\My Reports\a.mdb"
                ' /out:"<Personal>\temp_import.repx".
                Dim processStartInfo As New _
                  ProcessStartInfo(fixed_locationx, "/in:" & Chr(34) & FileIn & Chr(34) & "  /out:" & Chr(34) & FileOut & Chr(34))
                processStartInfo.WindowStyle = ProcessWindowStyle.Hidden
                myProcess = Process.Start(processStartInfo)
                ' WaitForExit blocks the form until the converter ends, so the existence check
                ' below sees its finished output rather than a file still being written.
                myProcess.WaitForExit()
                myProcess.Dispose()
                ' The converter's exit code is not read. A missing output file is the only failure
                ' this handler reports.
                If Not (System.IO.File.Exists(FileOut)) Then
                    MsgBox("Error importing the file: " + FileIn, MsgBoxStyle.Exclamation, "ERROR")
                End If
            End If
        End If
        GoTo EndIt
ErrorHandler:

        ' Err.Description carries the message of the error that triggered the jump, for example a
        ' failure to start the converter.
        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
EndIt:
        Me.Close()
    End Sub

    Private Sub OpenFileDialog3_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog3.FileOk
        On Error GoTo ErrorHandler
        Dim FileIn As String = OpenFileDialog3.FileName
        Dim intResponse As Integer

        If FileIn = "" Then

        Else
            If System.IO.File.Exists(FileIn) Then
                Dim FileOut As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\temp_import.repx"
                Dim pathx As String
                pathx = My.Settings.InstallLocation
                Dim fixed_locationx As String
                ' Uses the same converter and arguments as format 2. Only the dialog that supplied
                ' FileIn differs.
                fixed_locationx = pathx & "\reportsimport.exe"

                Dim myProcess As Process
                Dim processStartInfo As New _
                  ProcessStartInfo(fixed_locationx, "/in:" & Chr(34) & FileIn & Chr(34) & "  /out:" & Chr(34) & FileOut & Chr(34))
                processStartInfo.WindowStyle = ProcessWindowStyle.Hidden
                myProcess = Process.Start(processStartInfo)
                myProcess.WaitForExit()
                myProcess.Dispose()
                If Not (System.IO.File.Exists(FileOut)) Then
                    MsgBox("Error importing the file: " + FileIn, MsgBoxStyle.Exclamation, "ERROR")
                End If
            End If
        End If
        GoTo EndIt
ErrorHandler:

        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
EndIt:
        Me.Close()
    End Sub

    Private Sub OpenFileDialog4_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog4.FileOk
        On Error GoTo ErrorHandler
        Dim FileIn As String = OpenFileDialog4.FileName
        Dim intResponse As Integer

        If FileIn = "" Then

        Else
            If System.IO.File.Exists(FileIn) Then
                Dim FileOut As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\temp_import.repx"
                Dim pathx As String
                pathx = My.Settings.InstallLocation
                Dim fixed_locationx As String
                ' Uses the same converter and arguments as format 2. Only the dialog that supplied
                ' FileIn differs.
                fixed_locationx = pathx & "\reportsimport.exe"

                Dim myProcess As Process
                Dim processStartInfo As New _
                  ProcessStartInfo(fixed_locationx, "/in:" & Chr(34) & FileIn & Chr(34) & "  /out:" & Chr(34) & FileOut & Chr(34))
                processStartInfo.WindowStyle = ProcessWindowStyle.Hidden
                myProcess = Process.Start(processStartInfo)
                myProcess.WaitForExit()
                myProcess.Dispose()
                If Not (System.IO.File.Exists(FileOut)) Then
                    MsgBox("Error importing the file: " + FileIn, MsgBoxStyle.Exclamation, "ERROR")
                End If
            End If
        End If
        GoTo EndIt
ErrorHandler:

        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
EndIt:
        Me.Close()
    End Sub

    Private Sub OpenFileDialog5_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog5.FileOk
        On Error GoTo ErrorHandler
        Dim FileIn As String = OpenFileDialog5.FileName
        Dim intResponse As Integer

        If FileIn = "" Then

        Else
            If System.IO.File.Exists(FileIn) Then
                ' The Excel path writes no temp_import.repx file and has no output check here. The
                ' file path is handed to frm_ImportExcel through its ShowDialog overload.
                Dim frmImp As New frm_ImportExcel
                ' The dialog is modal, so this handler waits for the Excel import form to close
                ' before closing this form.
                frmImp.ShowDialog(FileIn)
            End If
        End If
        GoTo EndIt
ErrorHandler:

        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
EndIt:
        ' Reached on success, on an empty name, on a missing file and after an error alike.
        Me.Close()
    End Sub
End Class
