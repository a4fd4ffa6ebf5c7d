''' <summary>
''' Shows the report parameters from the vw_Param view in a grid and opens frm_Parameter for a
''' chosen row, or with zero from Add New. The edit button and a double-click both read the focused
''' row's ParamID, treat a missing value as zero and open nothing then. The grid is refilled only at
''' load and on Refresh.
''' </summary>
Public Class frm_ParameterList
    Private Sub frm_ParameterList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Vw_ParamTableAdapter.Fill(Me.DataSet1.vw_Param)
        ' The help button appears only under this one application name.
        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If
    End Sub

    Private Sub btnEditView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditView.Click
        Dim selectedParamID As Long
        ' An empty grid or a row not yet saved gives zero, so nothing opens.
        selectedParamID = nz(GridView1.GetFocusedRowCellValue("ParamID"), 0)
        If selectedParamID = 0 Then
            'No Parameter Selected
            Exit Sub
        Else
            frm_Parameter.Show(selectedParamID)
        End If
    End Sub

    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        frm_Parameter.Show(0)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Vw_ParamTableAdapter.Fill(DataSet1.vw_Param)
        GridControl1.Refresh()
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            Dim e_app As String = "Online Help"
            ' The address is the "Online Help" preference, or an empty string if unset, followed
            ' by this page name; any failure becomes a message box.
            System.Diagnostics.Process.Start(GetEvraVanPref(e_app, "") & "report-parameters")
        Catch
            sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Dim selectedParamID As Long
        ' Same zero rule as the edit button.
        selectedParamID = nz(GridView1.GetFocusedRowCellValue("ParamID"), 0)
        If selectedParamID <> 0 Then
            frm_Parameter.Show(selectedParamID)
        Else
            'no parameters were selected
        End If
    End Sub
End Class
