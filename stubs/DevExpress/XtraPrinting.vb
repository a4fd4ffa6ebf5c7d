' Stands in for the DevExpress printing system (DevExpress.XtraPrinting): export options, the printing system's
' command settings and StartPrint event, and the output of a rendered report (a list of lines of cells): pages drawn
' with System.Drawing for preview, print and images, and the file formats in their plainest valid form.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraPrinting

    ''' <summary>
    ''' Only None and All exist here, while DevExpress's CommandVisibility also has Toolbar and Menu
    ''' values that show a command in just one of those places.
    ''' </summary>
    Public Enum CommandVisibility
        None
        All
    End Enum
    ''' <summary>
    ''' DevExpress also has a SingleFilePageByPage HTML mode, which this stub lacks.
    ''' </summary>
    Public Enum HtmlExportMode
        SingleFile
        DifferentFiles
    End Enum
    ''' <summary>
    ''' This stub has only one of DevExpress's image export modes, and its image export never reads
    ''' ExportMode: the chosen pages always go into one stacked image.
    ''' </summary>
    Public Enum ImageExportMode
        SingleFilePageByPage
    End Enum
    ''' <summary>
    ''' Only High is defined here, where DevExpress offers several JPEG quality levels. This stub's
    ''' PDF writer embeds no images and never reads the setting.
    ''' </summary>
    Public Enum PdfJpegImageQuality
        High
    End Enum
    ''' <summary>Commands are given by number only (CType(n, PrintingSystemCommand)).</summary>
    Public Enum PrintingSystemCommand
        None
    End Enum
    ''' <summary>
    ''' Only three middle-row alignments are defined here, where DevExpress also has top and bottom
    ''' rows and justified variants.
    ''' </summary>
    Public Enum TextAlignment
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum

    Public Class HtmlExportOptions
        Public Property ExportMode As HtmlExportMode
    End Class

    Public Class ImageExportOptions
        Public Property ExportMode As ImageExportMode
        Public Property Resolution As Integer = 96
    End Class

    Public Class PdfDocumentOptions
        Public Property Application As String = ""
        Public Property Subject As String = ""
        Public Property Title As String = ""
    End Class

    Public Class PdfPasswordSecurityOptions
        Public Property OpenPassword As String = ""
    End Class

    Public Class PdfExportOptions
        ''' <summary>
        ''' This stub's PDF writer never reads Compressed, unlike DevExpress, which compresses the
        ''' output when it is set.
        ''' </summary>
        Public Property Compressed As Boolean
        Public Property ImageQuality As PdfJpegImageQuality
        Public ReadOnly Property DocumentOptions As New PdfDocumentOptions
        Public ReadOnly Property PasswordSecurityOptions As New PdfPasswordSecurityOptions
    End Class

    Public Class ExportOptions
        Public ReadOnly Property Html As New HtmlExportOptions
        Public ReadOnly Property Image As New ImageExportOptions
        Public ReadOnly Property Pdf As New PdfExportOptions
    End Class

    Public Class PrintDocumentEventArgs
        Inherits PrintEventArgs
        Public ReadOnly Property PrintDocument As PrintDocument
        Public Sub New(ByVal document As PrintDocument)
            PrintDocument = document
        End Sub
    End Class

    ''' <summary>Keeps the visibility set for each preview command and hides the open preview's button for it;
    ''' StartPrint is raised when a report prints or is drawn to an image.</summary>
    Public Class PrintingSystem
        Inherits Component
        Implements ISupportInitialize
        Friend ReadOnly CommandVisibilities As New Dictionary(Of PrintingSystemCommand, CommandVisibility)
        Friend ReadOnly Buttons As New Dictionary(Of PrintingSystemCommand, ToolStripItem)
        Public Event StartPrint(ByVal sender As Object, ByVal e As PrintDocumentEventArgs)

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub SetCommandVisibility(ByVal command As PrintingSystemCommand, ByVal visibility As CommandVisibility)
            CommandVisibilities(command) = visibility
            If Buttons.ContainsKey(command) Then Buttons(command).Visible = visibility <> CommandVisibility.None
        End Sub
        Friend Sub RaiseStartPrint(ByVal document As PrintDocument)
            RaiseEvent StartPrint(Me, New PrintDocumentEventArgs(document))
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A rendered report: its lines of cells, laid out on letter-size pages (units of 1/100 inch).</summary>
    Friend Class Output
        Private ReadOnly Lines As List(Of String())
        Private Const PerPage As Integer = 48, PageW As Integer = 850, PageH As Integer = 1100, Margin As Integer = 50, LineH As Integer = 20

        Public Sub New(ByVal lines As List(Of String()))
            Me.Lines = lines
        End Sub

        Public ReadOnly Property Pages As Integer
            Get
                Return Math.Max(1, (Lines.Count + PerPage - 1) \ PerPage)
            End Get
        End Property

        Private Function PageLines(ByVal page As Integer) As IEnumerable(Of String())
            Return Lines.Skip(page * PerPage).Take(PerPage)
        End Function

        ''' <summary>Draws a page: a line of one cell (a title) in bold, the others in equal columns.</summary>
        Public Sub Draw(ByVal g As Graphics, ByVal page As Integer)
            Dim cols As Integer = Math.Max(1, Lines.Select(Function(l) l.Length).DefaultIfEmpty(1).Max())
            Dim w As Single = (PageW - 2 * Margin) / cols, y As Single = Margin
            Using f As New Font("Arial", 9), b As New Font("Arial", 11, FontStyle.Bold), sf As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip}
                For Each l In PageLines(page)
                    For i As Integer = 0 To l.Length - 1
                        g.DrawString(l(i), If(l.Length = 1, b, f), Brushes.Black, New RectangleF(Margin + i * w, y, If(l.Length = 1, PageW - 2 * Margin, w - 4), LineH), sf)
                    Next
                    y += LineH
                Next
            End Using
        End Sub

        Public Function Bitmap(ByVal first As Integer, ByVal last As Integer, ByVal dpi As Integer) As Bitmap
            Dim scale As Single = dpi / 100.0F
            Dim bmp As New Bitmap(CInt(PageW * scale), CInt(PageH * scale * (last - first + 1)))
            bmp.SetResolution(dpi, dpi)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.ScaleTransform(scale, scale)
                For p As Integer = first To last
                    Draw(g, p)
                    g.TranslateTransform(0, PageH)
                Next
            End Using
            Return bmp
        End Function

        ''' <summary>Prints through System.Drawing.Printing, on the named printer or the one chosen in a print dialog;
        ''' StartPrint may narrow the pages through the document's FromPage/ToPage.</summary>
        Public Sub Print(ByVal ps As PrintingSystem, ByVal printerName As String, ByVal dialog As Boolean)
            Using d As New PrintDocument
                If printerName <> "" Then d.PrinterSettings.PrinterName = printerName
                If dialog Then
                    Using dlg As New PrintDialog With {.Document = d, .AllowSomePages = True, .UseEXDialog = True}
                        If dlg.ShowDialog() <> DialogResult.OK Then Return
                    End Using
                End If
                Dim page, last As Integer
                AddHandler d.BeginPrint, Sub()
                                             ps.RaiseStartPrint(d)
                                             page = Math.Max(d.PrinterSettings.FromPage, 1) - 1
                                             last = If(d.PrinterSettings.ToPage > 0, Math.Min(d.PrinterSettings.ToPage, Pages), Pages) - 1
                                         End Sub
                AddHandler d.PrintPage, Sub(s, e)
                                            ' The page's hundredths of an inch drawn as points at 72/100: Mono's print Graphics (PageUnit
                                            ' Display) places and sizes text as if in points.
                                            e.Graphics.PageUnit = GraphicsUnit.Point
                                            e.Graphics.ScaleTransform(0.72F, 0.72F)
                                            Draw(e.Graphics, page)
                                            page += 1
                                            e.HasMorePages = page <= last
                                        End Sub
                d.Print()
            End Using
        End Sub

        ''' <summary>All pages (or those StartPrint leaves) in one image, one below the other (TIFF too) at the options'
        ''' resolution. Mono's GDI+ has no EMF/WMF encoder: those files get PNG data.</summary>
        Public Sub Image(ByVal path As String, ByVal format As Imaging.ImageFormat, ByVal opt As ImageExportOptions, ByVal ps As PrintingSystem)
            Dim d As New PrintDocument
            ps.RaiseStartPrint(d)
            Dim first As Integer = Math.Max(d.PrinterSettings.FromPage, 1) - 1
            Dim last As Integer = If(d.PrinterSettings.ToPage > 0, Math.Min(d.PrinterSettings.ToPage, Pages), Pages) - 1
            Using bmp As Bitmap = Bitmap(first, last, opt.Resolution)
                Dim canEncode As Boolean = Imaging.ImageCodecInfo.GetImageEncoders().Any(Function(c) c.FormatID = format.Guid)
                Using f As New FileStream(path, FileMode.Create)
                    bmp.Save(f, If(canEncode, format, Imaging.ImageFormat.Png))
                End Using
            End Using
        End Sub

        Public Sub Csv(ByVal path As String)
            File.WriteAllLines(path, From l In Lines Select String.Join(",", From c In l Select If(c.IndexOfAny(",""" & vbCrLf) >= 0, """" & c.Replace("""", """""") & """", c)))
        End Sub

        Public Sub Text(ByVal path As String)
            File.WriteAllLines(path, From l In Lines Select String.Join(vbTab, l))
        End Sub

        Public Sub Rtf(ByVal path As String)
            Dim esc = Function(c As String) String.Concat(From ch In c Select If(AscW(ch) > 127, "\u" & AscW(ch) & "?", If("\{}".Contains(ch), "\" & ch, CStr(ch))))
            File.WriteAllText(path, "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\fs18" & vbCrLf & String.Concat(From l In Lines Select String.Join("\tab ", l.Select(esc)) & "\par" & vbCrLf) & "}", Encoding.ASCII)
        End Sub

        Private Function HtmlTable(ByVal rows As IEnumerable(Of String())) As XElement
            Return New XElement("table", New XAttribute("border", 1), From l In rows Select New XElement("tr", From c In l Select New XElement("td", c)))
        End Function

        Private Function HtmlPage(ByVal body As IEnumerable(Of XElement)) As String
            Return "<!DOCTYPE html>" & vbCrLf & New XElement("html", New XElement("head", New XElement("meta", New XAttribute("charset", "utf-8")), New XElement("title", If(Lines.Count > 0, Lines(0)(0), ""))), New XElement("body", body)).ToString
        End Function

        ''' <summary>One file, or with DifferentFiles one file per page: the first at the path, with links to the
        ''' others, named &lt;name&gt;&lt;page&gt;.htm beside it.</summary>
        Public Sub Html(ByVal path As String, ByVal mode As HtmlExportMode)
            If mode = HtmlExportMode.SingleFile Then File.WriteAllText(path, HtmlPage({HtmlTable(Lines)})) : Return
            Dim name = Function(p As Integer) If(p = 0, IO.Path.GetFileName(path), IO.Path.GetFileNameWithoutExtension(path) & (p + 1) & IO.Path.GetExtension(path))
            For p As Integer = 0 To Pages - 1
                File.WriteAllText(IO.Path.Combine(IO.Path.GetDirectoryName(IO.Path.GetFullPath(path)), name(p)),
                                  HtmlPage({HtmlTable(PageLines(p)), New XElement("p", From i In Enumerable.Range(0, Pages) Select New XElement("a", New XAttribute("href", name(i)), " " & (i + 1) & " "))}))
            Next
        End Sub

        Public Sub Mht(ByVal path As String)
            File.WriteAllText(path, "MIME-Version: 1.0" & vbCrLf & "Content-Type: multipart/related; boundary=""report""; type=""text/html""" & vbCrLf & vbCrLf &
                              "--report" & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf & "Content-Transfer-Encoding: 8bit" & vbCrLf &
                              "Content-Location: report.htm" & vbCrLf & vbCrLf & HtmlPage({HtmlTable(Lines)}) & vbCrLf & "--report--" & vbCrLf)
        End Sub

        ''' <summary>XLS as an Excel 2003 XML workbook (SpreadsheetML), which Excel opens from a .xls file.</summary>
        Public Sub Xls(ByVal path As String)
            Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim doc As New XDocument(New XProcessingInstruction("mso-application", "progid=""Excel.Sheet"""),
                                     New XElement(ss + "Workbook", New XAttribute(XNamespace.Xmlns + "ss", ss.NamespaceName),
                                                  New XElement(ss + "Worksheet", New XAttribute(ss + "Name", "Report"),
                                                               New XElement(ss + "Table", From l In Lines Select New XElement(ss + "Row", From c In l Select New XElement(ss + "Cell", New XElement(ss + "Data", New XAttribute(ss + "Type", "String"), c)))))))
            doc.Save(path)
        End Sub

        Public Sub Xlsx(ByVal path As String)
            Using wb As New ClosedXML.Excel.XLWorkbook
                Dim ws = wb.Worksheets.Add("Report")
                For r As Integer = 0 To Lines.Count - 1
                    For c As Integer = 0 To Lines(r).Length - 1
                        ws.Cell(r + 1, c + 1).Value = Lines(r)(c)
                    Next
                Next
                wb.SaveAs(path)
            End Using
        End Sub

        ''' <summary>A PDF of its own: standard Helvetica text (WinAnsi), content streams left uncompressed; an open
        ''' password encrypts it with the standard security handler (RC4, 40-bit, revision 2).</summary>
        Public Sub Pdf(ByVal path As String, ByVal opt As PdfExportOptions)
            Dim enc As Encoding = Encoding.GetEncoding(1252), buf As New MemoryStream, offsets As New List(Of Long)
            Dim pwd As String = opt.PasswordSecurityOptions.OpenPassword, id() As Byte = Guid.NewGuid().ToByteArray(), key() As Byte = Nothing
            Dim pad() As Byte = {&H28, &HBF, &H4E, &H5E, &H4E, &H75, &H8A, &H41, &H64, &H0, &H4E, &H56, &HFF, &HFA, &H1, &H8, &H2E, &H2E, &H0, &HB6, &HD0, &H68, &H3E, &H80, &H2F, &HC, &HA9, &HFE, &H64, &H53, &H69, &H7A}
            Dim md5 = Function(b As IEnumerable(Of Byte)) Security.Cryptography.MD5.Create().ComputeHash(b.ToArray())
            Dim crypt = Function(n As Integer, data() As Byte) If(key Is Nothing, data, Rc4(md5(key.Concat({CByte(n And 255), CByte((n >> 8) And 255), CByte(n >> 16), 0, 0})).Take(10).ToArray(), data))
            Dim str = Function(n As Integer, s As String) "<" & BitConverter.ToString(crypt(n, enc.GetBytes(s))).Replace("-", "") & ">"
            Dim add = Sub(body As Byte())
                          offsets.Add(buf.Length)
                          Dim head() As Byte = enc.GetBytes(offsets.Count & " 0 obj" & vbLf)
                          buf.Write(head, 0, head.Length) : buf.Write(body, 0, body.Length)
                          Dim tail() As Byte = enc.GetBytes(vbLf & "endobj" & vbLf)
                          buf.Write(tail, 0, tail.Length)
                      End Sub
            Dim stream = Function(n As Integer, content As String) As Byte()
                             Dim data() As Byte = crypt(n, enc.GetBytes(content))
                             Return enc.GetBytes("<< /Length " & data.Length & " >>" & vbLf & "stream" & vbLf).Concat(data).Concat(enc.GetBytes(vbLf & "endstream")).ToArray()
                         End Function
            Dim header() As Byte = enc.GetBytes("%PDF-1.4" & vbLf)
            buf.Write(header, 0, header.Length)
            Dim encryptDict As String = ""
            If pwd <> "" Then
                ' The owner password is the open password; P -4 allows everything.
                Dim pw() As Byte = enc.GetBytes(pwd).Concat(pad).Take(32).ToArray()
                Dim o() As Byte = Rc4(md5(pw).Take(5).ToArray(), pw)
                key = md5(pw.Concat(o).Concat({&HFC, &HFF, &HFF, &HFF}).Concat(id)).Take(5).ToArray()
                encryptDict = "<< /Filter /Standard /V 1 /R 2 /O <" & BitConverter.ToString(o).Replace("-", "") & "> /U <" & BitConverter.ToString(Rc4(key, pad)).Replace("-", "") & "> /P -4 >>"
            End If
            Dim kids As String = String.Join(" ", From p In Enumerable.Range(0, Pages) Select (4 + 2 * p) & " 0 R")
            add(enc.GetBytes("<< /Type /Catalog /Pages 2 0 R >>"))
            add(enc.GetBytes("<< /Type /Pages /Kids [" & kids & "] /Count " & Pages & " >>"))
            add(enc.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"))
            Dim cols As Integer = Math.Max(1, Lines.Select(Function(l) l.Length).DefaultIfEmpty(1).Max())
            For p As Integer = 0 To Pages - 1
                add(enc.GetBytes("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * p) & " 0 R >>"))
                Dim c As New StringBuilder, y As Integer = 792 - 36
                For Each l In PageLines(p)
                    For i As Integer = 0 To l.Length - 1
                        c.AppendFormat("BT /F1 {0} Tf {1} {2} Td ({3}) Tj ET" & vbLf, If(l.Length = 1, 11, 8), 36 + i * (540 \ cols), y, l(i).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)"))
                    Next
                    y -= 14
                Next
                add(stream(offsets.Count + 1, c.ToString()))
            Next
            If encryptDict <> "" Then add(enc.GetBytes(encryptDict)) : encryptDict = " /Encrypt " & offsets.Count & " 0 R"
            Dim info As Integer = offsets.Count + 1
            add(enc.GetBytes("<< /Title " & str(info, opt.DocumentOptions.Title) & " /Subject " & str(info, opt.DocumentOptions.Subject) & " /Creator " & str(info, opt.DocumentOptions.Application) & " >>"))
            Dim xref As Long = buf.Length
            Dim idHex As String = BitConverter.ToString(id).Replace("-", "")
            Dim trailer() As Byte = enc.GetBytes("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf & String.Concat(From o In offsets Select o.ToString("0000000000") & " 00000 n " & vbLf) &
                                                 "trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R /Info " & info & " 0 R" & encryptDict & " /ID [<" & idHex & "> <" & idHex & ">] >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            buf.Write(trailer, 0, trailer.Length)
            File.WriteAllBytes(path, buf.ToArray())
        End Sub

        Private Shared Function Rc4(ByVal key() As Byte, ByVal data() As Byte) As Byte()
            Dim s() As Byte = Enumerable.Range(0, 256).Select(Function(i) CByte(i)).ToArray(), j As Integer = 0, r(data.Length - 1) As Byte
            For i As Integer = 0 To 255
                j = (j + s(i) + key(i Mod key.Length)) And 255
                Dim t As Byte = s(i) : s(i) = s(j) : s(j) = t
            Next
            Dim a As Integer = 0, b As Integer = 0
            For k As Integer = 0 To data.Length - 1
                a = (a + 1) And 255 : b = (b + s(a)) And 255
                Dim t As Byte = s(a) : s(a) = s(b) : s(b) = t
                r(k) = data(k) Xor s((CInt(s(a)) + s(b)) And 255)
            Next
            Return r
        End Function
    End Class

    ''' <summary>The preview window: the pages drawn one at a time, with buttons for the printing system's commands
    ''' (print dialog 27, quick print 29, previous page 36, next page 31, export 42) that SetCommandVisibility hides.</summary>
    Friend Class PreviewForm
        Inherits Form
        Private ReadOnly Output As Output
        Private ReadOnly Page As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize}
        Private ReadOnly Status As New ToolStripLabel
        Private Current As Integer

        Public Sub New(ByVal report As XtraReport, ByVal output As Output)
            Me.Output = output
            Text = "Print Preview" & If(report.Name <> "", " - " & report.Name, "")
            Size = New Size(900, 760)
            Dim bar As New ToolStrip
            Dim add = Sub(caption As String, command As Integer, click As Action)
                          Dim b As New ToolStripButton(caption)
                          AddHandler b.Click, Sub()
                                                  Try
                                                      click()
                                                  Catch ex As Exception
                                                      MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                  End Try
                                              End Sub
                          bar.Items.Add(b)
                          report.PrintingSystem.Buttons(command) = b
                      End Sub
            add("Print...", 27, AddressOf report.PrintDialog)
            add("Quick Print", 29, Sub() report.Print())
            add("< Previous", 36, Sub() ShowPage(Current - 1))
            add("Next >", 31, Sub() ShowPage(Current + 1))
            add("Export...", 42, Sub() Export(report))
            bar.Items.Add(Status)
            Dim view As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
            view.Controls.Add(Page)
            Controls.Add(view)
            Controls.Add(bar)
            ShowPage(0)
        End Sub

        Private Sub ShowPage(ByVal p As Integer)
            Current = Math.Max(0, Math.Min(p, Output.Pages - 1))
            If Page.Image IsNot Nothing Then Page.Image.Dispose()
            Page.Image = Output.Bitmap(Current, Current, 96)
            Status.Text = "Page " & (Current + 1) & " of " & Output.Pages
        End Sub

        Private Sub Export(ByVal report As XtraReport)
            ' Only seven formats are offered, where the DevExpress preview's export also covers
            ' formats such as XLS, MHT and DOCX.
            Using d As New SaveFileDialog With {.Filter = "PDF|*.pdf|Excel|*.xlsx|CSV|*.csv|Text|*.txt|HTML|*.htm|RTF|*.rtf|PNG|*.png"}
                If d.ShowDialog(Me) <> DialogResult.OK Then Return
                Select Case d.FilterIndex
                    Case 1 : report.ExportToPdf(d.FileName)
                    Case 2 : report.ExportToXlsx(d.FileName)
                    Case 3 : report.ExportToCsv(d.FileName)
                    Case 4 : report.ExportToText(d.FileName)
                    Case 5 : report.ExportToHtml(d.FileName)
                    Case 6 : report.ExportToRtf(d.FileName)
                    Case 7 : report.ExportToImage(d.FileName, Imaging.ImageFormat.Png)
                End Select
            End Using
        End Sub
    End Class

End Namespace
