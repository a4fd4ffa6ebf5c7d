' This form partial gives a DevExpress report designer its startup and toolbar behaviour. On load
' it either restores a saved layout from tbl_RptDesign when ReportID is nonzero, or settles how a
' new report gets its data and builds a connection string from tbl_RptDataSource for
' LoadDataSchema. SetGlobalUserParameters feeds parameter rows through SetParameter, which never
' overwrites an existing name, so the order of its sources decides which value wins; it then
' refreshes the field list. The remaining handlers show or store the report adapter's connection
' as PDC/SDC preferences, which the load code's PDC and SDC cases read back, copy a script
' snippet, or open help.
Imports System.IO
Imports System.ComponentModel.Design
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.Parameters

Partial Public Class frm_ReportDesigner
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any runtime error in this routine jumps to ERROR_Handler, which closes rsDesign if it was
    ''' assigned and shows the message; the form is not closed in that case.
    ''' </summary>
    Private Sub frm_ReportDesigner_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ERROR_Handler
        Dim rsDesign As KARecordset = Nothing

        ' The save handler is registered before any branch runs, so it is in place whether a
        ' stored report is opened, a new one is started, or the designer is left blank.
        XrDesignPanel1.AddCommandHandler(New SaveCommandHandler(XrDesignPanel1, Me)) 'Use this to save to database
        If ReportID <> 0 Then
            'Open Report for editing from design table
            Dim rs As New KARecordset
            rs.ConnectionString = My.Settings.db_reporterConnectionString
            rs.SQLFrom = "tbl_RptDesign"
            ' ReportID is numeric and is concatenated straight into the filter text.
            rs.SQLWhere = "RptDesignID = " & ReportID
            rs.Open(KARecordset.DataMode.Read)
            ' Keeping a second reference lets the error handler close this recordset if a later
            ' step such as OpenReport fails.
            rsDesign = rs
            If Not rs.EOF Then
                ReportName = rs.GetField("RptDesignName")
                ' nz is given a fallback of 0 for the id and an empty string for the type.
                DataSourceID = nz(rs.GetField("DataSourceID"), 0)
                DataSourceType = nz(rs.GetField("DataSourceType"), "")
                ' An empty stored layout leaves the designer as it is, although the name and title
                ' are still taken from the record.
                Dim rptstream As String = rs.GetField("RptStream")
                If rptstream <> "" Then
                    ' The text is written into a memory stream and flushed so the bytes reach
                    ' BaseStream before FromStream reads it; Using disposes the writer and its
                    ' stream after the report is opened.
                    Using stream As New StreamWriter(New MemoryStream())
                        stream.Write(rptstream)
                        stream.Flush()
                        XrDesignPanel1.OpenReport(DevExpress.XtraReports.UI.XtraReport.FromStream(stream.BaseStream, True))
                    End Using
                End If
            End If
            ' If no record matched, ReportName keeps whatever value it had before and the title
            ' shows that.
            Me.Text = "Report Designer - " & ReportName
            rs.Close()
            rs = Nothing
        Else
            ReportName = ""
            ' The choice is remembered as a preference, so the prompt appears only while it is
            ' empty; cases that close the form clear it so the question is asked again next time.
            Dim pref_Source_Of_Data = GetPref("Designer Source Of Data", "")
            If pref_Source_Of_Data = "" Then
                pref_Source_Of_Data = InputBox("Enter the number for the source of data for this report" & vbCrLf & "1 = Predefined Data Sources" & vbCrLf & "2 = Report Wizard (Create source using wizard)" & _
                               vbCrLf & "3 = Blank (Create source from design interface)", "Select Data Source for Report", 1)
                SetPref("Designer Source Of Data", pref_Source_Of_Data, "Program", "")
            End If
            ' The stored text is matched against the numeric cases, so "2" runs the designer's
            ' NewReport command, "3" leaves an empty designer, and any other number clears the
            ' preference and closes the form.
            Select Case pref_Source_Of_Data
                Case 1
                    ' ReturnID is reset first so that a value still 0 after the dialog means no
                    ' source was chosen.
                    My.Settings.ReturnID = 0
                    frm_SelectDataSource.ShowDialog()
                    If My.Settings.ReturnID <> 0 Then
                        DataSourceID = My.Settings.ReturnID
                        Dim rpt As New DevExpress.XtraReports.UI.XtraReport
                        Dim rs As New KARecordset
                        Dim strConn As String
                        rs.SQLFrom = "tbl_RptDataSource"
                        rs.SQLWhere = "DataSourceID = " & My.Settings.ReturnID
                        rs.Open(KARecordset.DataMode.Read)
                        If Not rs.EOF Then
                            'Load the report data source
                            DataSourceType = rs.GetField("DataSourceType")
                            ' Each case sets _DataSourceType to the type handed to LoadDataSchema;
                            ' the PDC/SDC handlers later save that same field as the connection
                            ' type.
                            Select Case DataSourceType

                                ' An "EvraVan" source reads from the program's own database
                                ' connection and is treated as Access.
                                Case "EvraVan"
                                    _DataSourceType = "Access"
                                    LoadDataSchema(_DataSourceType, My.Settings.db_reporterConnectionString, rs.GetField("TableQueryView"), rs.GetField("DataSourceName"), True)

                                Case "Access"
                                    _DataSourceType = "Access"
                                    ' The last five characters of the file path, uppercased, pick
                                    ' the provider: "C:\data\sales.accdb" ends in "ACCDB" and uses
                                    ' ACE 12.0, while a ".mdb" path falls to Jet 4.0.
                                    If UCase(Strings.Right(rs.GetField("DataSourceFile"), 5)) = "ACCDB" Then
                                        ' A null or empty password gives a string without a
                                        ' password part; otherwise the password is appended as a
                                        ' Jet OLEDB property.
                                        If nz(rs.GetField("Password"), "") = "" Then
                                            strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & rs.GetField("DataSourceFile") & ";Persist Security Info=False;"
                                        Else
                                            strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & rs.GetField("DataSourceFile") & ";JET OLEDB:Database Password=" & rs.GetField("Password") & ";"
                                        End If
                                    Else
                                        If nz(rs.GetField("Password"), "") = "" Then
                                            strConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & rs.GetField("DataSourceFile") & ";Persist Security Info=False;"
                                        Else
                                            strConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & rs.GetField("DataSourceFile") & ";Jet OLEDB:Database Password=" & rs.GetField("Password") & ";"
                                        End If
                                    End If
                                    LoadDataSchema(_DataSourceType, strConn, rs.GetField("TableQueryView"), rs.GetField("DataSourceName"), True)

                                Case "ODBC"
                                    _DataSourceType = "ODBC"

                                    ' Only when both user name and password are empty is the bare
                                    ' DSN used; if either is set, both UID and Pwd are written,
                                    ' the missing one as an empty value.
                                    If nz(rs.GetField("UserName"), "") = "" And nz(rs.GetField("Password"), "") = "" Then
                                        strConn = "DSN=" & rs.GetField("DSN")
                                    Else
                                        strConn = "DSN=" & rs.GetField("DSN") & ";UID=" & nz(rs.GetField("UserName"), "") & "; Pwd=" & nz(rs.GetField("Password"), "") & ";"
                                    End If
                                    LoadDataSchema(_DataSourceType, strConn, rs.GetField("TableQueryView"), rs.GetField("DataSourceName"), True)

                                Case "PDC"
                                    ' PDC and SDC sources take connection and type from
                                    ' preferences saved by cmdPDC2 and cmdSDC2; with no saved
                                    ' connection, no schema is loaded and the designer has no
                                    ' data.
                                    Dim data_connection = GetPref("PDC", "")
                                    _DataSourceType = GetPref("PDCType", "")
                                    If data_connection <> "" Then
                                        LoadDataSchema(_DataSourceType, data_connection, rs.GetField("TableQueryView"), rs.GetField("DataSourceName"), True)
                                    End If

                                Case "SDC"
                                    Dim data_connection = GetPref("SDC", "")
                                    _DataSourceType = GetPref("SDCType", "")
                                    If data_connection <> "" Then
                                        LoadDataSchema(_DataSourceType, data_connection, rs.GetField("TableQueryView"), rs.GetField("DataSourceName"), True)
                                    End If

                                Case "Query Builder"
                                    ' Query Builder rows carry their own type, connection and SQL,
                                    ' and the SQL goes where the other cases pass TableQueryView.
                                    _DataSourceType = rs.GetField("QBType").ToString
                                    LoadDataSchema(_DataSourceType, rs.GetField("QBConnection").ToString, rs.GetField("QBSQL").ToString, rs.GetField("DataSourceName"), True)
                            End Select
                            rpt.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
                        End If
                        rs.Close()
                        rs = Nothing
                    Else
                        'User quit the select data source form
                        SetPref("Designer Source Of Data", "", "Program", "")
                        ' The preference is cleared before closing so the next new report asks for
                        ' the source again.
                        Me.Close()
                    End If
                Case 2
                    XrDesignPanel1.ExecCommand(ReportCommand.NewReport)
                Case 3
                Case Else
                    SetPref("Designer Source Of Data", "", "Program", "")
                    Me.Close()
            End Select
        End If

        Exit Sub
ERROR_Handler:
        ' rsDesign is assigned only on the edit path, so on the new-report path nothing is closed
        ' here.
        If rsDesign IsNot Nothing Then rsDesign.Close()
        sfp_msgbox(Err.Description, vbOKOnly + vbCritical, "ERROR-" & "Load")
    End Sub

    ''' <summary>
    ''' A parameter is added only when no parameter of that name exists, so the first caller to use
    ''' a name fixes its value and type. PType "numeric" gives Float, "date" gives DateTime, and
    ''' anything else, including "text" or empty, gives String. The value is stored as the text
    ''' passed, e.g. an empty string for a date. Errors, including a missing Report, are shown with
    ''' the parameter name and swallowed so callers' loops continue.
    ''' </summary>
    Private Sub SetParameter(ByVal ParameterName As String, Optional ByRef ParameterData As String = "", Optional ByRef PType As String = "")
        'add optional User Parameters provided from as defined in the tbl_rptparamters (This is a one off to handle user specific parameters)
        Try
            If XrDesignPanel1.Report.Parameters(ParameterName) Is Nothing Then
                Dim newParameter As New Parameter
                newParameter.Name = ParameterName
                Select Case PType
                    Case "numeric"
                        newParameter.ParameterType = ParameterType.Float
                    Case "date"
                        newParameter.ParameterType = ParameterType.DateTime
                    Case Else
                        newParameter.ParameterType = ParameterType.String
                End Select
                newParameter.Value = ParameterData
                XrDesignPanel1.Report.Parameters.Add(newParameter)
            End If
        Catch ex As Exception
            sfp_msgbox(Err.Description & " with " & ParameterName, vbOKOnly, "")
        End Try

    End Sub

    ''' <summary>
    ''' Parameters are added in a fixed order: user and shared rows, then this report's defaults,
    ''' then the system-wide ones. Because SetParameter never overwrites, an earlier source wins; a
    ''' Title1 row in tbl_rptParameters keeps its value over the later "Title 1" default.
    ''' </summary>
    Private Sub SetGlobalUserParameters()
        Dim rs As New KARecordset
        rs.SQLFrom = "tbl_rptParameters"
        ' Rows with a null UserID apply to everyone; the user part taken by getarg with "\" has
        ' its quotes doubled so a name containing an apostrophe stays inside the literal.
        rs.SQLWhere = "UserID is null or UserID = '" & Replace(getarg(My.User.Name, 2, "\"), "'", "''") & "'"
        rs.Open(KARecordset.DataMode.Read)
        While Not rs.EOF
            ' No type is passed, so every parameter from this table is a String.
            SetParameter(rs.GetField("ParaName"), rs.GetField("ParaData"))
            rs.MoveNext()
        End While
        rs.Close()
        rs = Nothing
        ' A RptDefID of 0 skips the per-report defaults entirely.
        If RptDefID <> 0 Then
            rs = New KARecordset
            rs.SQLFrom = "tbl_RptDefParam"
            rs.SQLWhere = "RptDefID = " & RptDefID
            rs.Open(KARecordset.DataMode.Read)
            While Not rs.EOF
                'Set pre-requisite report paramaters to defaults as defined for this report
                If Not IsDBNull(rs.GetField("ParamName")) Then
                    ' Date defaults branch four ways: an empty default gives an empty date
                    ' parameter; text that IsDate accepts gives a date parameter holding it;
                    ' "CHOOSE SPECIFIC" in any case gives an empty date; anything else gives a
                    ' text parameter plus Name_Start and Name_End dates. For example, "InvDate"
                    ' with default "Last Month" yields InvDate = "Last Month" and empty
                    ' InvDate_Start and InvDate_End.
                    If rs.GetField("FieldType") = "date" Then
                        If (nz(rs.GetField("DefaultValue"), "") = "") Then 'This is a date without a default so provide standard user data
                            SetParameter(rs.GetField("ParamName"), "", "date")
                        Else
                            If IsDate(rs.GetField("DefaultValue")) Then 'This is a date with a default so provide standard user data
                                SetParameter(rs.GetField("ParamName"), nz(rs.GetField("DefaultValue"), ""), "date")
                            Else
                                If rs.GetField("DefaultValue").ToString.ToUpper = "CHOOSE SPECIFIC" Then 'this is a specific date to be selected by the user at run time
                                    SetParameter(rs.GetField("ParamName"), "", "date")
                                Else
                                    If rs.GetField("DefaultValue").ToString.ToUpper = "CHOOSE DYNAMIC" Then
                                        SetParameter(rs.GetField("ParamName"), nz(rs.GetField("DefaultValue"), ""), "text")
                                        SetParameter(rs.GetField("ParamName").ToString + "_Start", "", "date")
                                        SetParameter(rs.GetField("ParamName").ToString + "_End", "", "date")
                                    Else
                                        SetParameter(rs.GetField("ParamName"), nz(rs.GetField("DefaultValue"), ""), "text")
                                        SetParameter(rs.GetField("ParamName").ToString + "_Start", "", "date")
                                        SetParameter(rs.GetField("ParamName").ToString + "_End", "", "date")
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Non-date rows pass FieldType through, so "numeric" becomes Float and any
                        ' other type becomes String.
                        SetParameter(rs.GetField("ParamName"), nz(rs.GetField("DefaultValue"), ""), rs.GetField("FieldType"))
                    End If
                Else
                    'this an IS NULL or IS NOT NULL perhaps
                    If Not IsDBNull(rs.GetField("ParamID")) Then
                        ' With no ParamName, the name is looked up in tbl_RptParam by ParamID;
                        ' rows where both are null add nothing.
                        SetParameter(dlookup("ParamName", "tbl_RptParam", "ParamID = " & rs.GetField("ParamID")), nz(rs.GetField("DefaultValue"), ""), rs.GetField("FieldType"))
                    End If
                End If
                rs.MoveNext()
            End While
            rs.Close()
            rs = Nothing
        End If
        'Add the default available parameters that are available systemwide
        SetParameter("CustomFilter", "Custom Filter")
        ' These system-wide names come last, so a CustomFilter, Title1 or Title2 already created
        ' from the tables keeps its own value and type.
        SetParameter("Title1", "Title 1")
        SetParameter("Title2", "Title 2")

        'update datasource field catalog
        Dim fieldlist As FieldListDockPanel = CType(XrDesignDockManager1(DesignDockPanelType.FieldList), FieldListDockPanel)
        ' The field list is refreshed through the designer host service so the parameters just
        ' added appear in it.
        Dim service As IDesignerHost = CType(XrDesignPanel1.GetService(GetType(IDesignerHost)), IDesignerHost)
        fieldlist.UpdateDataSource(service)
        XrDesignDockManager1(DesignDockPanelType.FieldList).Show()
    End Sub

    Private Sub CommandBarItem83_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CommandBarItem83.ItemClick
        ' This handler only sets FlgSaveToFile; it performs no save itself.
        FlgSaveToFile = True
    End Sub

    Private Sub cmdScriptToClipboard_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdScriptToClipboard.ItemClick
        ' Two script lines go to the clipboard; the second is already a VB comment, so pasting
        ' both runs only the first.
        Dim strScript = "Reporter.rptACE.ProcessWithACE(sender.parent.parent)" & vbCrLf & _
                        "'Reporter.rptACE.ProcessWithACE(sender.parent.parent,sender.parent) 'Use this if processing at the group level"
        Clipboard.SetText(strScript)
    End Sub

    Private Sub cmdDataConnection_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdDataConnection.ItemClick
        ' A report with no DataAdapter gets the "not connected" message. Otherwise the adapter's
        ' connection is compared with the program's own: if it differs, the user may switch to it,
        ' or else save it as the PDC. Only the string is saved here, not PDCType.
        Dim adp As System.Data.Common.DbDataAdapter = XrDesignPanel1.Report.DataAdapter
        If Not adp Is Nothing Then
            If adp.SelectCommand.Connection.ConnectionString <> My.Settings.db_reporterConnectionString Then
                ' The connection string is shown with one fixed token replaced by asterisks.
                If sfp_msgbox(Replace(adp.SelectCommand.Connection.ConnectionString, "PASSWORD_PLACEHOLDER", "********") & vbCrLf & _
                              "This is not the same connection as the local default connection." & vbCrLf & _
                              "Do you want to change it to the local default connection?", vbInformation + vbYesNo, "Connection String for this report") = vbYes Then
                    adp.SelectCommand.Connection.ConnectionString = My.Settings.db_reporterConnectionString
                Else
                    If sfp_msgbox("Would you like to save this connection as the preferred data connection?", vbYesNo, "Save PDC preference?") = vbYes Then
                        SetPref("PDC", adp.SelectCommand.Connection.ConnectionString, "Data", "Preferred Data Connection")
                    End If
                End If
            Else
                sfp_msgbox(Replace(adp.SelectCommand.Connection.ConnectionString, "PASSWORD_PLACEHOLDER", "********"), vbInformation, "Connection String for this report")
            End If
        Else
            sfp_msgbox("Report not connected to any data source", vbInformation, "")
        End If
    End Sub

    Private Sub cmdEvraVanHelp_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdEvraVanHelp.ItemClick
        frm_EvraVanHelp.Show()
    End Sub

    Private Sub cmdOnlineHelp_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdOnlineHelp.ItemClick
        Try
            ' The address is the "Online Help" preference with a page suffix appended; if
            ' Process.Start fails, the error text is shown under "Not Available".
            Process.Start(GetEvraVanPref("Online Help", "") & "report-designer-software")
        Catch
            sfp_msgbox(Err.Description, vbOKOnly, "Not Available")
        End Try
    End Sub


    ''' <summary>
    ''' Saves the adapter's connection and the form's current _DataSourceType as the PDC pair read
    ''' by the load code's PDC case, then calls ChangePDCReportDesignConnections. _DataSourceType is
    ''' set by this form's load code only when a new report gets its data source.
    ''' </summary>
    Private Sub cmdPDC2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdPDC2.ItemClick
        'this is a temporary location to set default connection to report
        Dim adp As System.Data.Common.DbDataAdapter = XrDesignPanel1.Report.DataAdapter
        If Not adp Is Nothing Then
            If sfp_msgbox("Would you like to save this connection as the preferred data connection?", vbYesNo, "Save PDC preference?") = vbYes Then
                SetPref("PDC", adp.SelectCommand.Connection.ConnectionString, "Data", "Preferred Data Connection") 'save data connection in prefs
                SetPref("PDCType", _DataSourceType, "Data", "Preferred Data Connection Type")

                ChangePDCReportDesignConnections()
            End If
        Else
            sfp_msgbox("Report not connected to any data source", vbInformation, "")
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the PDC handler for the secondary pair, saving SDC and SDCType for the load code's
    ''' SDC case before calling ChangeSDCReportDesignConnections.
    ''' </summary>
    Private Sub cmdSDC2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSDC2.ItemClick
        'this is a temporary location to set default connection to report
        Dim adp As System.Data.Common.DbDataAdapter = XrDesignPanel1.Report.DataAdapter
        If Not adp Is Nothing Then
            If sfp_msgbox("Would you like to save this connection as the secondary data connection?", vbYesNo, "Save SDC preference?") = vbYes Then
                SetPref("SDC", adp.SelectCommand.Connection.ConnectionString, "Data", "Secondary Data Connection") 'save data connection in prefs
                SetPref("SDCType", _DataSourceType, "Data", "Secondary Data Connection Type")

                ChangeSDCReportDesignConnections()
            End If
        Else
            sfp_msgbox("Report not connected to any data source", vbInformation, "")
        End If
    End Sub

End Class
