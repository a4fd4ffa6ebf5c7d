' Stands in for the Jet/ACE Excel driver behind System.Data.OleDb (not on Mono): each worksheet of an .xlsx workbook,
' read through ClosedXML, becomes a table "<sheet>$" of the connection's in-memory SQLite database.
Imports ClosedXML.Excel
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module ExcelSheets

        ''' <summary>
        ''' Copies the used range of every sheet into a table: with a header row its cells name the columns, else
        ''' (HDR=NO) they are F1, F2, ... A column of numbers only is double, of dates only datetime, else text.
        ''' </summary>
        Friend Sub Load(ByVal file As String, ByVal header As Boolean, ByVal c As SqliteConnection)
            Using wb As New XLWorkbook(file)
                For Each ws As IXLWorksheet In wb.Worksheets
                    Dim used = ws.RangeUsed()
                    If used Is Nothing Then Continue For
                    Dim rows = used.Rows().Skip(If(header, 1, 0)).ToList()
                    Dim cols As New List(Of String)
                    For c1 As Integer = 1 To used.ColumnCount()
                        Dim i = c1
                        Dim name = If(header, used.Cell(1, i).GetString(), "")
                        Dim cells = rows.Select(Function(r) r.Cell(i)).Where(Function(x) Not x.IsEmpty()).ToList()
                        Dim type = If(cells.Count > 0 AndAlso cells.All(Function(x) x.DataType = XLDataType.Number), "double",
                                   If(cells.Count > 0 AndAlso cells.All(Function(x) x.DataType = XLDataType.DateTime), "datetime", "text"))
                        cols.Add(Quote(If(name = "", "F" & i, name)) & " " & type)
                    Next
                    Dim table = Quote(ws.Name & "$")
                    Using cmd As New SqliteCommand("CREATE TABLE " & table & " (" & String.Join(", ", cols) & ")", c)
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "INSERT INTO " & table & " VALUES (" & String.Join(", ", cols.Select(Function(x) "?")) & ")"
                        For Each r In rows
                            cmd.Parameters.Clear()
                            For i As Integer = 1 To cols.Count
                                Dim v = r.Cell(i).Value
                                cmd.Parameters.AddWithValue(Nothing, If(v.IsBlank, DBNull.Value, If(v.IsNumber, v.GetNumber(), If(v.IsDateTime, v.GetDateTime(), CObj(r.Cell(i).GetFormattedString())))))
                            Next
                            cmd.ExecuteNonQuery()
                        Next
                    End Using
                Next
            End Using
        End Sub

        Private Function Quote(ByVal name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

    End Module

End Namespace
