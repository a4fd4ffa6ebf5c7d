' Stands in for Microsoft Excel's COM automation (Excel.Application and Microsoft.Office.Interop.Excel): opens .xlsx
' workbooks through ClosedXML and gives their defined names, ranges, cell values and cell formats as Excel does.
Imports System.Drawing
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlBordersIndex
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
    End Enum
    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum
    Public Enum XlReferenceStyle
        xlA1 = 1
    End Enum

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Public Sub Quit()
            For Each Book As Workbook In Workbooks.Opened.ToList()
                Book.Close()
            Next
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly Opened As New List(Of Workbook)
        Public Function Open(ByVal Filename As String) As Workbook
            Open = New Workbook(New XLWorkbook(Filename), Me)
            Opened.Add(Open)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly Book As XLWorkbook, Owner As Workbooks
        Public ReadOnly Property Names As New Names
        Friend Sub New(ByVal Book As XLWorkbook, ByVal Owner As Workbooks)
            Me.Book = Book
            Me.Owner = Owner
            Names.Items.AddRange(Book.DefinedNames)
            For Each Sheet As IXLWorksheet In Book.Worksheets
                Names.Items.AddRange(Sheet.DefinedNames)
            Next
        End Sub
        Public Sub Close(Optional ByVal SaveChanges As Boolean = False)
            If SaveChanges Then Book.Save()
            Book.Dispose()
            Owner.Opened.Remove(Me)
        End Sub
    End Class

    ''' <summary>The workbook's defined names, 1-based as in Excel.</summary>
    Public Class Names
        Friend ReadOnly Items As New List(Of IXLDefinedName)
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Function Item(ByVal Index As Integer) As Name
            Return New Name(Items(Index - 1))
        End Function
    End Class

    Public Class Name
        Private ReadOnly Defined As IXLDefinedName
        Friend Sub New(ByVal Defined As IXLDefinedName)
            Me.Defined = Defined
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return Defined.Name
            End Get
        End Property
        Public ReadOnly Property RefersToRange As Range
            Get
                Return New Range(Defined.Ranges.First())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A block of cells. Rows and Columns count rows and columns; Cells(row, col) is one cell (1-based within the
    ''' range) whose value, formula, size and format are read from its top-left cell as Excel gives them.
    ''' </summary>
    Public Class Range
        Private ReadOnly Cells_ As IXLRange, CountOf As String
        Friend Sub New(ByVal Cells As IXLRange, Optional ByVal CountOf As String = "")
            Cells_ = Cells
            Me.CountOf = CountOf
        End Sub
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Cells_, "Columns")
            End Get
        End Property
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Cells_, "Rows")
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Select Case CountOf
                    Case "Columns" : Return Cells_.ColumnCount()
                    Case "Rows" : Return Cells_.RowCount()
                    Case Else : Return Cells_.ColumnCount() * Cells_.RowCount()
                End Select
            End Get
        End Property
        Public ReadOnly Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Range
            Get
                Return New Range(Cells_.Cell(Row, Column).AsRange())
            End Get
        End Property

        Private ReadOnly Property Cell As IXLCell
            Get
                Return Cells_.FirstCell()
            End Get
        End Property
        Public ReadOnly Property Value As Object
            Get
                Dim V As XLCellValue = Cell.Value
                Select Case V.Type
                    Case XLDataType.Blank : Return Nothing
                    Case XLDataType.Number : Return V.GetNumber()
                    Case XLDataType.Boolean : Return V.GetBoolean()
                    Case XLDataType.DateTime : Return V.GetDateTime()
                    Case Else : Return V.ToString()
                End Select
            End Get
        End Property
        ''' <summary>The formula with its leading "=", or else the value as text.</summary>
        Public ReadOnly Property Formula As String
            Get
                If Cell.HasFormula Then Return "=" & Cell.FormulaA1.TrimStart("="c)
                Return Cell.Value.ToString()
            End Get
        End Property
        Public Function Address(Optional ByVal RowAbsolute As Object = Nothing, Optional ByVal ColumnAbsolute As Object = Nothing, Optional ByVal ReferenceStyle As Object = Nothing) As String
            If Count = 1 Then Return Cell.Address.ToStringFixed()
            Return Cells_.RangeAddress.ToStringFixed()
        End Function
        ''' <summary>Points. A column of w characters is 7w + 5 pixels (7-pixel digits of the default font), 3/4 pt each.</summary>
        Public ReadOnly Property Width As Double
            Get
                Return Cells_.Columns().Sum(Function(C) Math.Round(C.WorksheetColumn().Width * 7 + 5) * 0.75)
            End Get
        End Property
        Public ReadOnly Property Height As Double
            Get
                Return Cells_.Rows().Sum(Function(R) R.WorksheetRow().Height)
            End Get
        End Property
        Public ReadOnly Property Interior As Interior
            Get
                Dim Fill As IXLFill = Cell.Style.Fill
                Return New Interior With {.Color = If(Fill.PatternType = XLFillPatternValues.None, &HFFFFFF, Win32(Fill.BackgroundColor, &HFFFFFF))}
            End Get
        End Property
        Public ReadOnly Property Font As Font
            Get
                Dim F As IXLFont = Cell.Style.Font
                Return New Font With {.Name = F.FontName, .Size = F.FontSize, .Bold = F.Bold, .Italic = F.Italic, .Color = Win32(F.FontColor, 0),
                                      .Underline = If(F.Underline = XLFontUnderlineValues.None, -4142, If(F.Underline = XLFontUnderlineValues.Double, -4119, 2))}
            End Get
        End Property
        Public ReadOnly Property Borders(ByVal Index As XlBordersIndex) As Border
            Get
                Dim B As IXLBorder = Cell.Style.Border
                Dim Style As XLBorderStyleValues = {B.LeftBorder, B.TopBorder, B.BottomBorder, B.RightBorder}(Index - XlBordersIndex.xlEdgeLeft)
                Return New Border With {.LineStyle = If(Style = XLBorderStyleValues.None, -4142, 1)}
            End Get
        End Property
        ''' <summary>Excel's xlHAlign values; 1 (general) where the cell sets none.</summary>
        Public ReadOnly Property HorizontalAlignment As Integer
            Get
                Select Case Cell.Style.Alignment.Horizontal
                    Case XLAlignmentHorizontalValues.Left : Return XlHAlign.xlHAlignLeft
                    Case XLAlignmentHorizontalValues.Right : Return XlHAlign.xlHAlignRight
                    Case XLAlignmentHorizontalValues.Center : Return XlHAlign.xlHAlignCenter
                    Case Else : Return 1
                End Select
            End Get
        End Property

        ''' <summary>A colour as Excel gives it, BGR; theme colours are not resolved and give the default.</summary>
        Private Shared Function Win32(ByVal C As XLColor, ByVal DefaultColor As Integer) As Integer
            If C Is Nothing OrElse C.ColorType = XLColorType.Theme Then Return DefaultColor
            Return ColorTranslator.ToWin32(C.Color)
        End Function
    End Class

    Public Class Interior
        Public Property Color As Integer
    End Class
    Public Class Font
        Public Property Name As String
        Public Property Size As Double
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property Underline As Integer
        Public Property Color As Integer
    End Class
    Public Class Border
        Public Property LineStyle As Integer
    End Class

End Namespace
