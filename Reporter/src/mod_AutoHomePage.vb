''' <summary>
''' Writes an index.htm into a report repository folder and, depth first, into every folder beneath
''' it. Each page lists that folder's PDF, MHT and HTM files and its non-empty subfolders, in path
''' order. Subfolders are handled before their parent, so each one already has its own index.htm
''' when the parent decides whether to link it or delete it. The page header comes from
''' IndexMaster.htm at the repository root when present, otherwise from built-in markup using Title.
''' An error in any folder asks the user whether to go on, and Cancel sets the shared flag that
''' stops the remaining folders.
''' </summary>
Module mod_AutoHomePage
    ''' <summary>
    ''' Module-level and cleared at the start of each call, so once the user picks Cancel the
    ''' remaining folders of that run are skipped.
    ''' </summary>
    Private CancelCreate As Boolean = False


    ''' <summary>
    ''' Set only when the application name matches one of two known names; otherwise it keeps the
    ''' value from an earlier call, or Nothing on the first call.
    ''' </summary>
    Private Title As String

    ''' <summary>
    ''' An empty strFolder means the repository root from the Repository Location preference;
    ''' recursive calls pass each subfolder path instead.
    ''' </summary>
    Public Function CreateHomePage(Optional ByVal strFolder As String = "")
        'Creates an index.htm in the directory
        CancelCreate = False
        Dim i As Integer
        Dim allPDFs() As String
        Dim allMHTs() As String
        Dim allHTMs() As String
        Dim allDirs() As String
        Dim folder As String
        Dim Html As String
        Dim j As String

        j = My.Settings.ApplicationName
        If j = "EvraVan Report Manager" Then
            Title = "EvraVan Reports"
        ElseIf j = "Sunset Reports" Then
            Title = "Sunset Reports"
        End If

        ' Slot 0 starts as Nothing, which sorts before any string, so it stays first after
        ' Array.Sort and the listing loop starts at 1.
        Dim sort(0) As String

        ' Each recursive call has its own handler, so an error in a subfolder is reported there
        ' and the parent carries on unless the user picked Cancel.
        On Error GoTo Update_Err
        If strFolder = "" Then
            strFolder = GetPref("Repository Location")
        End If

        If strFolder = "" Then
            Exit Function
        End If

        allDirs = System.IO.Directory.GetDirectories(strFolder)
        For Each folder In allDirs
            CreateHomePage(folder)
            If CancelCreate Then Exit Function
        Next

        ' A three-character extension pattern such as *.htm also matches longer extensions like
        ' .html; index pages picked up here are filtered out when the rows are built.
        allPDFs = System.IO.Directory.GetFiles(strFolder, "*.pdf")
        allMHTs = System.IO.Directory.GetFiles(strFolder, "*.mht")
        allHTMs = System.IO.Directory.GetFiles(strFolder, "*.htm")

        If allPDFs.Length > 0 Then
            ' Example: with only slot 0 and three PDFs, the upper bound becomes 1 + 3 - 1 = 3, and
            ' CopyTo starts at 4 - 3 = 1, filling slots 1 to 3 after the existing entries.
            ReDim Preserve sort(sort.Length + allPDFs.Length - 1)
            allPDFs.CopyTo(sort, sort.Length - allPDFs.Length)
        End If

        If allMHTs.Length > 0 Then
            ReDim Preserve sort(sort.Length + allMHTs.Length - 1)
            allMHTs.CopyTo(sort, sort.Length - allMHTs.Length)
        End If

        If allHTMs.Length > 0 Then
            ReDim Preserve sort(sort.Length + allHTMs.Length - 1)
            allHTMs.CopyTo(sort, sort.Length - allHTMs.Length)
        End If

        If allDirs.Length > 0 Then
            ReDim Preserve sort(sort.Length + allDirs.Length - 1)
            allDirs.CopyTo(sort, sort.Length - allDirs.Length)
        End If

        Array.Sort(sort)

        ' The header is always read from the repository root, not from strFolder, so every
        ' generated page shares it.
        If System.IO.File.Exists(GetPref("Repository Location") & "\IndexMaster.htm") Then
            Html = ReadTextFromFile(GetPref("Repository Location") & "\IndexMaster.htm")
        Else
            Html = "<html>" & vbCrLf
            Html = Html & "<head>" & vbCrLf
            Html = Html & "<meta http-equiv='Content-Language' content='en-us'>" & vbCrLf
            Html = Html & "<meta http-equiv='Content-Type' content='text/html; charset=windows-1252'>" & vbCrLf
            Html = Html & "<title>" & Title & "</title>" & vbCrLf
            Html = Html & "</head>" & vbCrLf
            Html = Html & "<body bgcolor='#CCD5E6'>" & vbCrLf
            Html = Html & "<font face='Arial' size='4'>" & vbCrLf
            Html = Html & "<b>&nbsp;" & Title & "</b> <br> " & vbCrLf
            Html = Html & "&nbsp;Report Index</font>" & vbCrLf
            Html = Html & "&nbsp"
        End If

        ' The Previous link is left out only when strFolder equals the root path string exactly.
        If Not strFolder = GetPref("Repository Location") Then Html = Html & "<BR><a href='../index.htm'>Previous</a><BR>"

        Html = Html & "<table border='1' cellpadding='0' cellspacing='0' style='border-collapse: collapse' bordercolor='#111111' id='AutoNumber1'>" & vbCrLf
        Html = Html & "<tr>" & vbCrLf
        Html = Html & "<td width='500' align='center'><b><font face='Arial'>Report/Report Group</font></b></td>" & vbCrLf
        Html = Html & "<td width='189' align='center'><b><font face='Arial'>Date Created</font></b></td>" & vbCrLf
        Html = Html & "</tr>" & vbCrLf
        For i = 1 To sort.Length - 1
            ' Entries that exist as files take the file branch. All others are treated
            ' as folders.
            If System.IO.File.Exists(sort(i)) Then
                ' Generated pages and the header template are never listed, and the name check
                ' ignores case.
                If System.IO.Path.GetFileName(sort(i)).ToUpper <> "INDEX.HTM" AndAlso System.IO.Path.GetFileName(sort(i)).ToUpper <> "INDEXMASTER.HTM" Then
                    Html = Html & "<tr>" & vbCrLf
                    Html = Html & "<td width='500' align='left'><font face='Arial' size='2'>" & vbCrLf
                    ' Apostrophes in names become &#39; so the later swap of every single quote
                    ' for a double quote cannot cut the attribute short.
                    Html = Html & "<a target='_blank' href='" & Replace(System.IO.Path.GetFileName(sort(i)), "'", "&#39;") & "'>" & "" & Replace(System.IO.Path.GetFileName(sort(i)), "'", "&#39;") & "" & "</a></font></td>" & vbCrLf
                    ' The Date Created column shows the file's last-modified time from
                    ' FileDateTime.
                    Html = Html & "<td width='189'><font face='Arial' size='2'>" & FileDateTime(sort(i)) & "</font></td>" & vbCrLf
                    Html = Html & "</tr>" & vbCrLf
                End If
            Else
                Dim sTemp As String
                ' If index.htm is the only file and no subfolder keeps an index.htm, it is deleted,
                ' and the folder then fails the next check and is not linked.
                sTemp = Dir(sort(i) & "\*.*")
                ' Dir without attributes enumerates files only, so subfolders don't count toward
                ' this test; Dir() with no argument continues the same enumeration.
                If sTemp = "index.htm" Then
                    sTemp = Dir()
                    ' By now the recursive pass has written an index.htm into every subfolder, so
                    ' a folder with no reports holds just that one page.
                    If sTemp = "" AndAlso System.IO.Directory.GetFiles(sort(i), "index.htm", System.IO.SearchOption.AllDirectories).Length = 1 Then Kill(sort(i) & "\index.htm")
                End If

                ' The enumeration restarts after the possible deletion, so a folder whose only
                ' page was just removed yields an empty result and gets no row.
                sTemp = Dir(sort(i) & "\*.*")
                If Not sTemp = "" Then
                    ' Folders whose names end in _files are never linked, whatever they contain.
                    If Not Microsoft.VisualBasic.Right(sort(i), 6) = "_files" Then
                        Html = Html & "<tr>" & vbCrLf
                        Html = Html & "<td width='500' align='left'><font face='Arial' size='2'>" & vbCrLf
                        ' Folder links point at the subfolder's own index.htm, joined with a
                        ' backslash.
                        Html = Html & "<a href='" & Replace(System.IO.Path.GetFileName(sort(i)), "'", "&#39;") & "\index.htm'>" & "" & Replace(System.IO.Path.GetFileName(sort(i)), "'", "&#39;") & "" & "</a></font></td>" & vbCrLf
                        Html = Html & "<td width='189'><font face='Arial' size='2'></font></td>" & vbCrLf
                        Html = Html & "</tr>" & vbCrLf
                    End If
                End If
            End If
        Next i

        Html = Html & "</table>" & vbCrLf
        Html = Html & "</body>" & vbCrLf
        Html = Html & "</html>"

        ' Every single quote becomes a double quote, including apostrophes in titles
        ' and IndexMaster text.
        Html = Replace(Html, "'", Chr(34))

        ' Any index.htm already in strFolder is overwritten.
        SaveTextToFile(Html, strFolder & "\index.htm")
        Exit Function

Update_Err:
        ' After the dialog the function ends without writing this folder's page, and the loop in
        ' each waiting parent call sees the flag and returns at once.
        If sfp_msgbox(Err.Description, MsgBoxStyle.OkCancel, "Error creating Auto Home Page") = MsgBoxResult.Cancel Then
            CancelCreate = True
        End If
    End Function


End Module
