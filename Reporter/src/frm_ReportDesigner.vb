' Opens the report designer for a given report, records which report and definition it works on,
' and adjusts the toolbar to the running application. Show stores the IDs in properties before
' displaying the form. It then picks one of two sets of bar items to show, based on the
' ApplicationName setting. The other properties just hold values in backing fields for the rest of
' the form's code to read and set.
Imports DevExpress
Imports DevExpress.Data.PivotGrid
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.Frames
Imports DevExpress.Utils.Win.Hook
Imports System.Reflection.Assembly
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Card
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports Reporter.ImportData
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ActiveDatabaseSoftware.ActiveQueryBuilder.View
Imports Reporter.ConnectionProviders.ManagedConnection
Imports Reporter.Subreports
Imports DevExpress.XtraReports.Design
Imports System.CodeDom.Compiler
Imports System.Drawing.Printing
Imports DevExpress.XtraScheduler
Imports Reporter.ExportFunctions
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraReports.UserDesigner.Native

Partial Public Class frm_ReportDesigner

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the form modelessly after storing the IDs; xRptDefID is 0 when the caller omits it.
    ''' </summary>
    Public Sub Show(ByVal xReportID As Long, Optional ByVal xRptDefID As Long = 0)

        If xReportID = 0I Or xReportID = 0S Then
            ReportID = 0
        Else
            ReportID = xReportID
        End If

        If xReportID = 0I Or xReportID = 0S Then
            RptDefID = 0
        Else
            RptDefID = xRptDefID
        End If


        ' The IDs are assigned before this call so that handlers of the form's Load event, raised
        ' on the first Show, already see them.
        MyBase.Show()

        ' The two branches mirror each other: when the setting matches, the help,
        ' clipboard-script, online-help and data-connection commands appear and cmdPDC2 and
        ' cmdSDC2 are hidden; for any other name the reverse holds.
        If My.Settings.Item("ApplicationName") = "EvraVan Report Manager" Then
            cmdEvraVanHelp.Visibility = BarItemVisibility.Always
            cmdScriptToClipboard.Visibility = BarItemVisibility.Always
            cmdOnlineHelp.Visibility = BarItemVisibility.Always
            cmdDataConnection.Visibility = BarItemVisibility.Always
            cmdPDC2.Visibility = BarItemVisibility.Never
            cmdSDC2.Visibility = BarItemVisibility.Never
        Else
            cmdEvraVanHelp.Visibility = BarItemVisibility.Never
            cmdScriptToClipboard.Visibility = BarItemVisibility.Never
            cmdOnlineHelp.Visibility = BarItemVisibility.Never
            cmdDataConnection.Visibility = BarItemVisibility.Never
            cmdPDC2.Visibility = BarItemVisibility.Always
            cmdSDC2.Visibility = BarItemVisibility.Always
        End If


    End Sub

    ''' <summary>
    ''' A plain pass-through to its backing field; nothing here checks or fills the name.
    ''' </summary>
    Public Property ReportName() As String
        Get
            ReportName = _ReportName
        End Get
        Set(ByVal Value As String)
            _ReportName = Value
        End Set
    End Property

    Public Property ReportID() As Long
        Get
            ReportID = _ReportID
        End Get
        Set(ByVal Value As Long)
            _ReportID = Value
        End Set
    End Property

    Public Property RptDefID() As Long
        Get
            RptDefID = _RptDefID
        End Get
        Set(ByVal Value As Long)
            _RptDefID = Value
        End Set
    End Property

    ''' <summary>
    ''' Like ReportName, these wrap backing fields with no checks, and Show sets none of them.
    ''' </summary>
    Public Property FlgSaveToFile() As Boolean
        Get
            FlgSaveToFile = _flgSaveToFile
        End Get
        Set(ByVal Value As Boolean)
            _flgSaveToFile = Value
        End Set
    End Property

    Public Property DataSourceID() As Long
        Get
            DataSourceID = _DataSourceID
        End Get
        Set(ByVal Value As Long)
            _DataSourceID = Value
        End Set
    End Property

    Public Property DataSourceType() As String
        Get
            DataSourceType = _DataSourceType
        End Get
        Set(ByVal Value As String)
            _DataSourceType = Value
        End Set
    End Property

End Class
