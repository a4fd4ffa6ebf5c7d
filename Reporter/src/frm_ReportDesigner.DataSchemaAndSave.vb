' Reads a table's column structure from one of several database providers and attaches it to the
' report designer, either as a new report or as extra components of the open one.
' SaveCommandHandler takes over the designer's save commands and stores the report layout as text
' in the tbl_RptDesign table. The form's ReportName, ReportID, DataSourceID, DataSourceType and
' FlgSaveToFile are shared between the two. Save reads them and may set ReportName.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.Design
Imports System.IO
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Customization
Imports mx = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports System.ComponentModel.Design
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.OracleClient
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System
Imports System.Runtime.Serialization.Formatters.Binary


Partial Public Class frm_ReportDesigner
    Inherits System.Windows.Forms.Form

    Private Sub LoadDataSchema(ByVal DataType As String, ByVal strCNN As String, ByVal strSQL As String, ByVal strName As String, ByVal NewReport As Boolean)
        Dim DBAdapter

        On Error GoTo Err_LoadDataSchema
        Dim rptReport As XtraReport
        Dim mDataHost As IDesignerHost

        Dim ds As New DataSet
        ' Spaces become underscores, e.g. "Sales Report" becomes "Sales_Report", and this name is
        ' also used when the DataSet is added to the designer container.
        strName = Replace(strName, " ", "_")
        ds.DataSetName = strName

        ' Text without "Select " (in any case) is taken as a table name, e.g. "Order Lines"
        ' becomes "Select * from [Order Lines]" and "Orders" becomes "Select * from Orders".
        If InStr(strSQL, "Select ", vbTextCompare) = 0 Then
            If InStr(strSQL, " ", vbTextCompare) > 0 Then
                strSQL = "Select * from [" & strSQL & "]"
            Else
                strSQL = "Select * from " & strSQL
            End If
        End If

        ' FillSchema with SchemaType.Source loads only the table structure, with no rows. A
        ' DataType not listed here leaves DBAdapter as Nothing and the DataSet without tables.
        Select Case DataType.ToUpper
            Case "ACCESS", "OLEDB", "EVRAVAN"
                DBAdapter = New OleDbDataAdapter(strSQL, strCNN)
                DBAdapter.FillSchema(ds, SchemaType.Source)
            Case "ODBC"
                DBAdapter = New OdbcDataAdapter(strSQL, strCNN)
                DBAdapter.FillSchema(ds, SchemaType.Source)
            Case "ORACLE"
                DBAdapter = New OracleDataAdapter(strSQL, strCNN)
                DBAdapter.FillSchema(ds, SchemaType.Source)
            Case "MSSQL"
                DBAdapter = New SqlDataAdapter(strSQL, strCNN)
                DBAdapter.FillSchema(ds, SchemaType.Source)
            Case "MYSQL"
                DBAdapter = New MySqlDataAdapter(strSQL, strCNN)
                DBAdapter.FillSchema(ds, SchemaType.Source)
        End Select
        ' A new report is bound to the DataSet and adapter and then opened. Otherwise both are
        ' added as components through the panel's designer host.
        If NewReport Then
            rptReport = New XtraReport()
            rptReport.DataSource = ds
            rptReport.DataAdapter = DBAdapter
            rptReport.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
            XrDesignPanel1.OpenReport(rptReport)
        Else

            mDataHost = XrDesignPanel1.GetService(GetType(IDesignerHost))

            DesignToolHelper.AddToContainer(mDataHost, ds, strName)
            DesignToolHelper.AddToContainer(mDataHost, DBAdapter)
        End If
        Exit Sub

Err_LoadDataSchema:
        ' Any failure, such as a bad connection string or SQL, ends here and shows the final SQL
        ' text with the error.
        MsgBox(Err.Description & vbCrLf & strSQL, MsgBoxStyle.Critical, "ERROR-LoadDataSchema")
    End Sub
End Class


''' <summary>
''' Handles designer save commands by writing the current layout to the database.
''' </summary>
Public Class SaveCommandHandler
    Implements ICommandHandler
    Private panel As XRDesignPanel
    Dim _rd As frm_ReportDesigner

    Public Sub New(ByVal panel As XRDesignPanel, ByRef rd As frm_ReportDesigner)
        Me.panel = panel
        _rd = rd
    End Sub
    Public Overridable Sub HandleCommand(ByVal command As ReportCommand, ByVal args() As Object, ByRef handled As Boolean) Implements ICommandHandler.HandleCommand
        ' Commands it does not claim return with handled unchanged, so the designer handles them.
        If Not CanHandleCommand(command) Then Return

        handled = True

        Save()
    End Sub

    Public Overridable Function CanHandleCommand(ByVal command As ReportCommand) As Boolean Implements ICommandHandler.CanHandleCommand

        ' In save-to-file mode only Save As is taken over, and Save ("Save To File") is left to the
        ' designer's own handling, which writes the design to a file.
        If _rd.FlgSaveToFile Then
            Return command = ReportCommand.SaveFileAs
        Else
            Return command = ReportCommand.SaveFile Or command = ReportCommand.SaveFileAs
        End If
    End Function

    Public Sub Save()
        Dim ms As New MemoryStream
        On Error GoTo errHandler

        ' Cancelling the InputBox gives an empty name, so the next check exits without saving.
        If _rd.ReportName = "" Then
            _rd.ReportName = InputBox("Enter report design name", "Save Report Design as", "")
        End If

        If _rd.ReportName = "" Then
            Exit Sub
        End If

        '----------- Generate Stream ----------------------------
        panel.Report.SaveLayout(ms)
        ' SaveLayout leaves the stream at its end, so the position is rewound before ReadToEnd.
        ' Without this the stored layout would be empty.
        ms.Position = 0

        Dim sr As New StreamReader(ms)
        Dim RptStream As String
        RptStream = sr.ReadToEnd

        '--------------------------------------------------------

        Dim rs As New KARecordset
        rs.ConnectionString = My.Settings.db_reporterConnectionString
        rs.SQLFrom = "tbl_RptDesign"

        ' A nonzero ReportID overwrites that design's row. A zero ID appends a new row. Both
        ' branches write the same fields.
        If _rd.ReportID <> 0 Then
            rs.SQLWhere = "RptDesignID = " & _rd.ReportID
            rs.Open(KARecordset.DataMode.ReadWrite)

            rs("RptDesignName") = _rd.ReportName
            If My.Settings.SystemMode Then
                rs("UserID") = "system"
            Else
                ' Outside system mode, UserID comes from the Windows account name.
                rs("UserID") = getarg(My.User.Name, 2, "\")
            End If
            rs("RptStream") = RptStream
            rs("DataSourceID") = _rd.DataSourceID
            rs("DataSourceType") = _rd.DataSourceType
            rs("RptDesignPrivate") = True

        Else
            rs.Open(KARecordset.DataMode.ReadWrite)
            rs.AddNew()

            rs("RptDesignName") = _rd.ReportName
            If My.Settings.SystemMode Then
                rs("UserID") = "system"
            Else
                rs("UserID") = getarg(My.User.Name, 2, "\")
            End If
            rs("RptStream") = RptStream
            rs("DataSourceID") = _rd.DataSourceID
            rs("DataSourceType") = _rd.DataSourceType
            rs("RptDesignPrivate") = True

        End If


        rs.Update()
        rs.Close()
        rs = Nothing
        sfp_msgbox("Report Saved", , "")
        ' Marks the design as saved after the database write succeeds.
        panel.ReportState = ReportState.Saved
        ' After the first save of a new design, the designer form closes. An existing design stays
        ' open.
        If _rd.ReportID = 0 Then
            _rd.Close()
        End If

        Exit Sub

errHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-Save Report")
    End Sub
End Class
