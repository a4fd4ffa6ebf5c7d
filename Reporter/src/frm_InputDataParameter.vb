''' <summary>
''' Builds a list of allowed values for one report parameter and returns the chosen value in
''' My.Settings.ReturnString. ShowDialog fills the list from the parameter's tbl_RptParam row.
''' Values come from that row's comma-separated list column or, failing that, from the linked
''' tbl_RptDataSource row, where the source type picks which veltenorUtil reader runs.
''' </summary>
Public Class frm_InputDataParameter
    Public Shadows Sub ShowDialog(ByVal xParamID As Long)
        UpdateValueList(xParamID)

        ' When there is exactly one value, it is returned and the form is never shown. When there
        ' are none, the dialog still opens with an empty list.
        If selParameter.Properties.Items.Count = 1 Then
            My.Settings.ReturnString = selParameter.Properties.Items(0).ToString
            Me.Close()
        Else
            MyBase.ShowDialog()
        End If
    End Sub

    Private Function UpdateValueList(ParamID As Long)
        ' Any error shows a message and resumes at closeRecordsets, which closes whichever
        ' recordsets exist and ignores further errors. A normal run leaves at Exit Function before
        ' that label.
        On Error GoTo errHandler
        Dim xRS2 As New KARecordset
        Dim xmmm, xPeriod As String
        Dim xParams() As String
        Dim p As KARecordset = Nothing

        selParameter.Properties.Items.Clear()
        xRS2.SQLFrom = "tbl_RptParam"
        xRS2.SQLWhere = "ParamID = " & ParamID.ToString
        xRS2.Open()
        If xRS2.EOF = False Then
            dispParameter.Text = xRS2.GetField("ParamName")
            ' A non-empty list column takes precedence over DataSourceID. Split keeps spaces, so
            ' "A, B" yields "A" and " B".
            If veltenorUtil.nz(xRS2.GetField("list"), "") <> "" Then
                xParams = Split(xRS2.GetField("list"), ",")
                selParameter.Properties.Items.AddRange(xParams)
            ElseIf IsDBNull(xRS2.GetField("DataSourceID")) = False Then
                p = New KARecordset
                p.SQLFrom = "tbl_RptDataSource"
                p.SQLWhere = "DataSourceID = " & xRS2.GetField("DataSourceID")
                p.Open()
                If p.EOF = False Then
                    Dim xParamList As ArrayList
                    ' A source type that matches no Case adds nothing, and the Access case also
                    ' adds nothing when DataSourceFile is null.
                    Select Case p.GetField("DataSourceType")
                        Case "Access"
                            If Not IsDBNull(p.GetField("DataSourceFile")) Then
                                xParamList = veltenorUtil.GetAccessList(p.GetField("DataSourceFile"), veltenorUtil.nz(p.GetField("Password"), ""), p.GetField("TableQueryView"), xRS2.GetField("DataSourceField"))
                                selParameter.Properties.Items.AddRange(xParamList)
                            End If
                        Case "EvraVan"
                            xParamList = veltenorUtil.GetEvraVanList(p.GetField("TableQueryView"), xRS2.GetField("DataSourceField"))
                            selParameter.Properties.Items.AddRange(xParamList)
                        Case "ODBC"
                            xParamList = veltenorUtil.GetDSNDataList(p.GetField("DSN"), p.GetField("TableQueryView"), veltenorUtil.nz(p.GetField("Username"), ""), veltenorUtil.nz(p.GetField("Password"), ""), xRS2.GetField("DataSourceField"))
                            selParameter.Properties.Items.AddRange(xParamList)
                        Case "PDC"
                            xParamList = veltenorUtil.GetPDCList(p.GetField("TableQueryView"), xRS2.GetField("DataSourceField"))
                            selParameter.Properties.Items.AddRange(xParamList)
                        Case "SDC"
                            xParamList = veltenorUtil.GetSDCList(p.GetField("TableQueryView"), xRS2.GetField("DataSourceField"))
                            selParameter.Properties.Items.AddRange(xParamList)
                        Case "Query Builder"
                            xParamList = veltenorUtil.GetQBList(p.GetField("QBType"), p.GetField("QBConnection"), p.GetField("QBSQL"), xRS2.GetField("DataSourceField"))
                            selParameter.Properties.Items.AddRange(xParamList)
                    End Select
                End If
                p.Close()
                p = Nothing
            End If
        End If

        xRS2.Close()
        xRS2 = Nothing

        ' Clears the edit text, so the control starts blank after the items are loaded.
        selParameter.Text = ""

        Exit Function
errHandler:
        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR")
        Resume closeRecordsets
closeRecordsets:
        On Error Resume Next
        If p IsNot Nothing Then p.Close()
        If xRS2 IsNot Nothing Then xRS2.Close()
    End Function

    Private Sub selParameter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selParameter.SelectedIndexChanged
        ' Choosing any non-empty entry returns it at once and closes the form. An empty entry
        ' keeps the form open.
        If selParameter.SelectedItem.ToString <> "" Then
            My.Settings.ReturnString = CStr(selParameter.SelectedItem)
            Me.Close()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The current selection is stored through CStr. Cancel leaves ReturnString holding
        ' whatever it held before.
        My.Settings.ReturnString = CStr(selParameter.SelectedItem)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
