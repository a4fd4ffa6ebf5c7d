' Imports a named range from an Excel workbook into the report designer as a formatted table, and
' scales report fonts up or down. ImportExcelRange opens the workbook whose path and range name
' are held in My.Settings and walks the range row by row. It builds XRTable rows and cells that
' copy each Excel cell's text, formula, width, borders, colours, alignment and font, then adds the
' table to the Detail band and reloads the layout. Excel is closed on both the success path and
' the error path. The two font buttons call ChangeFontSize with factors 1.1 and 0.9.
Option Explicit On
Option Infer Off
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports Microsoft.Office.Interop
Partial Public Class frm_ReportDesigner
    Inherits System.Windows.Forms.Form

    Private Sub ImportExcelRange()

        On Error GoTo Err_Sub_Execute

        Dim xlCell As Excel.Range, colCount As Integer, rowCount As Integer
        ' The workbook path and range name must already be stored in these settings before the
        ' import runs.
        Dim Filename As String = My.Settings.ReturnString, RangeName As String = My.Settings.ReturnString2
        Dim countvar As Integer
        'opens the aplication and opens the excel workbook
        Dim XLWorkbook As Excel.Workbook
        Dim Application As Excel.Application = CreateObject("Excel.Application")

        XLWorkbook = Application.Workbooks.Open(Filename)
        With XLWorkbook

            ' Names are matched exactly. If no name matches, xlCell stays Nothing, and reading its
            ' columns fails into the error handler.
            For countvar = 1 To .Names.Count
                If .Names.Item(countvar).Name = RangeName Then
                    xlCell = .Names.Item(countvar).RefersToRange
                    Exit For
                End If
            Next
        End With
        'gets the columns and rows
        colCount = xlCell.Columns.Count
        rowCount = xlCell.Rows.Count
        XrDesignPanel1.ExecCommand(CType(1, ReportCommand))

        Dim xRreport As XtraReport = XrDesignPanel1.Report
        Dim modelTable As XRTable = New XRTable
        modelTable.WidthF = 600
        Dim height As Single = 0

        'this actually sets up this table object
        modelTable.BeginInit()
        For rowVar As Integer = 1 To rowCount
            Dim row As XRTableRow = New XRTableRow()
            row.Name = "Row" + rowVar.ToString()
            row.CanGrow = False
            ' Excel row height is scaled by a fixed factor. For example, a 15-point row becomes
            ' about 20.83.
            row.HeightF = xlCell.Cells(rowVar, 1).height * 1.3888888888888888
            ' The row heights are summed so the whole table can be given a total HeightF after the
            ' loop.
            height = height + row.HeightF

            'now each cell with a formatting catch
            For colVar As Integer = 1 To colCount
                'each cell, specifically the widths.

                If xlCell.Cells(rowVar, colVar).value Is Nothing And row.Cells.Count > 0 And (ColorTranslator.FromWin32(xlCell.Cells(rowVar, colVar).interior.color).ToArgb() = Color.White.ToArgb() Or xlCell.Cells(rowVar, colVar).interior.color Is Nothing) And Not (xlCell.Cells(rowVar, colVar).borders(Excel.XlBordersIndex.xlEdgeTop).linestyle <> -4142 And xlCell.Cells(rowVar, colVar).borders(Excel.XlBordersIndex.xlEdgeBottom).linestyle <> -4142 And xlCell.Cells(rowVar, colVar).borders(Excel.XlBordersIndex.xlEdgeLeft).linestyle <> -4142) Then
                    ' An empty cell is not given its own table cell when all of these hold: the
                    ' row already has a cell, the cell's fill is white or none, and its top,
                    ' bottom and left borders are not all set to a line style other than -4142.
                    ' Its width is added to the previous table cell instead. For example, an empty
                    ' 30-wide cell after a 40-wide cell gives one cell of width 80 + 60 = 140.
                    row.Cells(row.Cells.Count - 1).WidthF = row.Cells(row.Cells.Count - 1).WidthF + xlCell.Cells(rowVar, colVar).width * 2
                Else
                    'cell.Tag can hold excel formula

                    Dim cell As XRTableCell = New XRTableCell()
                    ' The A1 address has its dollar signs removed, so "$B$3" becomes the name
                    ' "B3".
                    cell.Name = Replace(xlCell.Cells(rowVar, colVar).address(Excel.XlReferenceStyle.xlA1), "$", "")
                    cell.Text = xlCell.Cells(rowVar, colVar).value
                    ' The formula is kept in Tag so the cell can still refer back to its Excel
                    ' source.
                    cell.Tag = xlCell.Cells(rowVar, colVar).formula
                    ' Excel widths are doubled, which matches the widths added when empty cells
                    ' are merged above.
                    cell.WidthF = xlCell.Cells(rowVar, colVar).width * 2
                    ' The border flags are summed: top 2, bottom 8, left 1, right 4. The top test
                    ' assigns rather than adds, so it starts the sum. A cell with top and bottom
                    ' borders gets 10.
                    If xlCell.Cells(rowVar, colVar).borders(Excel.XlBordersIndex.xlEdgeTop).linestyle <> -4142 Then cell.Borders = 2
                    If xlCell.Cells(rowVar, colVar).borders(Excel.XlBordersIndex.xlEdgeBottom).linestyle <> -4142 Then cell.Borders = cell.Borders + 8
                    If xlCell.Cells(rowVar, colVar).borders(Excel.XlBordersIndex.xlEdgeLeft).linestyle <> -4142 Then cell.Borders = cell.Borders + 1
                    If xlCell.Cells(rowVar, colVar).borders(Excel.XlBordersIndex.xlEdgeRight).linestyle <> -4142 Then cell.Borders = cell.Borders + 4
                    cell.BackColor = ColorTranslator.FromWin32(xlCell.Cells(rowVar, colVar).interior.color)
                    cell.ForeColor = ColorTranslator.FromWin32(xlCell.Cells(rowVar, colVar).font.color)
                    'format text font align
                    If xlCell.Cells(rowVar, colVar).horizontalalignment = Excel.XlHAlign.xlHAlignLeft Then cell.TextAlignment = TextAlignment.MiddleLeft
                    If xlCell.Cells(rowVar, colVar).horizontalalignment = Excel.XlHAlign.xlHAlignRight Then cell.TextAlignment = TextAlignment.MiddleRight
                    If xlCell.Cells(rowVar, colVar).horizontalalignment = Excel.XlHAlign.xlHAlignCenter Then cell.TextAlignment = TextAlignment.MiddleCenter
                    'format the font
                    Dim cellFontStyle As FontStyle = Nothing
                    ' The style starts as Bold or as none, and Italic and Underline are added as
                    ' flags. Bold plus Italic gives 3.
                    If xlCell.Cells(rowVar, colVar).font.bold = True Then cellFontStyle = FontStyle.Bold
                    If xlCell.Cells(rowVar, colVar).font.italic = True Then cellFontStyle += FontStyle.Italic
                    If xlCell.Cells(rowVar, colVar).font.underline = True Then cellFontStyle += FontStyle.Underline
                    ' The font size is taken in points, matching Excel's font size.
                    cell.Font = New Drawing.Font(xlCell.Cells(rowVar, colVar).font.name.ToString, xlCell.Cells(rowVar, colVar).font.size, cellFontStyle, GraphicsUnit.Point)
                    row.Cells.Add(cell)
                End If
            Next
            modelTable.Rows.Add(row)
        Next
        modelTable.HeightF = height

        modelTable.EndInit()
        ' The table goes into the band named "Detail", so the report must have one.
        xRreport.Bands("Detail").Controls.Add(modelTable)
        XrDesignPanel1.Refresh()


        '*************** Temporary workaround
        '(because the report.Bands.[0].Controls.Add() command doesn't wok well for YRTable object)
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        XrDesignPanel1.Report.SaveLayout(stream)
        ' The stream is rewound so OpenReport reads the saved layout from its start.
        stream.Position = 0
        XrDesignPanel1.OpenReport(stream)




        ' COM references are dropped and the workbook is closed without saving, so the source file
        ' is left unchanged.
        xlCell = Nothing
        XLWorkbook.Close(SaveChanges:=False)
        XLWorkbook = Nothing
        Application.Quit()
        Application = Nothing
        GC.Collect()

        Exit Sub
Err_Sub_Execute:
        ' Any failure ends the import here, shows the error text and closes Excel.
        MsgBox(Err.Description, vbCritical, "ERROR")
        ' Clearing the active error lets Resume Next apply during cleanup. Each cleanup step
        ' checks for Nothing, because the failure may come before Excel or the workbook exists.
        On Error GoTo -1
        On Error Resume Next
        xlCell = Nothing
        If XLWorkbook IsNot Nothing Then XLWorkbook.Close(SaveChanges:=False)
        XLWorkbook = Nothing
        If Application IsNot Nothing Then Application.Quit()
        Application = Nothing
        GC.Collect()
    End Sub

    Private Sub BarButtonIncreaseFont_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonIncreaseFont.ItemClick
        ChangeFontSize(Factor:=1.1) ' Increase by 10%
    End Sub

    Private Sub BarButtonDecreaseFont_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonDecreaseFont.ItemClick
        ChangeFontSize(Factor:=0.9) ' Decrease by 10%
    End Sub

    ''' <summary>
    ''' Each font is rebuilt at Size times Factor with the same family and style. Presses compound:
    ''' 10 points becomes 11, then 12.1, and a decrease after one increase gives 9.9, not 10.
    ''' </summary>
    Private Function ChangeFontSize(ByVal Factor As Single)
        Dim Report As XtraReport = XrDesignPanel1.Report
        For Each Band As Band In Report.Bands
            For Each Control As XRControl In Band
                ' Table cells carry their own fonts from the import, so each cell is scaled rather
                ' than the table itself.
                If TypeOf Control Is XRTable Then
                    Dim TableControl As XRTable = CType(Control, XRTable)
                    For Each TRow As XRTableRow In TableControl
                        For Each TCell As XRTableCell In TRow
                            TCell.Font = New Drawing.Font(TCell.Font.FontFamily, TCell.Font.Size * Factor, TCell.Font.Style, GraphicsUnit.Point)
                        Next
                    Next
                Else
                    ' Only controls placed directly in a band are reached. Controls nested inside
                    ' other controls are not scaled.
                    Control.Font = New Drawing.Font(Control.Font.FontFamily, Control.Font.Size * Factor, Control.Font.Style, GraphicsUnit.Point)
                End If
            Next
        Next
        ' The designer is refreshed so the new sizes show at once.
        XrDesignPanel1.Refresh()
    End Function

End Class
