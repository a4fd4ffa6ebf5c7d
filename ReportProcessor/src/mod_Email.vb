''' <summary>
''' Polls the POP3 mailbox of each configured report file and turns the requests it receives into
''' queue rows or reply emails. It also starts the Reporter's batch run, on a tick timed from the
''' files' own settings. On every tick, CheckRPData walks tbl_RDBs and sets My.Settings.RDBFile for
''' each file before calling sfp_GetEMail, which logs each downloaded message to tbl_EmailsReceived
''' under that file and deletes it from the server, then calls ProcessEmail when any arrived.
''' ProcessEmail parses every unprocessed row, reading preferences through GetPref and replying
''' through SendMail, and sets My.Settings.RunQueueForEmail when it queues a report, so CheckRPData
''' starts the batch run in the same pass. InitializeSettings and GetTimerInterval must run before
''' the first tick: the first fills the connection setting and the second sets intStep, which
''' CheckRPData adds to intMinutes to decide which timings are due.
''' </summary>
Module mod_Email

    Public Function sfp_GetEMail(ByVal UserName As String, ByVal Password As String, ByVal Server As String, ByVal Port As Integer) As String

        Dim lErrCode As Integer
        Dim objPOP3 As New EMPOP3Lib.EasyMailPop3Class
        Dim objMsg As Object
        Dim objRs As KARecordset
        Dim objRec As EMMESSAGELib.EMMSGRecipient
        Dim blnFoundToAddr As Boolean = False
        Dim blnHaveEmail As Boolean = False

        ' Any runtime error jumps to bad, which returns Err.Description; a clean run returns no
        ' string at all, which CheckRPData reports as Mail checked.
        On Error GoTo bad

        With objPOP3
            .Account = UserName
            .Password = Password
            .MailServer = Server
            .MailPort = Port
            .LicenseKey = "YOUR-EMPOP3-LICENSE-KEY"

            ' A nonzero Connect code returns its text from GetErrorMessage, and no message is
            ' fetched or deleted in that case.
            lErrCode = .Connect
            If lErrCode <> 0 Then
                sfp_GetEMail = GetErrorMessage(lErrCode)
                .Disconnect()
                Exit Function
            End If

            lErrCode = .DownloadMessages(0)
            If lErrCode <> 0 Then
                sfp_GetEMail = GetErrorMessage(lErrCode)
                lErrCode = .Disconnect
                Exit Function
            End If

            ' Each message is recorded and then deleted from the server, one at a time; an error
            ' partway through jumps to bad, so the messages after it stay on the server for the
            ' next poll.
            For Each objMsg In .Messages
                blnFoundToAddr = False
                ' log the message into the RPF database...
                objRs = New KARecordset
                With objRs
                    .SQLFrom = "tbl_EmailsReceived"
                    ' Message-ID is the duplicate key: a message already logged on an earlier poll
                    ' gets no new row, though its recipient columns are rewritten and it still
                    ' counts as mail for ProcessEmail.
                    .SQLWhere = "RcvdEmailMessageID = '" & Replace(CStr(objMsg.MessageID), "'", "''") & "'"
                    .Open(KARecordset.DataMode.ReadWrite)
                    If .EOF Then
                        .AddNew()
                        .Field("RcvdEmailMessageID") = objMsg.MessageID
                        .Field("OriginatorName") = objMsg.From
                        .Field("OriginatorAddr") = objMsg.FromAddr
                        ' getarg is applied twice: field 2 of the Date header split on commas,
                        ' then field 1 of that piece split on hyphens, as getarg counts fields.
                        .Field("DateReceived") = getarg(getarg(objMsg.Date, 2, ","), 1, "-")
                        .Field("ReplyToName") = objMsg.replyto
                        .Field("ReplyToAddr") = objMsg.ReplyToAddr
                        .Field("TimeStamp") = Now
                        .Field("EmailSubject") = objMsg.Subject
                        .Field("EmailMessage") = objMsg.BodyText
                        ' This is the report file CheckRPData set just before calling here, so
                        ' each email remembers which file's mailbox it came from; ProcessEmail
                        ' reads it back from this column.
                        .Field("RDBFile") = My.Settings.RDBFile
                    End If
                    ' Only the first recipient whose Type is 1 fills the recipient columns; the
                    ' flag is reset per message, so later recipients never overwrite it.
                    For Each objRec In objMsg.Recipients
                        If objRec.Type = 1 And Not blnFoundToAddr Then
                            .Field("RecipientName") = objRec.Name
                            .Field("RecipientAddr") = objRec.Address
                            blnFoundToAddr = True
                        End If
                    Next
                    blnHaveEmail = True
                    .Update()
                End With
                objRs.Close()
                objRs = Nothing

                ' Deletion comes after Update, so a message whose row failed to save stays on the
                ' server and is retried, and the Message-ID check above keeps the retry from
                ' adding a second row.
                objMsg.DeleteFromServer()
            Next

            .Disconnect()
        End With

        objPOP3 = Nothing

        ' ProcessEmail works through every row still lacking DateTimeProcessed, not only the ones
        ' downloaded now, so rows left behind by an earlier failed pass are picked up too.
        If blnHaveEmail Then
            ProcessEmail()
        End If

        Exit Function
bad:
        sfp_GetEMail = Err.Description
    End Function


    ''' <summary>
    ''' Maps the mail component's result codes to text; 0 gives an empty string, and any unlisted
    ''' code falls to Case Else, so 10 gives Error Code = 10.
    ''' </summary>
    Private Function GetErrorMessage(ByVal X As Integer) As String

        Dim strError As String = ""

        Select Case X

            Case 0
                ' no error
            Case 1
                strError = "Error connecting to host"
            Case 2
                strError = "Bad user name"
            Case 3
                strError = "A pending operation is in progress"
            Case 4
                strError = "Bad user name or password"
            Case 5
                strError = "Error parsing message"
            Case 6
                strError = "Already connected to a mail server"
            Case 7
                strError = "The operation was canceled"
            Case 8
                strError = "Connection lost"
            Case 9
                strError = "Exception"
            Case 11
                strError = "Could not resolve host"
            Case 12
                strError = "Time out while trying to resolve host"
            Case 13
                strError = "Time out while trying to connect to host"
            Case 21
                strError = "Message deleted"
            Case 32
                strError = "A socket error has occurred."
            Case 105 '0x69
                strError = "Invalid license key"
            Case 128 '0x80
                strError = "Could not create thread"
            Case 401 '0x0191
                strError = "Error creating Message object. Ensure that the Message object is properly installed and registered."
            Case 512 '= 0x0200
                strError = "Out of memory"
            Case 1024 '= 0x400
                strError = "No authorization mode"
            Case 1055 '0x041F
                strError = "Invalid response from server"
            Case Else
                strError = "Error Code = " & X

        End Select

        Return strError

    End Function

    ''' <summary>
    ''' Returns no value; its results are the Status and DateTimeProcessed columns of each received
    ''' email, queue rows in the report file, and the RunQueueForEmail flag.
    ''' </summary>
    Private Function ProcessEmail()
        ' Errors go to bad, which marks the failing email and restarts at NextEmails; the reopened
        ' query then skips that email because its DateTimeProcessed is set.
        On Error GoTo bad

        Dim strFromAddr As String
        Dim strRPFFile As String
        Dim strRepository As String
        Dim longRCount As Integer
        Dim AryParts() As String
        Dim strCurrentLine As String
        Dim strWord1 As String
        Dim lngRptDefID As Integer
        Dim strRptDefName As String
        Dim objRS As New KARecordset
        Dim objRs2 As KARecordset
        Dim strCommand As String = ""
        Dim strCategory As String = ""
        Dim strBody As String = ""
        Dim strDescription As String = ""

        lngRptDefID = 0
        strFromAddr = ""
        strRPFFile = ""
        strRepository = ""
        strRptDefName = ""
        strCategory = ""
        Dim blnIsList As Boolean = False

' Resume point for the error handler, which hands over a fresh KARecordset to reopen here.
NextEmails:
        With objRS
            .SQLFrom = "tbl_EmailsReceived"
            .SQLWhere = "DateTimeProcessed is Null"
            .Open(KARecordset.DataMode.ReadWrite)
            ' Per-request state is reset at the top of each row so nothing from the previous email
            ' carries over; Status writes stay pending until the Update at the end of the row.
            While Not .EOF
                ' for each email message we need to parse the subscript of name of report and which email folder to save it and which RDB file to use
                lngRptDefID = 0
                strRptDefName = ""
                strCategory = ""
                blnIsList = False
                strCommand = ""
                strDescription = ""

                ' Splitting on CR leaves a leading LF on every line after the first of a CRLF
                ' body, which is why each line is stripped of LF before use.
                AryParts = .GetField("EmailMessage").ToString().Split(vbCr)
                For Each strCurrentLine In AryParts
                    ' check for a command line
                    If Len(strCurrentLine) > 0 Then
                        strCurrentLine = Trim(Replace(strCurrentLine, vbLf, ""))
                        strCurrentLine = Trim(Replace(strCurrentLine, vbCr, "")).ToUpper
                        ' Keyword lines take the form KEYWORD:value and match in any case because
                        ' the line was uppercased; a later line with the same keyword overwrites
                        ' an earlier one.
                        strWord1 = getarg(strCurrentLine, 1, ":")
                        Select Case strWord1
                            Case "RPTDEFID"
                                ' The text after the colon converts implicitly to Integer, so
                                ' RptDefID: 12 gives 12, while a non-numeric value raises an error
                                ' that sends this email to the handler.
                                lngRptDefID = getarg(strCurrentLine, 2, ":")

                            Case "RPTDEFNAME"
                                strRptDefName = getarg(strCurrentLine, 2, ":")

                        End Select
                    End If
                Next
                ' Keyword lines win; only without them is the body read for a list request or a
                ' marked report name.
                If lngRptDefID = 0 And strRptDefName = "" Then
                    ' if not found, check for a subject of "REPORT LIST"
                    If UCase(.GetField("EmailSubject")) = "REPORT LIST" Then
                        ' The first non-empty piece is the category. Length is tested before LF is
                        ' stripped, so a piece holding only a line feed, as a body opening with
                        ' two blank lines produces, ends the search with an empty category and
                        ' brings the full list.
                        For Each strCurrentLine In AryParts
                            ' check for a command next line after the subject
                            If Len(strCurrentLine) > 0 Then
                                strCurrentLine = Trim(Replace(strCurrentLine, vbLf, ""))
                                strCurrentLine = Trim(Replace(strCurrentLine, vbCr, "")).ToUpper
                                strCategory = strCurrentLine
                                Exit For
                            End If
                        Next
                        If strCategory = "" Then
                            .Field("Status") = "Requesting list of all reports"
                        Else
                            .Field("Status") = "Requesting list of reports in category: " & strCategory
                        End If
                        blnIsList = True
                    Else
                        ' if not found, check for a "directive" in the first meaningful line.
                        For Each strCurrentLine In AryParts
                            ' check for a directive on the first line
                            strCurrentLine = Trim(Replace(strCurrentLine, vbLf, ""))
                            strCurrentLine = Trim(Replace(strCurrentLine, vbCr, "")).ToUpper
                            ' Lines with the instruction text sent in a report list are skipped,
                            ' because that text contains every marker character and would be read
                            ' as a request when the list is quoted in a reply.
                            If InStr(strCurrentLine, "REPLY TO THIS EMAIL", vbTextCompare) = 0 Then
                                If Len(strCurrentLine) > 0 Then
                                    ' Markers are tried in a fixed order, not by position: for
                                    ' !SALES?WEEKLY the ? test comes first, so the name is WEEKLY
                                    ' in the default format. Text before the marker is dropped, so
                                    ' a quoted > ?SALES still gives SALES.
                                    longRCount = InStr(strCurrentLine, "?")
                                    If longRCount > 0 Then
                                        strRptDefName = Mid(strCurrentLine, longRCount + 1)
                                        strCommand = ""
                                        Exit For
                                    End If
                                    longRCount = InStr(strCurrentLine, "!")
                                    If longRCount > 0 Then
                                        strRptDefName = Mid(strCurrentLine, longRCount + 1)
                                        strCommand = "XLS"
                                        Exit For
                                    End If
                                    longRCount = InStr(strCurrentLine, "$")
                                    If longRCount > 0 Then
                                        strRptDefName = Mid(strCurrentLine, longRCount + 1)
                                        strCommand = "PDF"
                                        Exit For
                                    End If
                                    longRCount = InStr(strCurrentLine, "*")
                                    If longRCount > 0 Then
                                        strRptDefName = Mid(strCurrentLine, longRCount + 1)
                                        strCommand = "JPG"
                                        Exit For
                                    End If
                                    longRCount = InStr(strCurrentLine, "%")
                                    If longRCount > 0 Then
                                        strRptDefName = Mid(strCurrentLine, longRCount + 1)
                                        strCommand = "TIFF"
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                        ' With no marker in any line, the subject becomes the name as typed, not
                        ' uppercased, and without the | split done below.
                        If strRptDefName = "" Then
                            ' if not found, check the subject line
                            .Field("Status") = "RptDef not found in message, using Subject as Report Definition Name."
                            strRptDefName = .GetField("EmailSubject")
                        Else
                            ' found a report definition.  look for a comment on the end of it
                            longRCount = InStr(strRptDefName, "|")
                            If longRCount > 0 Then
                                strDescription = Mid(strRptDefName, longRCount + 1)
                                strRptDefName = Mid(strRptDefName, 1, longRCount - 1)
                            End If
                        End If
                    End If
                End If
                ' The address and report file come from the logged row, so the reply and the queue
                ' entry go to the sender and to the file whose mailbox the email arrived in.
                strFromAddr = .GetField("OriginatorAddr")
                strRPFFile = .GetField("RDBFile")


                If Not blnIsList Then
                    ' make sure the RPF file still exists (the RDB folder may have been moved)
                    If System.IO.File.Exists(strRPFFile) Then
                        ' Each failed check overwrites Status, so the row keeps the last problem
                        ' found; an empty repository still blocks the queue insert below even when
                        ' the lookups succeed.
                        strRepository = GetPref(strRPFFile, "Repository Location", "")
                        If strRepository = "" Then
                            .Field("Status") = "Repository Location preference not set"
                        End If
                        ' An empty name here means only an ID was given; the ID is looked up to
                        ' fill the name, and a miss leaves the name empty, which blocks the
                        ' insert.
                        If strRptDefName = "" Then
                            objRs2 = New KARecordset
                            objRs2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strRPFFile
                            objRs2.SQLFrom = "tbl_RptDef"
                            objRs2.SQLWhere = "RptDefID = " & lngRptDefID
                            objRs2.Open(KARecordset.DataMode.Read)
                            If Not objRs2.EOF Then
                                strRptDefName = Nz(objRs2.GetField("RptDefName"), "")
                            Else
                                strRptDefName = ""
                                .Field("Status") = "Could not find requested RptDefID = " & lngRptDefID.ToString
                            End If
                            objRs2.Close()
                            objRs2 = Nothing
                        End If
                        ' An ID of 0 means only a name was given, so the name is looked up for its
                        ' ID; when both keywords were given, neither lookup runs and the pair is
                        ' used as sent.
                        If lngRptDefID = 0 Then
                            objRs2 = New KARecordset
                            objRs2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strRPFFile
                            objRs2.SQLFrom = "tbl_RptDef"
                            objRs2.SQLWhere = "RptDefName = " & "'" & Replace(strRptDefName, "'", "''") & "'"
                            objRs2.Open(KARecordset.DataMode.Read)
                            If Not objRs2.EOF Then
                                lngRptDefID = objRs2.GetField("RptDefID")
                            Else
                                .Field("Status") = "Could not find requested RptDefName = " & strRptDefName
                                strRptDefName = ""
                            End If
                            objRs2.Close()
                            objRs2 = Nothing
                        End If
                        ' All three values are needed for a queue row; otherwise the email is
                        ' still stamped processed below, with whatever Status was set last.
                        If strRepository <> "" And strRptDefName <> "" And lngRptDefID <> 0 Then
                            ' insert a queue record
                            objRs2 = New KARecordset
                            objRs2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strRPFFile
                            objRs2.SQLFrom = "tbl_RptQueue"
                            objRs2.Open(KARecordset.DataMode.ReadWrite)
                            With objRs2
                                .AddNew()
                                .Field("RptDefID") = lngRptDefID
                                .Field("Priority") = 1
                                If strCommand = "" Then
                                    ' Only the ? marker and keyword requests leave strCommand
                                    ' empty, so only they take the file's Default Format, which is
                                    ' PDF when unset.
                                    .Field("Format") = GetPref(strRPFFile, "Default Format", "PDF")
                                Else
                                    .Field("Format") = strCommand
                                End If
                                .Field("DestinationFolder") = strRepository
                                .Field("EmailTo") = strFromAddr
                                .Field("EmailSubject") = "Requested Report"
                                .Field("EmailMessage") = "See attached"
                                .Field("DateTimeAdded") = Date.Now
                                .Field("UserID") = "Email"
                                .Field("StartDate") = Now
                                ' The entry is scheduled to run from now until five minutes later.
                                .Field("EndDate") = DateAdd(DateInterval.Minute, 5, Now)
                                .Field("Subject") = strRptDefName
                                .Field("NumCopies") = 1
                                strBody = Format(Now, "MM/dd/yyyy HH:mm:ss")
                                ' The reminder alerts at the same moment with zero lead time;
                                ' Chr(34) supplies the attribute quotes.
                                .Field("ReminderInfo") = "<Reminders><Reminder AlertTime=" & Chr(34) & strBody & Chr(34) & " TimeBeforeStart=" & Chr(34) & "00:00:00" & Chr(34) & " /></Reminders>"
                                If Not strDescription = "" Then
                                    .Field("Description") = strDescription
                                End If
                                .Update()
                                .Close()
                            End With
                            objRs2 = Nothing
                            .Field("Status") = "Queue entry added"
                            ' This flag tells CheckRPData, which called sfp_GetEMail for this file
                            ' in the same pass, to start the batch run right after the mail check
                            ' instead of waiting for QueueTiming.
                            My.Settings.RunQueueForEmail = True
                        End If
                    Else
                        .Field("Status") = "Cannot find file " & strRPFFile
                    End If
                Else
                    ' if the subject is REPORT LIST
                    objRs2 = New KARecordset
                    ' The list path has no file-exists check, so a missing report file fails on
                    ' Open and goes to the error handler.
                    objRs2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strRPFFile
                    ' send a return report giving them a list of reports by name, one line per report.
                    If strCategory = "" Then
                        strBody = "Reply to this Email with (?=default format, !=Excel, $=PDF, *=JPG, %=Tiff) before the name of the report you are requesting." & vbCrLf & vbCrLf
                        objRs2.SQLFrom = "tbl_RptDef"
                        objRs2.Open(KARecordset.DataMode.Read)
                        While Not objRs2.EOF
                            strBody = strBody & objRs2.GetField("RptDefName") & vbCrLf
                            objRs2.MoveNext()
                        End While
                        objRs2.Close()
                    Else
                        ' see if it's a valid category: it is when the request's report file has reports in it
                        objRs2.SQLFrom = "qry_ReportDefCategory"
                        ' A category counts as valid when the query returns report rows for it,
                        ' and those same rows make up the list.
                        objRs2.SQLWhere = "CategoryName = '" & Replace(strCategory, "'", "''") & "'"
                        objRs2.Open(KARecordset.DataMode.Read)
                        If Not objRs2.EOF Then
                            ' get list of report definitions in the category
                            strBody = "Reply to this Email with (?=default format, !=Excel, $=PDF, *=JPG, %=Tiff) before the name of the report you are requesting." & vbCrLf & vbCrLf
                            While Not objRs2.EOF
                                strBody = strBody & objRs2.GetField("RptDefName") & vbCrLf
                                objRs2.MoveNext()
                            End While
                            objRs2.Close()
                        Else
                            objRs2.Close()
                            ' An unknown category is answered with the names of all categories,
                            ' read on a new recordset.
                            objRs2 = New KARecordset
                            objRs2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strRPFFile
                            ' get list of categories
                            objRs2.SQLFrom = "tbl_RptCategory"
                            objRs2.Open(KARecordset.DataMode.Read)
                            strBody = "Invalid category requested.  Here is a list of categories.  Reply with the desired category as the first line in the message." & vbCrLf & vbCrLf
                            While Not objRs2.EOF
                                strBody = strBody & objRs2.GetField("CategoryName") & vbCrLf
                                objRs2.MoveNext()
                            End While
                            objRs2.Close()
                        End If
                    End If
                    objRs2 = Nothing
                    ' Status keeps SendMail's result text, whether it reports success or an error.
                    .Field("Status") = SendMail(strRPFFile, strFromAddr, "Report List", strBody)
                End If
                ' Every handled email is stamped, whatever its outcome, so no email is processed
                ' twice.
                .Field("DateTimeProcessed") = Now
                .Update()
                .MoveNext()
            End While
            .Close()
        End With
        objRS = Nothing

        Exit Function

bad:
        WriteLog("Error ProcessEmail: " & Err.Description & " at line # " & Err.Erl)
        ' With no current row, the handler only logs and the function returns.
        If Not objRS.EOF Then
            ' the email that failed is marked processed with its error, and the emails after it are still processed
            objRS.Field("Status") = "Error: " & Err.Description
            objRS.Field("DateTimeProcessed") = Now
            objRS.Update()
            objRS.Close()
            ' The old recordset was just closed, so NextEmails reopens the query on a new one.
            objRS = New KARecordset
            Resume NextEmails
        End If
    End Function

    Public Function SendMail(ByVal RDBfile As String, ByVal sendTo As String, ByVal Subject As String, ByVal Body As String) As String

        Dim strMsg As String
        Dim strFrom As String
        Dim strSMTP As String
        Dim intPort As Integer
        Dim strUsername As String
        Dim strPassword As String

        ' These two reads sit outside the Try, so a failing preference read, or a port that is not
        ' numeric, reaches the caller's error handler.
        strSMTP = GetPref(RDBfile, "SMTP Server")
        intPort = GetPref(RDBfile, "SMTP Server Port", 25)
        If strSMTP = "" Then
            strMsg = "No SMTP Server specified"
        Else
            strUsername = GetPref(RDBfile, "SMTP Username")
            strPassword = GetPref(RDBfile, "SMTP Password")
            strFrom = GetPref(RDBfile, "Default FROM Email address", "processor@reporter.example")
            Try
                If strSMTP = "" Then
                    strMsg = "No SMTP Server specified"
                    Exit Try
                End If
                With New AddEmailLib.SmtpMailClass
                    .SerialNumber = "YOUR-ADDEMAIL-SERIAL-NUMBER"
                    .SmtpServer = strSMTP
                    .SmtpPort = intPort
                    .SmtpUsername = strUsername
                    .SmtpPassword = strPassword
                    ' Only a stored value of Yes turns SSL on; any other value, including the
                    ' default no, leaves it off, and SPA below follows the same rule.
                    If GetPref(RDBfile, "SMTP SSL", "no") = "Yes" Then
                        .SmtpSSL = True
                    Else
                        .SmtpSSL = False
                    End If
                    If GetPref(RDBfile, "SMTP SPA", "no") = "Yes" Then
                        .SmtpSPA = True
                    Else
                        .SmtpSPA = False
                    End If
                    Dim EmailMessage As String = ""
                    ' A result of 0 means sent; otherwise the code and the text returned in
                    ' EmailMessage form the result, which ProcessEmail stores as Status.
                    Dim rc As Integer = .SimpleSendAttachment(strFrom, sendTo, Subject, Body, "", EmailMessage)
                    If rc = 0 Then
                        strMsg = "Sent successfully!"
                    Else
                        strMsg = "Error " & rc.ToString & ". " & EmailMessage
                    End If
                End With
            Catch ex As Exception
                ' Exceptions from the mail component become the returned text instead of
                ' propagating.
                strMsg = ex.Message
            End Try
        End If
        Return strMsg
    End Function

    ''' <summary>
    ''' Opens the report file and reads PrefData for PrefName. A missing row, a Null and an empty
    ''' value all give DefaultValue, so a preference that has a default cannot be set to empty.
    ''' Callers convert the string themselves, as SendMail does for the port.
    ''' </summary>
    Public Function GetPref(ByVal RDBFile As String, ByRef PrefName As String, Optional ByVal DefaultValue As String = "") As String

        Dim objRs As KARecordset
        objRs = New KARecordset
        GetPref = ""
        objRs.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RDBFile
        objRs.SQLFrom = "tbl_rptPreferences"
        objRs.SQLWhere = "PrefName = '" & Replace(PrefName, "'", "''") & "'"
        objRs.Open(KARecordset.DataMode.Read)
        If Not objRs.EOF Then
            GetPref = Nz(objRs.GetField("PrefData"), "")
        End If
        If GetPref = "" Then GetPref = DefaultValue
        objRs.Close()
        objRs = Nothing

    End Function

    ''' <summary>
    ''' Set by GetTimerInterval and added to intMinutes on every tick.
    ''' </summary>
    Private intStep As Integer = 1      ' minutes between two timer ticks
    ''' <summary>
    ''' Due checks test intMinutes Mod a timing, which lines up with the ticks because the tick is a
    ''' common divisor of every enabled timing.
    ''' </summary>
    Private intMinutes As Integer = 0   ' minutes since the service started
    ''' <summary>
    ''' Keyed by report file path; an entry whose process has not exited blocks a second run for
    ''' that file.
    ''' </summary>
    Private BatchRuns As New Dictionary(Of String, Process)   ' the Reporter's batch run last started for each report file

    ''' <summary>
    ''' Fills the connection setting only when it is empty, so a configured value wins;
    ''' CreateDirectory does nothing when the folder already exists.
    ''' </summary>
    Public Sub InitializeSettings()
        ' RPData.mdb and the log sit where the Reporter keeps them (frm_Startup): %ProgramData%\<ApplicationName>
        Dim strFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & My.Settings.ApplicationName
        System.IO.Directory.CreateDirectory(strFolder)
        If My.Settings.ConnectionString = "" Then My.Settings.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFolder & "\RPData.mdb"
    End Sub

    ''' <summary>
    ''' Val reads the leading number, and hour multiplies it: 30 mins gives 30 and 6 hours gives
    ''' 360, while Disable or Null gives 0, which callers treat as off.
    ''' </summary>
    Private Function TimingMinutes(ByVal Timing As Object) As Integer
        ' frm_Processor's timings: "Disable", "1 min" ... "30 mins", "1 hour" ... "6 hours"
        TimingMinutes = Val(Nz(Timing, ""))
        If InStr(Nz(Timing, ""), "hour") > 0 Then TimingMinutes = TimingMinutes * 60
    End Function

    Public Function GetTimerInterval() As Double
        ' One tick that meets every report file's timings: their greatest common divisor in minutes.
        Dim objRs As New KARecordset
        Dim t, r As Integer
        intStep = 0
        objRs.SQLFrom = "tbl_RDBs"
        objRs.Open(KARecordset.DataMode.Read)
        While Not objRs.EOF
            For Each strTiming As String In New String() {"EmailTiming", "QueueTiming"}
                t = TimingMinutes(objRs.GetField(strTiming))
                ' Euclid's steps fold each timing into intStep, starting from 0: timings 20 and 30
                ' give 20, then 30 mod 20 leaves 10, so the tick is 10 minutes, or 600000 ms. Zero
                ' timings skip the loop.
                While t > 0
                    r = intStep Mod t
                    intStep = t
                    t = r
                End While
            Next
            objRs.MoveNext()
        End While
        objRs.Close()
        ' With every timing off, the tick falls back to one minute; OnStart is the caller, so
        ' changed timings take effect at the next service start.
        If intStep = 0 Then intStep = 1
        Return intStep * 60000
    End Function

    Public Sub CheckRPData()
        ' For each report file: fetch its mail on EmailTiming, run the Reporter's queue on QueueTiming or for a mailed request.
        Dim objRs As New KARecordset
        Dim strStatus As String
        Dim intTiming As Integer
        Dim F As Microsoft.Win32.RegistryKey
        Dim FD As String = ""

        On Error GoTo bad

        ' Incremented before the checks, so the first tick counts as intStep minutes and a timing
        ' equal to the tick fires on every tick.
        intMinutes = intMinutes + intStep
        ' Reporter.exe is in the install folder the registry names (as frm_Startup reads it), else beside this service.
        F = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\" & My.Settings.Manufacturer & "\" & My.Settings.ApplicationName, False)
        ' The Wow6432Node path is tried only when the plain key is absent.
        If F Is Nothing Then F = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Wow6432Node\" & My.Settings.Manufacturer & "\" & My.Settings.ApplicationName, False)
        If Not F Is Nothing Then FD = F.GetValue("InstallationLocation", "")
        ' The registry value is joined to Reporter.exe as it stands, so it must end in a
        ' separator, as this fallback path does.
        If FD = "" Then FD = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location) & System.IO.Path.DirectorySeparatorChar

        objRs.SQLFrom = "tbl_RDBs"
        objRs.Open(KARecordset.DataMode.ReadWrite)
        While Not objRs.EOF
            ' Both settings are set per file before sfp_GetEMail runs: new emails are logged under
            ' RDBFile, and the flag starts false so only this file's queued requests can set it.
            My.Settings.RunQueueForEmail = False
            My.Settings.RDBFile = objRs.GetField("RDBFile")
            intTiming = TimingMinutes(objRs.GetField("EmailTiming"))
            If intTiming > 0 AndAlso intMinutes Mod intTiming = 0 Then
                ' Missing account fields become empty strings and a missing port becomes 110.
                strStatus = sfp_GetEMail(Nz(objRs.GetField("EmailUserName"), ""), Nz(objRs.GetField("EmailPassword"), ""), Nz(objRs.GetField("POP3Server"), ""), Val(Nz(objRs.GetField("Pop3Port"), "110")))
                If strStatus = "" Then strStatus = "Mail checked"
                WriteLog(My.Settings.RDBFile & ": " & strStatus)
                ' The time and status are saved at once with Update.
                objRs.Field("LastEmailStatus") = Now & " " & strStatus
                objRs.Update()
            End If
            intTiming = TimingMinutes(objRs.GetField("QueueTiming"))
            ' A run starts when QueueTiming is due or a mailed request was queued, but not while
            ' this file's previous run is still alive; an exited or unknown entry allows a new
            ' one.
            If ((intTiming > 0 AndAlso intMinutes Mod intTiming = 0) Or My.Settings.RunQueueForEmail) AndAlso Not (BatchRuns.ContainsKey(My.Settings.RDBFile) AndAlso Not BatchRuns(My.Settings.RDBFile).HasExited) Then
                ' The Reporter's batch mode (frm_Startup): it processes the file's queue, then exits; one run per file at a time.
                WriteLog("Starting " & FD & "Reporter.exe """ & My.Settings.RDBFile & """ " & intTiming)
                ' The arguments are the quoted file path and the QueueTiming minutes, which are 0
                ' when only a mailed request started the run for a file whose queue timing is off.
                BatchRuns(My.Settings.RDBFile) = Process.Start(FD & "Reporter.exe", """" & My.Settings.RDBFile & """ " & intTiming)
            End If
            objRs.MoveNext()
        End While
        objRs.Close()
        Exit Sub

' An error ends the whole pass, so the files after the failing one wait for the next tick.
bad:
        WriteLog("Error CheckRPData: " & Err.Description)
    End Sub

End Module
