' Handles the report designer's toolbar commands: attaching a data source to the open report,
' embedding a saved layout as a subreport, showing the current connection string, loading user
' parameters and importing a design. Dialogs hand back their results through My.Settings values
' (ReturnID, ReturnString, ReturnString2). Each handler resets these before it shows the dialog,
' so the reset value means nothing was chosen. A chosen data source is read from
' tbl_RptDataSource, turned into a provider type and connection string for LoadDataSchema, and
' then the field list panel is refreshed from the designer host.
#Region "imports"
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports DevExpress.XtraReports.Design
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports
#End Region

Partial Public Class frm_ReportDesigner
    Inherits System.Windows.Forms.Form

#Region "Add and Load Subreport into design"
    Private Sub cmdAddDataSource_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAddDataSource.ItemClick
        'get user selected data source
        On Error GoTo ERROR_Handler
        Dim rs As KARecordset = Nothing
        ' Reset so that closing the selection dialog without a choice leaves 0 and the whole load
        ' below is skipped.
        My.Settings.ReturnID = 0
        My.Forms.frm_SelectDataSource.ShowDialog()
        If My.Settings.ReturnID <> 0 Then
            DataSourceID = My.Settings.ReturnID
            'get details of his id
            rs = New KARecordset
            Dim ConnectionString As String
            Dim ConnectionType As String

            'get details of data id
            With rs
                .SQLFrom = "tbl_RptDataSource"
                .SQLWhere = "DataSourceID = " & My.Settings.ReturnID
                .Open(KARecordset.DataMode.Read)
                If .EOF() = False Then
                    DataSourceType = .GetField("DataSourceType")

                    ' Each case passes a type, connection string, table or query text and name to
                    ' LoadDataSchema; an unlisted DataSourceType loads nothing, though the field
                    ' list below is still refreshed.
                    Select Case DataSourceType
                        Case "EvraVan"
                            LoadDataSchema(DataSourceType, My.Settings.db_reporterConnectionString, .GetField("TableQueryView"), .GetField("DataSourceName"), False)
                        Case "Access"
                            ' The last five characters of the file path are uppercased and
                            ' compared, so "C:\data\sales.accdb" selects the ACE 12.0 provider,
                            ' while any other file, such as a .mdb, gets Jet 4.0.
                            If UCase(Strings.Right(.GetField("DataSourceFile"), 5)) = "ACCDB" Then
                                If nz(.GetField("Password"), "") = "" Then
                                    ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & .GetField("DataSourceFile")
                                Else
                                    ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & .GetField("DataSourceFile") & ";Jet OLEDB:Database Password=" & .GetField("Password") & ";"
                                End If
                            Else
                                If nz(.GetField("Password"), "") = "" Then
                                    ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & .GetField("DataSourceFile")
                                Else
                                    ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & .GetField("DataSourceFile") & ";Jet OLEDB:Database Password=" & .GetField("Password") & ";"
                                End If
                            End If
                            LoadDataSchema(DataSourceType, ConnectionString, .GetField("TableQueryView"), .GetField("DataSourceName"), False)
                        Case "ODBC"
                            ' UID and Pwd are appended if either the user name or the password is
                            ' non-empty; when both are empty the string is just "DSN=" plus the
                            ' DSN name.
                            If nz(.GetField("UserName"), "") = "" And nz(.GetField("Password"), "") = "" Then
                                ConnectionString = "DSN=" & .GetField("DSN")
                            Else
                                ConnectionString = "DSN=" & .GetField("DSN") & ";UID=" & nz(.GetField("UserName"), "") & "; Pwd=" & nz(.GetField("Password"), "") & ";"
                            End If
                            LoadDataSchema(DataSourceType, ConnectionString, .GetField("TableQueryView"), .GetField("DataSourceName"), False)
                        Case "PDC"
                            ' PDC and SDC take their connection string and type from stored
                            ' preferences rather than the record; an empty type preference skips
                            ' the load without any message.
                            ConnectionString = GetPref("PDC", "")
                            ConnectionType = GetPref("PDCType", "")
                            If ConnectionType <> "" Then
                                LoadDataSchema(ConnectionType, ConnectionString, .GetField("TableQueryView"), .GetField("DataSourceName"), False)
                            End If
                        Case "SDC"
                            ConnectionString = GetPref("SDC", "")
                            ConnectionType = GetPref("SDCType", "")
                            If ConnectionType <> "" Then
                                LoadDataSchema(ConnectionType, ConnectionString, .GetField("TableQueryView"), .GetField("DataSourceName"), False)
                            End If
                        Case "Query Builder"
                            ' Query Builder records carry their own provider type, connection
                            ' string and SQL, and these are used in place of TableQueryView.
                            LoadDataSchema(.GetField("QBType").ToString, .GetField("QBConnection").ToString, .GetField("QBSQL").ToString, .GetField("DataSourceName"), False)
                    End Select

                End If
                .Close()
            End With
            rs = Nothing

            ' Refreshing the field list from the designer host makes the newly loaded schema's
            ' fields show in the panel.
            Dim panel As FieldListDockPanel = CType(XrDesignDockManager1(DesignDockPanelType.FieldList), _
                                     FieldListDockPanel)
            Dim designerHost As IDesignerHost = CType(XrDesignPanel1.GetService(GetType(IDesignerHost)), _
                                                     IDesignerHost)
            panel.UpdateDataSource(designerHost)
            XrDesignDockManager1(DesignDockPanelType.FieldList).Show()
        End If
        Exit Sub
ERROR_Handler:
        ' rs is set to Nothing once it is closed normally, so this closes it only when the error
        ' came while it was still open.
        If Not rs Is Nothing Then rs.Close()
        sfp_msgbox(Err.Description & vbCrLf & "Error can occur if no report design loaded.", MsgBoxStyle.Information, "ERROR")

    End Sub

    Private Sub cmdLoadSubreport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdLoadSubreport.ItemClick
        OpenFileDialog1.ShowDialog()

    End Sub


    ''' <summary>
    ''' Runs only when the user accepts a file in the dialog opened by cmdLoadSubreport; an empty or
    ''' missing path exits quietly.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        On Error GoTo ERROR_Handler
        Dim fileName As String
        fileName = OpenFileDialog1.FileName
        If fileName = "" Then Exit Sub
        If IO.File.Exists(fileName) = False Then
            Exit Sub
        End If
        'add a sub form so we see stuff compiled into design
        Dim dr As DevExpress.XtraReports.UI.XtraReport = New DevExpress.XtraReports.UI.XtraReport
        ' The layout goes into a separate report object, which becomes the subreport's source
        ' rather than being merged into the open report.
        dr.LoadLayout(fileName)
        Dim subreport1 As New XRSubreport()
        ' The subreport is always placed at (1,1) with a fixed 200 by 200 size, so several loads
        ' stack on top of each other.
        subreport1.LocationF = New PointF(1, 1)
        subreport1.WidthF = 200
        subreport1.HeightF = 200
        subreport1.ReportSource = dr
        subreport1.Name = Path.GetFileNameWithoutExtension(fileName)
        'note name of subreport  as they should not have value of Name property of report saved
        Dim band As DetailBand = CType(XrDesignPanel1.Report.Bands(BandKind.Detail), DetailBand)
        band.Controls.Add(subreport1)
        Dim memStream As MemoryStream = New MemoryStream()
        XrDesignPanel1.Report.SaveLayout(memStream)
        ' SaveLayout leaves the stream positioned at its end, so it must be rewound before
        ' OpenReport can read the layout back.
        memStream.Position = 0
        XrDesignPanel1.OpenReport(memStream)
        Exit Sub
ERROR_Handler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
    End Sub

    Private Sub BarButtonDisplayCS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonDisplayCS.ItemClick
        Dim da As System.Data.Common.DbDataAdapter
        ' DataAdapter is Nothing when none is attached to the report; otherwise its SelectCommand
        ' connection supplies the string shown.
        da = XrDesignPanel1.Report.DataAdapter
        If Not da Is Nothing Then
            sfp_msgbox(da.SelectCommand.Connection.ConnectionString, MsgBoxStyle.OkOnly, "Current Data Connection String")
        Else
            sfp_msgbox("No connection string available", MsgBoxStyle.OkOnly, "")
        End If
    End Sub

    Private Sub cmdLoadParameters_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdLoadParameters.ItemClick
        ' Add a report parameter.
        SetGlobalUserParameters()

    End Sub

    ''' <summary>
    ''' The import dialog signals its result either by writing temp_import.repx in My Documents or
    ''' by setting ReturnString and ReturnString2 for an Excel range import.
    ''' </summary>
    Private Sub CommandBarItem82_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CommandBarItem82.ItemClick
        Dim frmf As New frm_ImportDesign
        Dim dtmp As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\temp_import.repx"

        ' Any earlier temp file is deleted first, so a file present after the dialog must come
        ' from this import.
        If File.Exists(dtmp) = True Then Kill(dtmp)

        My.Settings.ReturnString = ""
        My.Settings.ReturnString2 = ""
        frmf.ShowDialog()
        ' A written design file wins; the Excel range import runs only when there is no file and
        ' both return strings are non-empty.
        If File.Exists(dtmp) = True Then
            XrDesignPanel1.OpenReport(dtmp)
        Else
            If My.Settings.ReturnString <> "" And My.Settings.ReturnString2 <> "" Then
                ImportExcelRange()
            End If
        End If


    End Sub

#End Region

End Class
