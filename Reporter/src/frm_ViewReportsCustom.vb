''' <summary>
''' A form that lists report definitions from vw_RptDef in a DevExpress layout (carousel) grid and
''' lets the user preview, print, queue, zoom or replace the image of the focused report. Show
''' stores the optional category and user filters before Load runs Refresh, which picks one of four
''' table-adapter fill methods from which filters are set. Each report action reads RptDefID from
''' the focused row, passes it through mod_Print.CheckForPromptedReport and stops with a message
''' when that returns 0. Image editing spans two clicks linked by the EditingImage field: one
''' exports the stored image to a temp file, the next reads it back into tbl_RptDef.
''' </summary>
Public Class frm_ViewReportsCustom
    ''' <summary>
    ''' An empty string means no category filter; Refresh compares against "" to choose its fill
    ''' method.
    ''' </summary>
    Dim _CategoryFilter As String = ""
    Dim _UserIDFilter As String = ""
    ''' <summary>
    ''' The filters must be stored before MyBase.Show, because Load fires only the first time the
    ''' form is shown and runs Refresh with them; on later calls the new filters apply at the next
    ''' Refresh, such as from btnRefresh.
    ''' </summary>
    Sub Show(Optional ByVal CategoryFilter As String = "", Optional ByVal UserIDFilter As String = "")
        _CategoryFilter = CategoryFilter
        _UserIDFilter = UserIDFilter
        ' Nothing in this form sets btnAddToQueue visible again, so once hidden it stays hidden
        ' for this instance.
        If veltenorUtil.GetPref("Control Mode", "0") = "1" Then btnAddToQueue.Visible = False
        MyBase.Show()
    End Sub
    Private Sub frm_ViewReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Refresh()

        ' The help button appears only when the ApplicationName setting equals this exact string.
        If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
            cmdHelp.Visible = True
        Else
            cmdHelp.Visible = False
        End If

    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Dim RptDefID As Long

        ' Any error below jumps to NoRow, including CLng failing on empty display text when no row
        ' is focused, but also errors raised inside CheckForPromptedReport or the preview call.
        On Error GoTo NoRow
        RptDefID = CLng(LayoutView1.GetFocusedRowCellDisplayText("RptDefID"))

        ' Any nonzero ID counts as True here; an ID of 0 does nothing and shows no message.
        If RptDefID Then
            ' The returned ID replaces the selected one for the rest of the method; 0 means the
            ' prompt was cancelled.
            RptDefID = mod_Print.CheckForPromptedReport(RptDefID)

            If RptDefID = 0 Then
                veltenorUtil.sfp_msgbox("Report Cancelled", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            mod_Print.veltenor_PrintPreview(RptDefID, 0, "", "", 0)
        End If

        Exit Sub

NoRow:

        veltenorUtil.sfp_msgbox("Please select a report to preview", MsgBoxStyle.Exclamation, "")
    End Sub
    Private Sub frm_ViewReportsCustom_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim LayoutView As DevExpress.XtraGrid.Views.Layout.LayoutView

        LayoutView = GridControl1.Views(0)
        ' The carousel radius follows the form width, so an 800-pixel-wide form gets a radius of
        ' 360.
        LayoutView.OptionsCarouselMode.Radius = Me.Width * 0.45
    End Sub

    Private Sub btnAddToQueue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToQueue.Click
        Dim RptDefID As Long

        On Error GoTo NoRow
        RptDefID = CLng(LayoutView1.GetFocusedRowCellDisplayText("RptDefID"))

        If RptDefID <> 0 Then
            RptDefID = mod_Print.CheckForPromptedReport(RptDefID)

            If RptDefID = 0 Then
                veltenorUtil.sfp_msgbox("Report Cancelled", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' The queue detail form opens as a child of the same MDI parent as this form.
            frm_AddQueueDetail.MdiParent = MdiParent
            frm_AddQueueDetail.Show(0, RptDefID, 0)
        End If

        Exit Sub

NoRow:
        veltenorUtil.sfp_msgbox("Please select a report to queue", MsgBoxStyle.Exclamation, "")
    End Sub


    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            ' "reports-dashboard" is appended directly, so the Online Help preference must already
            ' end with a path separator; if Process.Start fails, the error text is shown.
            System.Diagnostics.Process.Start(veltenorUtil.GetEvraVanPref("Online Help", "") & "reports-dashboard")
        Catch
            veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
        End Try

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim RptDefID As Long

        On Error GoTo NoRow
        RptDefID = CLng(LayoutView1.GetFocusedRowCellDisplayText("RptDefID"))

        If RptDefID Then
            RptDefID = mod_Print.CheckForPromptedReport(RptDefID)

            If RptDefID = 0 Then
                veltenorUtil.sfp_msgbox("Report Cancelled", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' Differs from btnPreview_Click only in the last argument passed to
            ' veltenor_PrintPreview.
            mod_Print.veltenor_PrintPreview(RptDefID, 0, "", "", 2)
        End If

        Exit Sub

NoRow:
        veltenorUtil.sfp_msgbox("Please select a report to print", MsgBoxStyle.Exclamation, "")
    End Sub

    ''' <summary>
    ''' True after a click has exported the focused report's image for outside editing; while it is
    ''' True, the next click skips every prompt and imports the file.
    ''' </summary>
    Private EditingImage As Boolean = False
    Private Sub cmdUpdateImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateImage.Click
        ' Any failure jumps to BadUpdate without resetting EditingImage, so a failed import leaves
        ' the form still waiting to import.
        On Error GoTo BadUpdate

        Dim sTempFilePath As String
        Dim objRead As System.IO.FileStream
        Dim imgArray As Byte()
        Dim RptDefID As Long
        Dim rsRptDef As KARecordset
        Dim lRow As Integer
        Dim lRptDefID As Long
        Dim lRptDefID2 As Long

        If EditingImage Then
            ' This path must match the one built when exporting; for example "PNG" gives
            ' ...\temp.png. Changing the Image Format preference between the two clicks points at
            ' a different file, and an unlisted format leaves the path without an extension.
            sTempFilePath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\" & My.Settings.ApplicationName & "\" & "temp"
            Select Case veltenorUtil.GetPref("Image Format", "JPEG").ToUpper
                Case "BMP"
                    sTempFilePath = sTempFilePath & ".bmp"
                Case "EMF"
                    sTempFilePath = sTempFilePath & ".emf"
                Case "WMF"
                    sTempFilePath = sTempFilePath & ".wmf"
                Case "GIF"
                    sTempFilePath = sTempFilePath & ".gif"
                Case "JPEG", "JPG"
                    sTempFilePath = sTempFilePath & ".jpg"
                Case "PNG"
                    sTempFilePath = sTempFilePath & ".png"
                Case "TIFF"
                    sTempFilePath = sTempFilePath & ".tif"
            End Select

            ' The ID comes from the row focused now, not the row whose image was exported, so the
            ' file is saved to whichever report has focus.
            RptDefID = CLng(LayoutView1.GetFocusedRowCellDisplayText("RptDefID"))

            'open file for reading
            objRead = New System.IO.FileStream(sTempFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
            ' The array is sized to the exact file length, and the whole file is read with a
            ' single Read call.
            ReDim imgArray(objRead.Length - 1)
            objRead.Read(imgArray, 0, imgArray.Length)
            objRead.Close()

            rsRptDef = New KARecordset
            rsRptDef.SQLFrom = "tbl_RptDef"
            rsRptDef.SQLWhere = "RptDefID = " & RptDefID.ToString
            rsRptDef.Open(KARecordset.DataMode.ReadWrite)
            ' When no row matches the ID, nothing is written, but EditingImage is still cleared
            ' below.
            If Not rsRptDef.EOF Then
                rsRptDef("Image") = imgArray
                rsRptDef.Update()
            End If
            rsRptDef.Close()
            rsRptDef = Nothing

            EditingImage = False

            ' Reloading the data moves focus, so the loop below steps from the first row until it
            ' reaches the updated ID; if no row matches, focus ends on the last row.
            Refresh()
            LayoutView1.RefreshData()
            LayoutView1.MoveFirst()

            For lRow = 1 To LayoutView1.RowCount
                If LayoutView1.GetFocusedRowCellValue("RptDefID") = RptDefID Then Exit For
                LayoutView1.MoveNext()
            Next
        Else
            If veltenorUtil.sfp_msgbox("Do you want to create the image by running the report?", MsgBoxStyle.YesNo, "Update Image") = MsgBoxResult.Yes Then
                lRptDefID = CLng(LayoutView1.GetFocusedRowCellDisplayText("RptDefID"))

                If lRptDefID Then
                    lRptDefID2 = mod_Print.CheckForPromptedReport(lRptDefID)

                    If lRptDefID2 = 0 Then
                        veltenorUtil.sfp_msgbox("Report Cancelled", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' An empty path skips the storing step entirely, leaving the stored image
                    ' unchanged.
                    sTempFilePath = mod_Print.veltenor_MakeImage(lRptDefID2)
                    If sTempFilePath <> "" Then
                        'open file for reading
                        objRead = New System.IO.FileStream(sTempFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                        ReDim imgArray(objRead.Length - 1)
                        objRead.Read(imgArray, 0, imgArray.Length)
                        objRead.Close()

                        rsRptDef = New KARecordset
                        rsRptDef.SQLFrom = "tbl_RptDef"
                        ' The image is stored under the selected ID, not the ID returned by
                        ' CheckForPromptedReport, and the focus search below uses the selected ID
                        ' too.
                        rsRptDef.SQLWhere = "RptDefID = " & lRptDefID
                        rsRptDef.Open(KARecordset.DataMode.ReadWrite)
                        If Not rsRptDef.EOF Then
                            rsRptDef("Image") = imgArray
                            rsRptDef.Update()
                        End If
                        rsRptDef.Close()
                        rsRptDef = Nothing

                        ' Running the report this way also discards any export still waiting to be
                        ' imported.
                        EditingImage = False

                        Refresh()
                        LayoutView1.RefreshData()
                        LayoutView1.MoveFirst()

                        For lRow = 1 To LayoutView1.RowCount
                            If LayoutView1.GetFocusedRowCellValue("RptDefID") = lRptDefID Then Exit For
                            LayoutView1.MoveNext()
                        Next
                    End If
                End If
            Else
                If veltenorUtil.sfp_msgbox("Do you want to edit the existing image?", MsgBoxStyle.YesNo, "Update Image") = MsgBoxResult.Yes Then
                    sTempFilePath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\" & My.Settings.ApplicationName & "\" & "temp"
                    Select Case veltenorUtil.GetPref("Image Format", "JPEG").ToUpper
                        Case "BMP"
                            sTempFilePath = sTempFilePath & ".bmp"
                        Case "EMF"
                            sTempFilePath = sTempFilePath & ".emf"
                        Case "WMF"
                            sTempFilePath = sTempFilePath & ".wmf"
                        Case "GIF"
                            sTempFilePath = sTempFilePath & ".gif"
                        Case "JPEG", "JPG"
                            sTempFilePath = sTempFilePath & ".jpg"
                        Case "PNG"
                            sTempFilePath = sTempFilePath & ".png"
                        Case "TIFF"
                            sTempFilePath = sTempFilePath & ".tif"
                    End Select

                    Dim fs As System.IO.FileStream

                    ' TryCast gives Nothing when the Image cell is DBNull or is not a byte array,
                    ' so reports without an image stop here before any file is written.
                    Dim ImageArray As Byte() = TryCast(LayoutView1.GetFocusedRowCellValue("Image"), Byte())
                    If ImageArray Is Nothing Then
                        veltenorUtil.sfp_msgbox("There is no existing image to edit", MsgBoxStyle.Exclamation, "")
                        Exit Sub
                    End If
                    ' FileMode.Create overwrites any temp file left by an earlier export.
                    fs = New System.IO.FileStream(sTempFilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.Write)
                    fs.Write(ImageArray, 0, ImageArray.Length)
                    fs.Close()

                    veltenorUtil.sfp_msgbox("Use your favorite image editing software to edit " & sTempFilePath, MsgBoxStyle.OkOnly, "Edit Image and then Update")
                    ' The next click on this button takes the import branch above.
                    EditingImage = True
                End If
            End If
        End If

        Exit Sub

BadUpdate:
        veltenorUtil.sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "")
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Refresh()
        LayoutView1.RefreshData()
    End Sub

    ''' <summary>
    ''' Declared without a return value, it hides the inherited Refresh inside this form. With a
    ''' category such as "Sales" and no user ID, for example, FillByCategory loads the table.
    ''' </summary>
    Private Function Refresh()
        If _CategoryFilter = "" And _UserIDFilter = "" Then
            Vw_RptDefTableAdapter.Fill(DataSet1.vw_RptDef)
        ElseIf _CategoryFilter <> "" And _UserIDFilter = "" Then
            Vw_RptDefTableAdapter.FillByCategory(DataSet1.vw_RptDef, _CategoryFilter)
        ElseIf _CategoryFilter = "" And _UserIDFilter <> "" Then
            Vw_RptDefTableAdapter.FillByUserID(DataSet1.vw_RptDef, _UserIDFilter)
        Else
            Vw_RptDefTableAdapter.FillByCategoryUserID(DataSet1.vw_RptDef, _UserIDFilter, _CategoryFilter)
        End If
    End Function

    Private Sub btnZoomImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomImage.Click
        Dim sTempFilePath As String
        ' A separate "zoom" file name keeps zooming from overwriting a temp file waiting to be
        ' imported.
        sTempFilePath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\" & My.Settings.ApplicationName & "\" & "zoom"
        Select Case veltenorUtil.GetPref("Image Format", "JPEG").ToUpper
            Case "BMP"
                sTempFilePath = sTempFilePath & ".bmp"
            Case "EMF"
                sTempFilePath = sTempFilePath & ".emf"
            Case "WMF"
                sTempFilePath = sTempFilePath & ".wmf"
            Case "GIF"
                sTempFilePath = sTempFilePath & ".gif"
            Case "JPEG", "JPG"
                sTempFilePath = sTempFilePath & ".jpg"
            Case "PNG"
                sTempFilePath = sTempFilePath & ".png"
            Case "TIFF"
                sTempFilePath = sTempFilePath & ".tif"
        End Select

        Dim fs As System.IO.FileStream

        Dim ImageArray As Byte() = TryCast(LayoutView1.GetFocusedRowCellValue("Image"), Byte())
        If ImageArray Is Nothing Then
            veltenorUtil.sfp_msgbox("Please select a report with an image to zoom", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        fs = New System.IO.FileStream(sTempFilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.Write)
        fs.Write(ImageArray, 0, ImageArray.Length)
        fs.Close()

        ' The shell opens the file with whatever program is associated with its extension.
        System.Diagnostics.Process.Start(sTempFilePath)
    End Sub
End Class
