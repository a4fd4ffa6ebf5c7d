''' <summary>
''' Turns stored report layouts into previews, printouts, exported files and preview images, using
''' DevExpress XtraReports. Each entry point reads a layout string from tbl_RptDesign, either
''' directly or through a tbl_RptDef definition, and may pass it through a connection-string helper
''' chosen by data source type. The layout is then loaded into an XtraReport through an in-memory
''' stream and its parameters are filled before output. Parameter values are applied in a fixed
''' order, so later sources overwrite earlier ones of the same name: global and per-user rows, then
''' the definition's rows, then caller or queue values. CheckForPromptedReport returns the ID of a
''' copied definition whose unresolved values the user has filled in. The printing routines delete
''' definitions whose UserID is "temp" after use, and the queue processor does so only for
''' non-recurring entries.
''' </summary>
Module mod_Print
    ''' <summary>
    ''' ID of the tbl_RptDef definition being handled. Each entry point overwrites it, and the
    ''' temp-definition cleanup and the parameter loading read it.
    ''' </summary>
    Dim _RptDefID As Long
    ''' <summary>
    ''' tbl_RptDesign ID, used only when a bare design is previewed. veltenor_PrintPreview zeroes it
    ''' whenever a definition ID is given, so the design branch is skipped.
    ''' </summary>
    Dim _ReportID As Long
    ''' <summary>
    ''' Name taken from the definition or design row. veltenor_ProcessReport builds the output file
    ''' name from it.
    ''' </summary>
    Dim _ReportName As String

    ''' <summary>
    ''' Shows, prints or opens a print dialog for one report, chosen by either a definition ID or a
    ''' bare design ID. Only the definition path fills parameters, applies the optional date range
    ''' and filter strings, and can hide preview toolbar commands. The design path loads the layout
    ''' as stored. A Mode outside 0 to 2 loads the report but neither shows nor prints it. Any
    ''' runtime error jumps to L0 and ends in a message box.
    ''' </summary>
    Sub veltenor_PrintPreview(ByVal xRptDefID As Long, ByVal xReportID As Long, Optional ByVal xRptDateRange As String = "", Optional ByVal xRptFilters As String = "", Optional ByVal Mode As Integer = 0)
        'Mode 0 = Print Preview, 1 = Print, 2 = Print Dialog

        On Error GoTo L0

        ' A nonzero definition ID wins, and the design ID is then zeroed and ignored. The design
        ' ID is used only when the definition ID is zero, and with both zero the user is told and
        ' nothing runs. A negative ID passes this check but matches neither branch below, so
        ' nothing is shown.
        If xRptDefID = 0 Or xRptDefID = 0 Then
            _RptDefID = 0
            If xReportID = 0 Or xReportID = 0 Then
                sfp_msgbox("No Report Selected", vbInformation, "")
                Exit Sub
            Else
                _ReportID = xReportID
            End If
        Else
            _ReportID = 0
            _RptDefID = xRptDefID
        End If

        If _ReportID > 0 Then
            Dim rstRptDesign As New KARecordset
            Dim strRptStream As String

            ' Design-only path: the row supplies the name and the layout text, and no parameters
            ' are set here, so the layout's own parameter values apply.
            rstRptDesign.ConnectionString = My.Settings.db_reporterConnectionString
            rstRptDesign.SQLFrom = "tbl_RptDesign"
            rstRptDesign.SQLWhere = "RptDesignID = " & _ReportID
            rstRptDesign.Open(KARecordset.DataMode.Read)
            If Not rstRptDesign.EOF Then
                _ReportName = rstRptDesign.GetField("RptDesignName")
                strRptStream = rstRptDesign.GetField("RptStream")
                ' An empty layout is skipped without a message on this path, while the definition
                ' path below warns.
                If strRptStream <> "" Then
                    ' PDC and SDC layouts are replaced by the text their Check...ConnectionString
                    ' helper returns. Any other DataSourceType loads unchanged.
                    If nz(rstRptDesign.GetField("DataSourceType"), "") = "PDC" Then
                        strRptStream = CheckPDCReportConnectionString(strRptStream)
                    End If
                    If nz(rstRptDesign.GetField("DataSourceType"), "") = "SDC" Then
                        strRptStream = CheckSDCReportConnectionString(strRptStream)
                    End If
                    ' The layout text is written through the StreamWriter and flushed so the bytes
                    ' reach the MemoryStream before LoadLayout reads BaseStream. Without Flush
                    ' they could still sit in the writer's buffer. Output happens inside the Using
                    ' block because disposing the writer also disposes its stream.
                    Using MemoryStream As New System.IO.StreamWriter(New System.IO.MemoryStream)
                        MemoryStream.Write(strRptStream)
                        MemoryStream.Flush()
                        Dim Report As New DevExpress.XtraReports.UI.XtraReport
                        Report.LoadLayout(MemoryStream.BaseStream)
                        Select Case Mode
                            Case 0 'Print Preview
                                ' This path passes an explicit skinned look and feel to
                                ' ShowRibbonPreview, while the definition path uses the default
                                ' one.
                                Dim LookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel
                                LookAndFeel = DevExpress.LookAndFeel.UserLookAndFeel.Default
                                LookAndFeel.UseWindowsXPTheme = False
                                LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
                                LookAndFeel.SkinName = "Caramel"
                                Report.ShowRibbonPreview(LookAndFeel)
                            Case 1 'Print
                                ' Mode 1 prints straight to the default printer with no dialog.
                                ' Mode 2 lets the user pick printer and options first.
                                Report.Print()
                            Case 2 'Print Dialog
                                Report.PrintDialog()
                        End Select
                    End Using
                End If
            End If
            ' Closed whether or not a row was found.
            rstRptDesign.Close()
            rstRptDesign = Nothing
        ElseIf _RptDefID > 0 Then
            Dim rstRptDef As New KARecordset 'Table is tbl_RptDef - from popup Dialog and if this report definition is temporary
            Dim strRptStream As String
            Dim blnTmpDef As Boolean = False

            rstRptDef.ConnectionString = My.Settings.db_reporterConnectionString
            ' The inner join returns no row when the definition's RptDesignID matches no design,
            ' so that case falls to the warning at the end of this branch.
            rstRptDef.SQLSelect = "tbl_RptDef.*, tbl_RptDesign.RptStream, tbl_RptDesign.DataSourceType"
            rstRptDef.SQLFrom = "(tbl_RptDef INNER JOIN tbl_RptDesign ON tbl_RptDef.RptDesignID = tbl_RptDesign.RptDesignID)"
            rstRptDef.SQLWhere = "RptDefID = " & _RptDefID
            rstRptDef.Open(KARecordset.DataMode.Read)
            If Not rstRptDef.EOF Then
                _ReportName = rstRptDef.GetField("RptDefName")
                ' The flag is only recorded here. The temp definition is deleted after the
                ' recordset is closed, below.
                If nz(rstRptDef.GetField("UserID"), "") = "temp" Then
                    blnTmpDef = True
                End If
                strRptStream = rstRptDef.GetField("RptStream")
                If strRptStream <> "" Then
                    If nz(rstRptDef.GetField("DataSourceType"), "") = "PDC" Then
                        strRptStream = CheckPDCReportConnectionString(strRptStream)
                    End If
                    If nz(rstRptDef.GetField("DataSourceType"), "") = "SDC" Then
                        strRptStream = CheckSDCReportConnectionString(strRptStream)
                    End If
                    Using MemoryStream As New System.IO.StreamWriter(New System.IO.MemoryStream)
                        MemoryStream.Write(strRptStream)
                        MemoryStream.Flush()
                        Dim Report As New DevExpress.XtraReports.UI.XtraReport
                        Report.LoadLayout(MemoryStream.BaseStream)
                        ' Later calls overwrite earlier ones of the same name. The order is
                        ' RptDefID, the two titles, a "Custom Filter" placeholder that
                        ' SetDefinitionParameters replaces when it builds a filter, global and
                        ' user defaults, the definition's values, and then the caller's date range
                        ' and filters. SetParameter ignores DBNull values and names the layout
                        ' does not declare.
                        SetParameter(Report, "RptDefID", xRptDefID)
                        SetParameter(Report, "Title1", rstRptDef.GetField("Title1"))
                        SetParameter(Report, "Title2", rstRptDef.GetField("Title2"))
                        SetParameter(Report, "CustomFilter", "Custom Filter")
                        SetGlobalUserParameters(Report)
                        SetDefinitionParameters(Report, _RptDefID, rstRptDef.GetField("UseCustomFilter"))
                        ' Empty strings leave DateRange and Filters with whatever the earlier
                        ' sources gave them.
                        If xRptDateRange <> "" Then
                            SetParameter(Report, "DateRange", xRptDateRange)
                        End If
                        If xRptFilters <> "" Then
                            SetParameter(Report, "Filters", xRptFilters)
                        End If

                        SetParameter(Report, "ID", My.User.Name & xRptDefID.ToString())
                        ' Turns off parameter prompting, so the viewer uses the values set above.
                        Report.RequestParameters = False

                        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
                            sfp_msgbox("Uncomment", vbOKOnly, "")
                        End If

                        ' The wait cursor covers rendering. ShowRibbonPreview opens the preview
                        ' without blocking, so in Mode 0 the cursor returns to default once the
                        ' window is up and its commands have been adjusted.
                        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                        Select Case Mode
                            Case 0 'Print Preview
                                Report.ShowRibbonPreview()
                                ' With the "Control Mode" preference at "1", the listed
                                ' PrintingSystemCommand values are hidden on the preview that is
                                ' already open. Any other value leaves every command visible.
                                If GetPref("Control Mode", "0") = "1" Then
                                    With Report.PrintingSystem
                                        'These're the Document Map, Search and Thumbnails buttons.
                                        .SetCommandVisibility(CType(26, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(57, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(32, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)

                                        'These are the Print, Print DIRECT, Page Setup, and Scale buttons. (Print Preview)
                                        .SetCommandVisibility(CType(27, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(29, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(37, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(33, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)

                                        'These are page navigation buttons.
                                        .SetCommandVisibility(CType(30, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(36, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(31, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(34, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(35, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(38, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)

                                        'These are the save commands...for Print Preview.
                                        .SetCommandVisibility(CType(62, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(63, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(42, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(39, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(43, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(40, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(46, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(41, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(44, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(45, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                                        .SetCommandVisibility(CType(47, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)

                                    End With
                                End If
                            Case 1 'Print
                                Report.Print()
                            Case 2 'Print Dialog
                                Report.PrintDialog()
                        End Select
                        System.Windows.Forms.Cursor.Current = Cursors.Default

                        ' Only when frm_Startup is the sole open form does the code wait for the
                        ' preview here. Otherwise the sub returns at once and the host application
                        ' keeps running. Waiting inside the Using block keeps the report and its
                        ' stream alive while the preview is open.
                        If Application.OpenForms.Count = 1 And Application.OpenForms.Item(0).Name = "frm_Startup" Then
                            'We are running in EXE Mode
                            Dim intCx As Integer = 1
                            ' Each pass lets the preview handle its messages and sleeps one
                            ' second. The loop ends when the report is disposed or after 900
                            ' passes (15 minutes), and then the application exits.
                            While ((Report.IsDisposed) = False) And ((Report Is Nothing) = False)
                                Application.DoEvents()
                                Threading.Thread.Sleep(1000)
                                intCx = intCx + 1
                                If intCx > 15 * 60 Then
                                    Exit While
                                End If
                            End While
                            ' Application.Exit asks the forms to close but does not end this sub,
                            ' which still goes on to close the recordset and delete a temp
                            ' definition.
                            Application.Exit()
                        End If

                    End Using
                Else
                    'If they have their own DB then they should link up their own reports
                    sfp_msgbox("No Report Design defined", vbExclamation, "Warning")
                End If
            Else
                ' Reached when no joined row exists, either because the definition is missing or
                ' because its design is.
                sfp_msgbox("Problem with Report Definition or Report Design not defined" & vbNewLine & "If there was a recent update to the system reports, please edit the definition to point to the updated report design", vbExclamation, "Warning")
            End If
            ' The temp definition is deleted only after its recordset has been closed.
            rstRptDef.Close()
            rstRptDef = Nothing
            If blnTmpDef Then
                'If user_ID = "temp", then was a temp record only created for this print preview
                DeleteRptDef(_RptDefID)
            End If
        End If

        ' Keeps the normal path from falling into the error handler.
        Exit Sub

L0:
        ' Reached only through On Error, and shows the runtime error description in a critical
        ' message box.
        sfp_msgbox(Err.Description, vbCritical, "PrintPreview-ERROR")
    End Sub

    ''' <summary>
    ''' Handles one tbl_RptQueue entry. If the definition has a design, the report is rendered to a
    ''' printer or an export file; if not, an existing file named by the definition's Filename
    ''' parameter is used. That file is then emailed and sent by FTP as the row asks, and
    ''' StatusMessage and DateTimeProcessed are written back. Every exit passes through L3, which
    ''' closes the queue recordset and stops the Watchdog started here. Runtime errors reach L2
    ''' first, which logs them and appends them to the row's status.
    ''' </summary>
    Function veltenor_ProcessReport(ByVal RptQueueID As Long)
        On Error GoTo L2
        ' The Watchdog is started and its counter reset before any work begins. Watchdog.stoptimer
        ' at L3 ends it on every path.
        Watchdog.Start()
        Watchdog.ResetCounter()

        Dim rstRptQueue As KARecordset
        rstRptQueue = New KARecordset

        Dim strFileToSend As String
        strFileToSend = ""
        Dim blnTmpDef As Boolean = False

        rstRptQueue.SQLFrom = "tbl_RptQueue"
        rstRptQueue.SQLWhere = "UniqueID = " & RptQueueID
        ' Opened read-write because status text and the processed time are written back to this
        ' row.
        rstRptQueue.Open(KARecordset.DataMode.ReadWrite)
        If Not rstRptQueue.EOF Then
            ' Kept in the module field so the cleanup after L1 deletes the right temp definition.
            _RptDefID = rstRptQueue.GetField("RptDefID")
            Dim rstRptDef As KARecordset
            Dim strRptStream As String

            rstRptDef = New KARecordset
            rstRptDef.SQLFrom = "tbl_RptDef"
            rstRptDef.SQLWhere = "RptDefID = " & _RptDefID
            rstRptDef.Open(KARecordset.DataMode.ReadWrite)
            If Not rstRptDef.EOF Then
                ' A temp definition is marked for deletion only when the queue row has no
                ' RecurrenceInfo, so a row with RecurrenceInfo keeps its temp definition.
                If nz(rstRptDef.GetField("UserID"), "") = "temp" And nz(rstRptQueue.GetField("RecurrenceInfo"), "") = "" Then
                    blnTmpDef = True
                End If
                ' A definition with a design is rendered. One with a null or 0 RptDesignID is
                ' handled as a file-only entry in the Else branch.
                If nz(rstRptDef.GetField("RptDesignID"), 0) <> 0 Then
                    Dim rstRptDesign As KARecordset
                    rstRptDesign = New KARecordset
                    rstRptDesign.SQLFrom = "tbl_RptDesign"
                    rstRptDesign.SQLWhere = "rptDesignID = " & rstRptDef.GetField("RptDesignID")
                    rstRptDesign.Open(KARecordset.DataMode.Read)

                    If Not rstRptDesign.EOF Then
                        strRptStream = rstRptDesign.GetField("RptStream")
                        ' An empty layout records the problem and jumps to L3, ending the run
                        ' without setting DateTimeProcessed.
                        If strRptStream = "" Then
                            rstRptQueue("StatusMessage") = " No Report Design defined." & vbNewLine
                            rstRptQueue.Update()
                            GoTo L3
                        Else
                            If nz(rstRptDesign.GetField("DataSourceType"), "") = "PDC" Then
                                strRptStream = CheckPDCReportConnectionString(strRptStream)
                            End If
                            If nz(rstRptDesign.GetField("DataSourceType"), "") = "SDC" Then
                                strRptStream = CheckSDCReportConnectionString(strRptStream)
                            End If
                        End If
                    End If
                    rstRptDesign.Close()
                    rstRptDesign = Nothing
                Else
                    ' No design: a non-empty Filename parameter names an existing file. It skips
                    ' rendering and goes straight to the email and FTP steps at L0. The status set
                    ' here is saved by the Update at the end of that block.
                    strFileToSend = GetFileNameParameter(_RptDefID)
                    If strFileToSend <> "" Then
                        rstRptQueue("StatusMessage") = "File to send: " & strFileToSend & vbNewLine
                        GoTo L0
                    Else
                        rstRptQueue("StatusMessage") = "No Report Design defined." & vbNewLine
                        rstRptQueue.Update()
                        GoTo L3
                    End If
                End If
                ' A null Format means there is nothing to render. That case writes a status and
                ' jumps to L1, which closes the definition without stamping DateTimeProcessed.
                If Not IsDBNull(rstRptQueue.GetField("Format")) Then

                    ' The definition name becomes the base of the output file name.
                    _ReportName = rstRptDef.GetField("RptDefName")

                    Using MemoryStream As New System.IO.StreamWriter(New System.IO.MemoryStream)
                        MemoryStream.Write(strRptStream)
                        MemoryStream.Flush()
                        Dim Report As New DevExpress.XtraReports.UI.XtraReport
                        Report.LoadLayout(MemoryStream.BaseStream)

                        ' Parameters follow the same order as the preview path, but there is no
                        ' "Custom Filter" placeholder and no per-user ID parameter. The
                        ' Description pairs of the queue row are applied last and override
                        ' everything before them.
                        SetParameter(Report, "RptDefID", _RptDefID)
                        SetParameter(Report, "Title1", rstRptDef.GetField("Title1"))
                        SetParameter(Report, "Title2", rstRptDef.GetField("Title2"))

                        SetGlobalUserParameters(Report)
                        SetDefinitionParameters(Report, _RptDefID, rstRptDef.GetField("UseCustomFilter"))
                        If Not IsDBNull(rstRptQueue.GetField("Description")) Then
                            SetQueueDescriptionParameters(Report, rstRptQueue.GetField("Description"))
                        End If
                        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
                            sfp_msgbox("Uncomment", vbOKOnly, "")
                        End If
                        Report.RequestParameters = False
                        ' Only file formats need a path. The row's DestinationFolder is used
                        ' first, then the "Repository Location" preference, and with neither the
                        ' row records the failure and the run ends at L3. The base is folder,
                        ' backslash and report name, e.g. report Sales in folder Out gives
                        ' Out\Sales or Out\Sales-yyyyMMddHHmmss, and each Case below adds the
                        ' extension.
                        If rstRptQueue.GetField("Format") <> "Printer" Then
                            If nz(rstRptQueue.GetField("DestinationFolder"), "") <> "" Then
                                ' A null TimeStampFile counts as True. The stamp is 14 digits, on the
                                ' 24-hour clock.
                                If nz(rstRptQueue.GetField("TimeStampFile"), True) = True Then
                                    strFileToSend = rstRptQueue.GetField("DestinationFolder") & "\" & _ReportName & "-" & Format(Now, "yyyyMMddHHmmss")
                                Else
                                    strFileToSend = rstRptQueue.GetField("DestinationFolder") & "\" & _ReportName
                                End If
                            Else
                                If GetPref("Repository Location", "") <> "" Then
                                    If nz(rstRptQueue.GetField("TimeStampFile"), True) = True Then
                                        strFileToSend = GetPref("Repository Location", "") & "\" & _ReportName & "-" & Format(Now, "yyyyMMddHHmmss")
                                    Else
                                        strFileToSend = GetPref("Repository Location", "") & "\" & _ReportName
                                    End If
                                Else
                                    ' Appends to any existing status instead of replacing it.
                                    rstRptQueue("StatusMessage") = nz(rstRptQueue.GetField("StatusMessage"), "") & " No destination folder or repository location specified."
                                    rstRptQueue("DateTimeProcessed") = Now()
                                    rstRptQueue.Update()
                                    GoTo L3
                                End If
                            End If
                        End If
                        ' Each Case appends its extension to the base name and exports through the
                        ' matching XtraReport method. A Printer run never builds a file name.
                        Select Case rstRptQueue.GetField("Format").ToString()
                            Case "Printer"
                                ' An empty or null Printer field prints to the default printer.
                                If nz(rstRptQueue.GetField("Printer"), "") = "" Then
                                    Report.Print()
                                Else
                                    Report.Print(rstRptQueue.GetField("Printer"))
                                End If
                                ' NumCopies counts total copies. The print above is the first, and
                                ' the loop adds copies 2 through NumCopies, so 3 gives two more
                                ' prints. A null value or 1 prints once.
                                If nz(rstRptQueue.GetField("NumCopies"), 1) > 1 Then
                                    For i As Integer = 2 To rstRptQueue.GetField("NumCopies")
                                        Report.Print(nz(rstRptQueue.GetField("Printer"), ""))
                                    Next
                                End If
                            Case "PDF"
                                strFileToSend = strFileToSend & ".pdf"
                                ' The report's PDF export options object is changed in place
                                ' before ExportToPdf reads it. Metadata comes from the application
                                ' title, the queue row's Subject and the definition's Title1.
                                Dim opt As DevExpress.XtraPrinting.PdfExportOptions = Report.ExportOptions.Pdf
                                opt.Compressed = True
                                opt.ImageQuality = DevExpress.XtraPrinting.PdfJpegImageQuality.High
                                opt.DocumentOptions.Application = My.Application.Info.Title
                                opt.DocumentOptions.Subject = rstRptQueue.GetField("Subject")
                                'Appears to be a bug in 10.1.7 - if the Title is left out of the definition, this will not work
                                opt.DocumentOptions.Title = nz(rstRptDef.GetField("Title1"), "")
                                ' A non-empty "PDF Password" preference becomes the password
                                ' needed to open the file. An empty one leaves the open password
                                ' unset.
                                Dim strPDFPwd As String = GetPref("PDF Password", "")
                                If strPDFPwd <> "" Then
                                    opt.PasswordSecurityOptions.OpenPassword = strPDFPwd
                                End If
                                Report.ExportToPdf(strFileToSend)
                            Case "RTF"
                                strFileToSend = strFileToSend & ".rtf"
                                Report.ExportToRtf(strFileToSend)
                            Case "XLS"
                                strFileToSend = strFileToSend & ".xls"
                                Report.ExportToXls(strFileToSend)
                            ' Single mode writes the whole report into one .htm file. The Multiple
                            ' case below uses DifferentFiles mode with the same base name.
                            Case "HTML (Single)"
                                strFileToSend = strFileToSend & ".htm"
                                Dim opt As DevExpress.XtraPrinting.HtmlExportOptions = Report.ExportOptions.Html
                                opt.ExportMode = DevExpress.XtraPrinting.HtmlExportMode.SingleFile
                                Report.ExportToHtml(strFileToSend)
                            Case "HTML (Multiple)"
                                strFileToSend = strFileToSend & ".htm"
                                Dim opt As DevExpress.XtraPrinting.HtmlExportOptions = Report.ExportOptions.Html
                                opt.ExportMode = DevExpress.XtraPrinting.HtmlExportMode.DifferentFiles
                                Report.ExportToHtml(strFileToSend)
                            Case "MHT"
                                strFileToSend = strFileToSend & ".mht"
                                Report.ExportToMht(strFileToSend)
                            Case "XLSX"
                                strFileToSend = strFileToSend & ".xlsx"
                                Report.ExportToXlsx(strFileToSend)
                            Case "CSV"
                                strFileToSend = strFileToSend & ".csv"
                                Report.ExportToCsv(strFileToSend)
                            Case "TXT"
                                strFileToSend = strFileToSend & ".txt"
                                Report.ExportToText(strFileToSend)
                            Case "BMP"
                                strFileToSend = strFileToSend & ".bmp"
                                Report.ExportToImage(strFileToSend, System.Drawing.Imaging.ImageFormat.Bmp)
                            Case "EMF"
                                strFileToSend = strFileToSend & ".emf"
                                Report.ExportToImage(strFileToSend, System.Drawing.Imaging.ImageFormat.Emf)
                            Case "WMF"
                                strFileToSend = strFileToSend & ".wmf"
                                Report.ExportToImage(strFileToSend, System.Drawing.Imaging.ImageFormat.Wmf)
                            Case "GIF"
                                strFileToSend = strFileToSend & ".gif"
                                Report.ExportToImage(strFileToSend, System.Drawing.Imaging.ImageFormat.Gif)
                            Case "JPEG", "JPG"
                                strFileToSend = strFileToSend & ".jpg"
                                Report.ExportToImage(strFileToSend, System.Drawing.Imaging.ImageFormat.Jpeg)
                            Case "PNG"
                                strFileToSend = strFileToSend & ".png"
                                Report.ExportToImage(strFileToSend, System.Drawing.Imaging.ImageFormat.Png)
                            Case "TIFF"
                                strFileToSend = strFileToSend & ".tif"
                                Dim opt As DevExpress.XtraPrinting.ImageExportOptions = Report.ExportOptions.Image
                                ' TIFF writes every page into one multi-page file at a resolution
                                ' of 200.
                                opt.ExportMode = DevExpress.XtraPrinting.ImageExportMode.SingleFilePageByPage
                                opt.Resolution = 200
                                Report.ExportToImage(strFileToSend, System.Drawing.Imaging.ImageFormat.Tiff)
                        End Select
                    End Using
                Else
                    rstRptQueue("StatusMessage") = "No format specified." & vbNewLine
                    rstRptQueue.Update()
                    GoTo L1
                End If

                ' This replaces any earlier status. A Printer run leaves strFileToSend empty and
                ' gets the success text.
                If strFileToSend <> "" Then
                    rstRptQueue("StatusMessage") = "Report saved to " & strFileToSend & vbNewLine
                Else
                    rstRptQueue("StatusMessage") = "Report processed successfully." & vbNewLine
                End If
' L0 is also entered from the file-only path, with strFileToSend set to the Filename parameter and
' rendering skipped.
L0:

                ' SendMailOneAttachment returns text that is appended to the status. The
                ' attachment is strFileToSend, which is empty for a Printer run.
                If nz(rstRptQueue.GetField("EmailTo"), "") <> "" Then
                    rstRptQueue("StatusMessage") = nz(rstRptQueue.GetField("StatusMessage"), "") & SendMailOneAttachment(rstRptQueue.GetField("EmailTo"), strFileToSend, nz(rstRptQueue.GetField("EmailSubject"), ""), nz(rstRptQueue.GetField("EmailMessage"), ""), nz(rstRptQueue.GetField("EmailCC"), ""), "") & vbNewLine
                End If

                ' FTP host and credentials come from preferences. DestinationFolder serves here as
                ' the remote folder as well as the local output folder above.
                If nz(rstRptQueue.GetField("FTP"), False) = True Then
                    Dim objFTP As New clsFTP
                    objFTP.FTPHost = GetPref("FTP Host", "")
                    objFTP.FTPUser = GetPref("FTP User", "")
                    objFTP.FTPPassword = GetPref("FTP Password", "")
                    'remote dir:
                    objFTP.FTPFolder = nz(rstRptQueue.GetField("DestinationFolder"), "")
                    objFTP.LocalFileName = strFileToSend
                    rstRptQueue("StatusMessage") = nz(rstRptQueue.GetField("StatusMessage"), "") & objFTP.SendFTP() & vbNewLine
                    objFTP = Nothing
                End If

                ' With "Create Home Page" set to "Yes", the home page is rebuilt after each
                ' processed entry.
                If GetPref("Create Home Page", "No") = "Yes" Then
                    mod_AutoHomePage.CreateHomePage("") 'update the HomePage (default.htm) with the recent update
                End If

                ' Success stamps the processed time and saves all status changes to the row in one
                ' Update.
                rstRptQueue("DateTimeProcessed") = Now()
                rstRptQueue.Update()
            End If
' L1 is reached after success, after the missing-Format jump, and when no definition row exists.
' It closes the definition before deleting a temp one.
L1:
            rstRptDef.Close()
            rstRptDef = Nothing
            If blnTmpDef Then
                'If user_ID = "temp", then was a temp record only created for this print preview
                DeleteRptDef(_RptDefID)
            End If
        End If

        GoTo L3

L2:
        ' Every runtime error is logged with the queue ID. If a queue row was loaded, the error
        ' text, or a pointer to the log when the description is empty, is appended to its status
        ' and the processed time is stamped.
        WriteLog("Error processing Queue ID:" & RptQueueID & " - " & Err.Description)
        If Not rstRptQueue.EOF Then
            If Len(Err.Description) = 0 Then
                rstRptQueue("StatusMessage") = nz(rstRptQueue.GetField("StatusMessage"), "") & " Error: See current log for possible messages."
            Else
                rstRptQueue("StatusMessage") = nz(rstRptQueue.GetField("StatusMessage"), "") & " Error:" & Err.Description
            End If
            rstRptQueue("DateTimeProcessed") = Now()
            rstRptQueue.Update()
        End If
L3:
        ' Resume Next stops a failure while closing from jumping back into L2 and running the
        ' handler again.
        On Error Resume Next
        rstRptQueue.Close()
        rstRptQueue = Nothing

        Watchdog.stoptimer()
    End Function

    ''' <summary>
    ''' Renders one definition to an image file and returns its path. The file is named temp, sits
    ''' in an application-named folder under the user's Documents, and takes its extension from the
    ''' "Image Format" preference, JPEG by default; e.g. Documents\AppName\temp.jpg. It returns ""
    ''' when the definition, its design or its layout is missing, and on an error raised before the
    ''' path is assigned.
    ''' </summary>
    Function veltenor_MakeImage(ByVal xRptDefID As Long) As String
        'Create a JPEG and return the path to the image.
        'Will be called by the FP Grid control when the Symbol cell is clicked to view the Preview image.

        On Error GoTo L0

        _RptDefID = xRptDefID
        Dim strImagePath As String = ""
        Dim rstRptDef As New KARecordset
        Dim strRptStream As String
        Dim blnTmpDef As Boolean = False

        rstRptDef.ConnectionString = My.Settings.db_reporterConnectionString
        rstRptDef.SQLSelect = "tbl_RptDef.*, tbl_RptDesign.RptStream, tbl_RptDesign.DataSourceType"
        rstRptDef.SQLFrom = "(tbl_RptDef INNER JOIN tbl_RptDesign ON tbl_RptDef.RptDesignID = tbl_RptDesign.RptDesignID)"
        rstRptDef.SQLWhere = "RptDefID = " & _RptDefID
        rstRptDef.Open(KARecordset.DataMode.Read)
        If Not rstRptDef.EOF Then
            _ReportName = rstRptDef.GetField("RptDefName")
            If nz(rstRptDef.GetField("UserID"), "") = "temp" Then
                blnTmpDef = True
            End If
            ' Design lookup and connection-string handling match the preview path.
            strRptStream = rstRptDef.GetField("RptStream")
            If strRptStream <> "" Then
                If nz(rstRptDef.GetField("DataSourceType"), "") = "PDC" Then
                    strRptStream = CheckPDCReportConnectionString(strRptStream)
                End If
                If nz(rstRptDef.GetField("DataSourceType"), "") = "SDC" Then
                    strRptStream = CheckSDCReportConnectionString(strRptStream)
                End If
                Using MemoryStream As New System.IO.StreamWriter(New System.IO.MemoryStream)
                    MemoryStream.Write(strRptStream)
                    MemoryStream.Flush()
                    Dim Report As New DevExpress.XtraReports.UI.XtraReport
                    Report.LoadLayout(MemoryStream.BaseStream)
                    ' Parameters are the same as in the preview path, minus the caller's date
                    ' range and filters.
                    SetParameter(Report, "RptDefID", xRptDefID)
                    SetParameter(Report, "Title1", rstRptDef.GetField("Title1"))
                    SetParameter(Report, "Title2", rstRptDef.GetField("Title2"))
                    SetParameter(Report, "CustomFilter", "Custom Filter")
                    SetGlobalUserParameters(Report)
                    SetDefinitionParameters(Report, _RptDefID, rstRptDef.GetField("UseCustomFilter"))
                    SetParameter(Report, "ID", My.User.Name & xRptDefID.ToString())
                    Report.RequestParameters = False

                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    ' Every call builds the same path for a given format.
                    Dim strFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & My.Settings.ApplicationName & "\" & "temp"
                    ' Whenever the printing system raises StartPrint, the handler limits the page
                    ' range to page 1.
                    AddHandler Report.PrintingSystem.StartPrint, AddressOf printingSystem_StartPrint
                    ' The preference is upper-cased before matching, so "png" and "PNG" both pick
                    ' PNG. A value outside this list exports nothing and leaves the path with no
                    ' extension, and that path is still returned.
                    Select Case GetPref("Image Format", "JPEG").ToUpper()
                        Case "BMP"
                            strFilePath = strFilePath & ".bmp"
                            Report.ExportToImage(strFilePath, System.Drawing.Imaging.ImageFormat.Bmp)
                        Case "EMF"
                            strFilePath = strFilePath & ".emf"
                            Report.ExportToImage(strFilePath, System.Drawing.Imaging.ImageFormat.Emf)
                        Case "WMF"
                            strFilePath = strFilePath & ".wmf"
                            Report.ExportToImage(strFilePath, System.Drawing.Imaging.ImageFormat.Wmf)
                        Case "GIF"
                            strFilePath = strFilePath & ".gif"
                            Report.ExportToImage(strFilePath, System.Drawing.Imaging.ImageFormat.Gif)
                        Case "JPEG", "JPG"
                            strFilePath = strFilePath & ".jpg"
                            Report.ExportToImage(strFilePath, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Case "PNG"
                            strFilePath = strFilePath & ".png"
                            Report.ExportToImage(strFilePath, System.Drawing.Imaging.ImageFormat.Png)
                        Case "TIFF"
                            strFilePath = strFilePath & ".tif"
                            Dim opt As DevExpress.XtraPrinting.ImageExportOptions = Report.ExportOptions.Image
                            opt.ExportMode = DevExpress.XtraPrinting.ImageExportMode.SingleFilePageByPage
                            opt.Resolution = 200
                            Report.ExportToImage(strFilePath, System.Drawing.Imaging.ImageFormat.Tiff)
                    End Select

                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    strImagePath = strFilePath
                End Using
            Else
                'If they have their own DB then they should link up their own reports
                sfp_msgbox("No Report Design defined", vbExclamation, "Warning")
            End If
        Else
            sfp_msgbox("Problem with Report Definition or Report Design not defined" & vbNewLine & "If there was a recent update to the system reports, please edit the definition to point to the updated report design", vbExclamation, "Warning")
        End If
        ' Closed before the temp definition is deleted, as in the preview path.
        rstRptDef.Close()
        rstRptDef = Nothing
        If blnTmpDef Then
            'If user_ID = "temp", then was a temp record only created for this print preview
            DeleteRptDef(_RptDefID)
        End If

        ' Returning here keeps the success path out of the error handler below.
        Return strImagePath

L0:
        ' Shows the error and returns whatever path was set, which is "" unless the failure came
        ' after it was assigned.
        sfp_msgbox(Err.Description, vbCritical, "PrintPreview-ERROR")
        Return strImagePath
    End Function

    ''' <summary>
    ''' Handler for PrintingSystem.StartPrint, attached in veltenor_MakeImage. It sets both ends of
    ''' the printer page range to 1, so only the first page is sent.
    ''' </summary>
    Private Sub printingSystem_StartPrint(ByVal sender As Object, _
                                          ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        ' This is how you specify a page number to print.
        e.PrintDocument.PrinterSettings.FromPage = 1
        e.PrintDocument.PrinterSettings.ToPage = 1
    End Sub

    ''' <summary>
    ''' Sets one report parameter from a loosely typed value, converting by the parameter's declared
    ''' type. Boolean accepts YES or NO in any case and otherwise uses CBool, DateTime uses CDate,
    ''' and every other non-string type goes through Val. DBNull values are skipped. Any exception,
    ''' including a name the layout does not declare or a value that will not convert, is swallowed,
    ''' so the parameter keeps its previous value.
    ''' </summary>
    Sub SetParameter(ByRef Report As DevExpress.XtraReports.UI.XtraReport, ByVal ParameterName As String, ByVal ParameterValue As Object)
        If IsDBNull(ParameterValue) Then
            'do nothing
        Else
            Dim tmpStr As String
            Try
                If Report.Parameters(ParameterName).Type.UnderlyingSystemType.FullName = "System.Boolean" Then
                    tmpStr = ParameterValue.ToString.ToUpper
                    If tmpStr = "YES" Then
                        Report.Parameters(ParameterName).Value = True
                    ElseIf tmpStr = "NO" Then
                        Report.Parameters(ParameterName).Value = False
                    Else
                        Report.Parameters(ParameterName).Value = CBool(ParameterValue)
                    End If
                ElseIf Report.Parameters(ParameterName).Type.UnderlyingSystemType.FullName = "System.String" Then
                    ' For a value such as "North (12)", the trailing parenthesis is dropped and
                    ' "North (12" is passed to getarg with field 2 and delimiter "(". Other
                    ' strings are stored as given.
                    If Right(ParameterValue, 1) = ")" Then
                        Report.Parameters(ParameterName).Value = getarg(Left(ParameterValue, Len(ParameterValue) - 1), 2, "(")
                    Else
                        Report.Parameters(ParameterName).Value = ParameterValue
                    End If
                ElseIf Report.Parameters(ParameterName).Type.UnderlyingSystemType.FullName = "System.DateTime" Then
                    Report.Parameters(ParameterName).Value = CDate(ParameterValue)
                Else
                    ' Numeric parameters get the same parenthesis handling and then Val. Val
                    ' yields 0 for text with no leading number: Val("abc") is 0 and Val("12
                    ' units") is 12.
                    If Right(ParameterValue, 1) = ")" Then
                        Report.Parameters(ParameterName).Value = Val(getarg(Left(ParameterValue, Len(ParameterValue) - 1), 2, "("))
                    Else
                        Report.Parameters(ParameterName).Value = Val(ParameterValue)
                    End If
                End If
            Catch ex As Exception
                'do nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the named parameter's value, or "" when the lookup throws, so a missing parameter
    ''' and an empty string look the same to the caller.
    ''' </summary>
    Function GetParameter(ByRef Report As DevExpress.XtraReports.UI.XtraReport, ByVal ParameterName As String) As Object
        Try
            Return Report.Parameters(ParameterName).Value
        Catch ex As Exception
            'do nothing
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Applies rows shared by everyone (null UserID) plus rows saved for the current user, matched
    ''' against getarg(My.User.Name, 2, "\") with single quotes doubled for the SQL literal. Rows
    ''' with an empty ParaName are skipped.
    ''' </summary>
    Sub SetGlobalUserParameters(ByRef report As DevExpress.XtraReports.UI.XtraReport)
        'Set Global Group and User parameters.
        Dim rstRptParam As KARecordset
        rstRptParam = New KARecordset
        rstRptParam.SQLFrom = "tbl_rptParameters"
        rstRptParam.SQLWhere = "UserID is null or UserID = '" & Replace(getarg(My.User.Name, 2, "\"), "'", "''") & "'"
        rstRptParam.Open(KARecordset.DataMode.Read)
        While Not rstRptParam.EOF
            If nz(rstRptParam.GetField("ParaName"), "") <> "" Then
                SetParameter(report, rstRptParam.GetField("ParaName"), rstRptParam.GetField("ParaData"))
            End If
            rstRptParam.MoveNext()
        End While
        rstRptParam.Close()
        rstRptParam = Nothing
    End Sub

    ''' <summary>
    ''' Applies a definition's saved values from tbl_RptDefParam. A row's name comes from ParamName,
    ''' or else from tbl_RptParam by ParamID. With UseCustomFilter, every row also adds a clause to
    ''' a filter that becomes both the report's FilterString and its CustomFilter parameter, and
    ''' only rows whose operator is "=" set parameter values. Without it, each named row with a
    ''' value sets its parameter and no filter is built.
    ''' </summary>
    Sub SetDefinitionParameters(ByRef report As DevExpress.XtraReports.UI.XtraReport, ByVal RptDefID As Long, ByVal UseCustomFilter As Boolean)
        'Set Report Definition Parameters.
        Dim rstRptParam As KARecordset, _
            strFilter As String, _
            strParamName As String, _
            strTmp As Object
        rstRptParam = New KARecordset
        strFilter = ""
        rstRptParam.SQLFrom = "tbl_RptDefParam"
        rstRptParam.SQLWhere = "RptDefID = " & RptDefID
        rstRptParam.Open(KARecordset.DataMode.Read)
        If (UseCustomFilter) Then
            While Not (rstRptParam.EOF())
                If Not IsDBNull(rstRptParam.GetField("ParamName")) Then
                    strParamName = rstRptParam.GetField("ParamName")
                ElseIf Not IsDBNull(rstRptParam.GetField("ParamID")) Then
                    ' ParamName is looked up in tbl_RptParam by ParamID only when the row has no
                    ' name of its own. A row with neither gets an empty name.
                    strParamName = dlookup("ParamName", "tbl_RptParam", "ParamID = " & rstRptParam.GetField("ParamID"))
                Else
                    strParamName = ""
                End If
                If rstRptParam.GetField("operator") = "=" And strParamName <> "" And (Not IsDBNull(rstRptParam.GetField("DefaultValue"))) Then
                    If (Not IsDBNull(rstRptParam.GetField("DefaultValue"))) Then
                        ' For a date value that IsDate rejects, the raw text is set on the
                        ' parameter itself. ConvertDate then supplies Name_Start with selector 1
                        ' and Name_End with selector 2.
                        If rstRptParam.GetField("FieldType") = "date" Then
                            If IsDate(rstRptParam.GetField("DefaultValue")) Then
                                SetParameter(report, strParamName, rstRptParam.GetField("DefaultValue"))
                            Else
                                SetParameter(report, strParamName, rstRptParam.GetField("DefaultValue")) 'Flag for Date Range
                                SetParameter(report, strParamName & "_Start", ConvertDate(rstRptParam.GetField("DefaultValue"), "", 1))
                                SetParameter(report, strParamName & "_End", ConvertDate(rstRptParam.GetField("DefaultValue"), "", 2))
                            End If
                        Else
                            SetParameter(report, strParamName, rstRptParam.GetField("DefaultValue")) 'Use for Global Groups or User Parameters
                        End If
                    End If
                End If
                ' A row lacking a name, operator or value shows an error box and adds no clause,
                ' but the loop goes on. A FieldType outside the four handled ones adds no clause
                ' and shows no message.
                If strParamName <> "" Then
                    If Not IsDBNull(rstRptParam.GetField("operator")) Then
                        If Not IsDBNull(rstRptParam.GetField("DefaultValue")) Then
                            strTmp = rstRptParam.GetField("FieldType")
                            ' Text and data values are quoted with single quotes (a quote inside
                            ' is doubled), numeric values are left bare, and dates are wrapped in
                            ' # as date literals.
                            If strTmp = "text" Then
                                strFilter = strFilter & strParamName & " " & rstRptParam.GetField("operator") & " '" & Replace(rstRptParam.GetField("DefaultValue"), "'", "''") & "' AND "
                            ElseIf strTmp = "numeric" Then
                                strFilter = strFilter & strParamName & " " & rstRptParam.GetField("operator") & " " & rstRptParam.GetField("DefaultValue") & " AND "
                            ElseIf strTmp = "data" Then
                                strFilter = strFilter & strParamName & " " & rstRptParam.GetField("operator") & " '" & Replace(rstRptParam.GetField("DefaultValue"), "'", "''") & "' AND "
                            ElseIf strTmp = "date" Then
                                If IsDate(rstRptParam.GetField("DefaultValue")) Then
                                    ' A valid date becomes Name op #value#. Other date text is
                                    ' sent to ConvertDate with "#" and selector 0, and only the
                                    ' name and ConvertDate's result are written, with no operator
                                    ' inserted here.
                                    strFilter = strFilter & strParamName & " " & rstRptParam.GetField("operator") & " #" & rstRptParam.GetField("DefaultValue") & "# AND "
                                Else
                                    strFilter = strFilter & strParamName & " " & ConvertDate(rstRptParam.GetField("DefaultValue"), "#", 0) & " AND "
                                End If
                            End If
                        Else
                            sfp_msgbox("Value is Null", vbCritical, "ERROR")
                        End If
                    Else
                        sfp_msgbox("Operator is Null", vbCritical, "ERROR")
                    End If
                Else
                    sfp_msgbox("Parameter Name is Null", vbCritical, "ERROR")
                End If
                rstRptParam.MoveNext()
            End While
            ' Each clause ends in " AND ", so the last five characters are cut off, e.g. "Region =
            ' 'West' AND Qty > 10 AND " becomes "Region = 'West' AND Qty > 10". When no row
            ' produced a clause, the filter stays unset.
            If strFilter <> "" And UseCustomFilter Then
                strFilter = Mid(strFilter, 1, Len(strFilter) - 5)
                SetParameter(report, "CustomFilter", strFilter)
                report.FilterString = strFilter
            End If
        Else
            ' Uses the same name lookup and date handling as above, but a row's operator is not
            ' checked and no filter is built.
            While Not (rstRptParam.EOF())
                If Not IsDBNull(rstRptParam.GetField("ParamName")) Then
                    strParamName = rstRptParam.GetField("ParamName")
                ElseIf Not IsDBNull(rstRptParam.GetField("ParamID")) Then
                    strParamName = dlookup("ParamName", "tbl_RptParam", "ParamID = " & rstRptParam.GetField("ParamID"))
                Else
                    strParamName = ""
                End If
                If strParamName <> "" Then
                    If (Not IsDBNull(rstRptParam.GetField("DefaultValue"))) Then
                        If rstRptParam.GetField("FieldType") = "date" Then
                            If IsDate(rstRptParam.GetField("DefaultValue")) Then
                                SetParameter(report, strParamName, rstRptParam.GetField("DefaultValue"))
                            Else
                                SetParameter(report, strParamName, rstRptParam.GetField("DefaultValue")) 'Flag for Date Range
                                SetParameter(report, strParamName & "_Start", ConvertDate(rstRptParam.GetField("DefaultValue"), "", 1))
                                SetParameter(report, strParamName & "_End", ConvertDate(rstRptParam.GetField("DefaultValue"), "", 2))
                            End If
                        Else
                            SetParameter(report, strParamName, rstRptParam.GetField("DefaultValue")) 'Use for Global Groups or User Parameters
                        End If
                    End If
                End If
                rstRptParam.MoveNext()
            End While
            rstRptParam.Close()
            rstRptParam = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Decides whether a definition needs values from the user and, if so, returns the ID of a copy
    ''' with those values filled in. A value counts as unresolved when it is null or empty, or when
    ''' it starts with CHOOSE or CUSTOM in any case. The result is the original ID when nothing is
    ''' unresolved and the copy's ID after prompting. It is 0 when the user leaves a dialog answer
    ''' empty or an error occurs, and an empty answer also deletes the copy and its parameter rows.
    ''' </summary>
    Function CheckForPromptedReport(ByVal RptDefID As Long) As Long
        On Error GoTo L0

        Dim rstRptParam As KARecordset, _
            rstRptParamSave As KARecordset, _
            blnPrompted As Boolean, _
            strTmp As String, _
            strStartDate As String, _
            strEndDate As String
        rstRptParam = New KARecordset
        rstRptParamSave = New KARecordset
        blnPrompted = False
        strTmp = ""

        'Make a copy of the original report definition to be changed
        rstRptParam.SQLFrom = "tbl_RptDefParam"
        rstRptParam.SQLWhere = "RptDefID = " & RptDefID
        rstRptParam.Open(KARecordset.DataMode.Read)
        ' Stops at the first unresolved value, since one is enough to require a copy.
        While Not (rstRptParam.EOF())
            If nz(rstRptParam.GetField("DefaultValue"), "") = "" Or _
                UCase(Left(nz(rstRptParam.GetField("DefaultValue"), ""), 6)) = "CHOOSE" Or _
                UCase(Left(nz(rstRptParam.GetField("DefaultValue"), ""), 6)) = "CUSTOM" Then
                blnPrompted = True
                Exit While
            End If
            rstRptParam.MoveNext()
        End While
        rstRptParam.Close()
        rstRptParam = Nothing

        'Do not change original definition for prompted reports
        If blnPrompted Then
            ' CopyRptDef returns the new definition's ID. From here on RptDefID refers to the
            ' copy, including in the delete at L1 and in the returned value.
            RptDefID = CopyRptDef(RptDefID, True)
            rstRptParamSave.SQLFrom = "tbl_RptDefParam"
            rstRptParamSave.SQLWhere = "RptDefID = " & RptDefID
            rstRptParamSave.Open(KARecordset.DataMode.ReadWrite)
            If Not (rstRptParamSave.EOF()) Then
                rstRptParamSave.MoveFirst()
            End If
            While Not (rstRptParamSave.EOF())
                If nz(rstRptParamSave.GetField("DefaultValue"), "") = "" Or _
                    UCase(Left(nz(rstRptParamSave.GetField("DefaultValue"), ""), 6)) = "CHOOSE" Or _
                    UCase(Left(nz(rstRptParamSave.GetField("DefaultValue"), ""), 6)) = "CUSTOM" Then
                    'Going to change Default Value after determined the field type
                    Select Case rstRptParamSave.GetField("FieldType")
                        Case "data"
                            ' Dialogs hand back their answer through My.Settings.ReturnString. It
                            ' is cleared before each dialog, so an empty value afterwards means no
                            ' answer, and the whole copy is abandoned at L1.
                            My.Settings.ReturnString = ""
                            frm_InputDataParameter.ShowDialog(rstRptParamSave.GetField("ParamID"))
                            If My.Settings.ReturnString = "" Then GoTo L1
                            rstRptParamSave("DefaultValue") = My.Settings.ReturnString
                        Case "numeric"
                            ' InputBox returns "" when cancelled. That empty string is stored and
                            ' the copy is not abandoned.
                            strTmp = InputBox("Enter numeric value for parameter: " & rstRptParamSave.GetField("ParamName"), "Enter Parameter Value")
                            rstRptParamSave("DefaultValue") = strTmp
                        Case "text"
                            strTmp = InputBox("Enter text value for parameter: " & rstRptParamSave.GetField("ParamName"), "Enter Parameter Value")
                            rstRptParamSave("DefaultValue") = strTmp
                        Case "date"
                            If UCase(Left(nz(rstRptParamSave.GetField("DefaultValue"), ""), 13)) = "CHOOSE SPECIFIC" Then
                                My.Settings.ReturnString = ""
                                frm_InputDateSpecific.ShowDialog(rstRptParamSave.GetField("ParamName").ToString)
                                If My.Settings.ReturnString = "" Then GoTo L1
                                rstRptParamSave("DefaultValue") = My.Settings.ReturnString
                            ElseIf UCase(Left(nz(rstRptParamSave.GetField("DefaultValue"), ""), 14)) = "CHOOSE DYNAMIC" Then
                                My.Settings.ReturnString = ""
                                ' If the dynamic picker answers "CUSTOM", the user is asked for a
                                ' start date and an end date, which are stored as "Between #start#
                                ' AND #end#". Any other answer is stored as returned.
                                frm_InputDateDynamic.ShowDialog(rstRptParamSave.GetField("ParamName").ToString)
                                If My.Settings.ReturnString = "" Then GoTo L1
                                If UCase(My.Settings.ReturnString) = "CUSTOM" Then
                                    My.Settings.ReturnString = ""
                                    frm_InputDateSpecific.ShowDialog(rstRptParamSave.GetField("ParamName").ToString & "  - Start Date")
                                    If My.Settings.ReturnString = "" Then GoTo L1
                                    strStartDate = My.Settings.ReturnString

                                    My.Settings.ReturnString = ""
                                    frm_InputDateSpecific.ShowDialog(rstRptParamSave.GetField("ParamName").ToString & "  - End Date")
                                    If My.Settings.ReturnString = "" Then GoTo L1
                                    strEndDate = My.Settings.ReturnString

                                    rstRptParamSave("DefaultValue") = "Between #" & strStartDate & "# AND #" & strEndDate & "#"
                                Else
                                    rstRptParamSave("DefaultValue") = My.Settings.ReturnString
                                End If
                            ElseIf UCase(Left(nz(rstRptParamSave.GetField("DefaultValue"), ""), 14)) = "CUSTOM" Then
                                My.Settings.ReturnString = ""
                                frm_InputDateSpecific.ShowDialog(rstRptParamSave.GetField("ParamName").ToString & " - Start Date")
                                If My.Settings.ReturnString = "" Then GoTo L1
                                strStartDate = My.Settings.ReturnString

                                My.Settings.ReturnString = ""
                                frm_InputDateSpecific.ShowDialog(rstRptParamSave.GetField("ParamName").ToString & " - End Date")
                                If My.Settings.ReturnString = "" Then GoTo L1
                                strEndDate = My.Settings.ReturnString

                                rstRptParamSave("DefaultValue") = "Between #" & strStartDate & "# AND #" & strEndDate & "#"
                            Else '"CHOOSE"
                                My.Settings.ReturnString = ""
                                frm_InputDateSpecific.ShowDialog(rstRptParamSave.GetField("ParamName").ToString)
                                If My.Settings.ReturnString = "" Then GoTo L1
                                rstRptParamSave("DefaultValue") = My.Settings.ReturnString
                            End If
                    End Select
                End If
                ' Every row of the copy is written back, whether it changed or not.
                rstRptParamSave.Update()
                rstRptParamSave.MoveNext()
            End While
            rstRptParamSave.Close()
            rstRptParamSave = Nothing
        End If
        GoTo L2

L0:
        sfp_msgbox(Err.Description, vbCritical, "CheckForPromptedReport-ERROR")
        ' An error gives 0, the same result as an abandoned prompt.
        RptDefID = 0
        GoTo L2

L1:
        rstRptParamSave.Close()
        rstRptParamSave = Nothing
        ' Deletes the copy's parameter rows and then the copy itself, so an abandoned prompt
        ' leaves no partial definition behind.
        DoCmd.RunSQL("Delete * FROM tbl_RptDefParam Where RptDefID = " & RptDefID, "")
        DoCmd.RunSQL("Delete * FROM tbl_RptDef Where RptDefID = " & RptDefID, "")
        RptDefID = 0
L2:
        Return RptDefID
    End Function

    ''' <summary>
    ''' Returns the DefaultValue of the definition's parameter row named Filename. It returns ""
    ''' when there is no such row or its value is null. veltenor_ProcessReport uses it for entries
    ''' with no design.
    ''' </summary>
    Private Function GetFileNameParameter(ByVal RptDefID As Long) As String
        Dim rstRptParam As KARecordset
        rstRptParam = New KARecordset
        rstRptParam.SQLFrom = "tbl_RptDefParam"
        rstRptParam.SQLWhere = "RptDefID = " & RptDefID & " and ParamName = 'Filename'"
        rstRptParam.Open(KARecordset.DataMode.Read)
        If rstRptParam.EOF Then
            GetFileNameParameter = ""
        Else
            GetFileNameParameter = nz(rstRptParam.GetField("DefaultValue"), "")
        End If
        rstRptParam.Close()
        rstRptParam = Nothing
    End Function

    ''' <summary>
    ''' Applies the Description of a queue row as parameter overrides. The string is split on ";"
    ''' into pieces, e.g. "Region: West; Qty: 5" gives "Region: West" and " Qty: 5". Fields 1 and 2
    ''' of each piece around ":" are taken with getarg, trimmed, and passed to SetParameter as name
    ''' and value. A piece SetParameter cannot apply, such as an empty trailing one, is ignored by
    ''' its exception handling.
    ''' </summary>
    Private Function SetQueueDescriptionParameters(ByRef report As DevExpress.XtraReports.UI.XtraReport, ByVal strParameters As String)
        Dim strAry() As String = strParameters.Split(";")
        For Each strParamVal As String In strAry
            SetParameter(report, Trim(getarg(strParamVal, 1, ":")), Trim(getarg(strParamVal, 2, ":")))
        Next
    End Function

End Module
