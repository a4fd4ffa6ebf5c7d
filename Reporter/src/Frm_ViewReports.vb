''' <summary>
''' Lists report definitions in a grid, optionally filtered by category and/or user ID, and lets the
''' user preview, print or queue the focused report. Callers set the filters through the Show
''' overload, and the Load handler reads them to pick one of four table adapter fill queries;
''' Refresh repeats that choice. Each action reads the focused row's RptDefID, passes it through
''' CheckForPromptedReport, and treats a returned zero as a cancelled report.
''' </summary>
Public Class frm_ViewReports
    ''' <summary>
    ''' An empty string means no category filter; only Show sets it, and Load and Refresh read it.
    ''' </summary>
    Private _CategoryFilter As String = ""
    Private _UserIDFilter As String = ""
    ''' <summary>
    ''' Filters are stored before MyBase.Show because showing the form raises Load, which reads
    ''' them.
    ''' </summary>
    Public Overloads Sub Show(Optional ByVal CategoryFilter As String = "", Optional ByVal UserIDFilter As String = "")
        _CategoryFilter = CategoryFilter
        _UserIDFilter = UserIDFilter

        ' When the "Control Mode" preference is "1", the queue button is hidden; the default "0"
        ' leaves it visible.
        If veltenorUtil.GetPref("Control Mode", "0") = "1" Then btnAddToQueue.Visible = False

        MyBase.Show()
    End Sub

    Private Sub frm_ViewReports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Picks a query from which filters are non-empty. For example, category "Sales" with no
        ' user ID uses FillByCategory. FillByCategoryUserID takes the user ID before the category.
        If _CategoryFilter = "" And _UserIDFilter = "" Then
            Vw_RptDefTableAdapter.Fill(Me.DataSet1.vw_RptDef)
        ElseIf _CategoryFilter <> "" And _UserIDFilter = "" Then
            Vw_RptDefTableAdapter.FillByCategory(Me.DataSet1.vw_RptDef, _CategoryFilter)
        ElseIf _CategoryFilter = "" And _UserIDFilter <> "" Then
            Vw_RptDefTableAdapter.FillByUserID(Me.DataSet1.vw_RptDef, _UserIDFilter)
        Else
            Vw_RptDefTableAdapter.FillByCategoryUserID(Me.DataSet1.vw_RptDef, _UserIDFilter, _CategoryFilter)
        End If

        ' The help button is shown only when the ApplicationName setting equals this one fixed
        ' name.
        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' view report
        Dim lngReportID As Long
      
        ' Any error while reading or converting the focused cell jumps to the selection message,
        ' so an empty grid is reported as no selection.
        On Error GoTo Err1

        ' The cell's display text is converted implicitly to Long.
        lngReportID = GridView1.GetFocusedRowCellDisplayText("RptDefID")

        ' A zero ID is handled the same as a failed read.
        If lngReportID = 0 Then GoTo Err1

        ' check for prompting
        lngReportID = CheckForPromptedReport(lngReportID)
        ' Zero here means the prompting step cancelled the report.
        If lngReportID = 0 Then
            sfp_msgbox("Report Cancelled", MsgBoxStyle.Information, "")
        Else
            ' The final argument is 0 here, while btnPrint_Click passes 2 in the same position.
            veltenor_PrintPreview(lngReportID, 0, "", "", 0)
        End If

        Exit Sub
Err1:
        sfp_msgbox("Please select a report to preview", MsgBoxStyle.Exclamation, "")
        Exit Sub
    End Sub

    Private Sub btnAddToQueue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToQueue.Click
        ' add the report to the queue
        Dim lngReportID As Long

        On Error GoTo Err1

        lngReportID = GridView1.GetFocusedRowCellDisplayText("RptDefID")

        ' Unlike preview and print, a zero ID exits silently without a message.
        If lngReportID = 0 Then
            Exit Sub
        End If

        ' check for prompting
        lngReportID = CheckForPromptedReport(lngReportID)
        If lngReportID = 0 Then
            sfp_msgbox("Report Cancelled", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' show form frm_AddQueueDetail.vb
        frm_AddQueueDetail.MdiParent = Me.MdiParent
        ' The queue form shares this form's MDI parent and receives the report ID as its second
        ' argument.
        frm_AddQueueDetail.Show(0, lngReportID, 0)

        Exit Sub
Err1:
        sfp_msgbox("Please select a report to preview", MsgBoxStyle.Exclamation, "")
        Exit Sub
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Uses the same four-way fill choice as the Load handler, so the grid reloads under the
        ' stored filters.
        If _CategoryFilter = "" And _UserIDFilter = "" Then
            Vw_RptDefTableAdapter.Fill(Me.DataSet1.vw_RptDef)
        ElseIf _CategoryFilter <> "" And _UserIDFilter = "" Then
            Vw_RptDefTableAdapter.FillByCategory(Me.DataSet1.vw_RptDef, _CategoryFilter)
        ElseIf _CategoryFilter = "" And _UserIDFilter <> "" Then
            Vw_RptDefTableAdapter.FillByUserID(Me.DataSet1.vw_RptDef, _UserIDFilter)
        Else
            Vw_RptDefTableAdapter.FillByCategoryUserID(Me.DataSet1.vw_RptDef, _UserIDFilter, _CategoryFilter)
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            ' Opens the target formed by appending "reports-viewer" to the Online Help preference.
            System.Diagnostics.Process.Start(GetEvraVanPref("Online Help", "") & "reports-viewer")
        Catch ex As Exception
            ' A failure to start the process shows the error text instead of propagating.
            sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' view report
        Dim lngReportID As Long

        On Error GoTo Err1

        lngReportID = GridView1.GetFocusedRowCellDisplayText("RptDefID")

        If lngReportID = 0 Then GoTo Err1

        ' check for prompting
        lngReportID = CheckForPromptedReport(lngReportID)
        If lngReportID = 0 Then
            sfp_msgbox("Report Cancelled", MsgBoxStyle.Information, "")
        Else
            ' Follows the same flow as preview but passes 2 as the final argument.
            veltenor_PrintPreview(lngReportID, 0, "", "", 2)
        End If

        Exit Sub
Err1:
        sfp_msgbox("Please select a report to preview", MsgBoxStyle.Exclamation, "")
        Exit Sub
    End Sub

End Class
