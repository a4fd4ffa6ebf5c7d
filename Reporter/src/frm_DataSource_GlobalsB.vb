' Keeps a single class-level Long, _ID, shared by every instance.
Imports Reporter.ModGlobals
Imports DevExpress.XtraEditors.Controls
Imports System.ServiceProcess
Imports System.IO.File
Imports DevExpress.XtraGrid.Columns

Public Class frm_DataSource_GlobalsB

#Region "Global VAR"
    ''' <summary>
    ''' Starts at zero until something assigns it.
    ''' </summary>
    Public Shared _ID As Long
#End Region

End Class
