' Stand-in for DevExpress (DevExpress.XtraPrinting): the work behind the grid's print and export: the table of
' visible columns and rows, CSV and XLSX writers, the page layout and its GDI+ (printing) and PDF renderers.
Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts

Namespace DevExpress.XtraPrinting

    ''' <summary>The grid's visible columns and rows, as export sees them.</summary>
    Friend Class GridTable
        Public Columns As New List(Of GridColumn)
        Public Captions As New List(Of String)
        Public Texts As New List(Of String())
        Public Values As New List(Of Object())
        Public Footer As String()
        Public HasFooter As Boolean

        Public Shared Function FromGrid(grid As GridControl) As GridTable
            Dim t As New GridTable()
            Dim v As GridView = If(grid IsNot Nothing, grid.MainGridView, Nothing)
            If v Is Nothing Then Return t
            t.Columns = v.DisplayColumns()
            For Each c As GridColumn In t.Columns
                t.Captions.Add(c.Caption)
            Next
            For Each h As Integer In v.ExportHandles()
                Dim texts(t.Columns.Count - 1) As String
                Dim vals(t.Columns.Count - 1) As Object
                For i As Integer = 0 To t.Columns.Count - 1
                    vals(i) = v.GetRowCellValue(h, t.Columns(i).FieldName)
                    texts(i) = v.GetRowCellDisplayText(h, t.Columns(i))
                Next
                t.Texts.Add(texts)
                t.Values.Add(vals)
            Next
            If v.OptionsView.ShowFooter AndAlso v.OptionsPrint.PrintFooter Then
                Dim f(t.Columns.Count - 1) As String
                For i As Integer = 0 To t.Columns.Count - 1
                    f(i) = v.GetSummaryText(t.Columns(i))
                    If f(i) <> "" Then t.HasFooter = True
                Next
                t.Footer = f
            End If
            Return t
        End Function
    End Class

    Friend Module GridExporter

        Public Sub ExportCsv(grid As GridControl, path As String, options As CsvExportOptions)
            Dim t As GridTable = GridTable.FromGrid(grid)
            Dim sep As String = If(String.IsNullOrEmpty(options.Separator), ",", options.Separator)
            Dim sb As New System.Text.StringBuilder()
            sb.AppendLine(String.Join(sep, t.Captions.ConvertAll(Function(s) Quote(s, sep))))
            For r As Integer = 0 To t.Texts.Count - 1
                Dim cells As New List(Of String)
                For i As Integer = 0 To t.Columns.Count - 1
                    If options.TextExportMode = TextExportMode.Value Then
                        Dim v As Object = t.Values(r)(i)
                        cells.Add(Quote(If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v)), sep))
                    Else
                        cells.Add(Quote(t.Texts(r)(i), sep))
                    End If
                Next
                sb.AppendLine(String.Join(sep, cells))
            Next
            File.WriteAllText(path, sb.ToString(), If(options.Encoding, New System.Text.UTF8Encoding(True)))
        End Sub

        Private Function Quote(s As String, sep As String) As String
            s = If(s, "")
            If s.Contains(sep) OrElse s.Contains("""") OrElse s.Contains(vbCr) OrElse s.Contains(vbLf) Then
                Return """" & s.Replace("""", """""") & """"
            End If
            Return s
        End Function

        Public Sub ExportXlsx(grid As GridControl, path As String, options As XlsxExportOptions)
            Dim t As GridTable = GridTable.FromGrid(grid)
            ' ExportMode is never read, so the grid always goes to one sheet of one workbook.
            ' DevExpress splits the output by page when ExportMode is SingleFilePageByPage or
            ' DifferentFiles.
            Using wb As New ClosedXML.Excel.XLWorkbook()
                Dim name As String = If(String.IsNullOrEmpty(options.SheetName), "Sheet", options.SheetName)
                If name.Length > 31 Then name = name.Substring(0, 31)
                Dim ws As ClosedXML.Excel.IXLWorksheet = wb.Worksheets.Add(name)
                For i As Integer = 0 To t.Columns.Count - 1
                    Dim hc As ClosedXML.Excel.IXLCell = ws.Cell(1, i + 1)
                    hc.SetValue(Of String)(t.Captions(i))
                    hc.Style.Font.Bold = True
                    hc.Style.Fill.BackgroundColor = ClosedXML.Excel.XLColor.LightGray
                    ws.Column(i + 1).Width = Math.Max(8, Math.Min(80, t.Columns(i).Width / 7.0))
                Next
                For r As Integer = 0 To t.Texts.Count - 1
                    For i As Integer = 0 To t.Columns.Count - 1
                        Dim cell As ClosedXML.Excel.IXLCell = ws.Cell(r + 2, i + 1)
                        Dim v As Object = t.Values(r)(i)
                        If options.TextExportMode = TextExportMode.Text OrElse v Is Nothing OrElse TypeOf v Is DBNull Then
                            If Not String.IsNullOrEmpty(t.Texts(r)(i)) Then cell.SetValue(Of String)(t.Texts(r)(i))
                        ElseIf TypeOf v Is DateTime Then
                            cell.SetValue(Of DateTime)(CDate(v))
                            Dim fs As String = t.Columns(i).DisplayFormat.FormatString
                            cell.Style.DateFormat.Format = If(String.IsNullOrEmpty(fs) OrElse fs.Contains("{"), "dd/MM/yyyy HH:mm:ss", fs)
                        ElseIf TypeOf v Is Boolean Then
                            cell.SetValue(Of Boolean)(CBool(v))
                        ElseIf IsNumeric(v) AndAlso Not TypeOf v Is String Then
                            cell.SetValue(Of Double)(Convert.ToDouble(v))
                        Else
                            cell.SetValue(Of String)(t.Texts(r)(i))
                        End If
                    Next
                Next
                If t.HasFooter Then
                    Dim fr As Integer = t.Texts.Count + 2
                    For i As Integer = 0 To t.Columns.Count - 1
                        If t.Footer(i) <> "" Then
                            ws.Cell(fr, i + 1).SetValue(Of String)(t.Footer(i))
                            ws.Cell(fr, i + 1).Style.Font.Bold = True
                        End If
                    Next
                End If
                wb.SaveAs(path)
            End Using
        End Sub

    End Module

    ' ---- page layout, in hundredths of an inch ----

    Friend Enum OpKind
        Text
        Image
        Fill
        Line
    End Enum

    Friend Class DrawOp
        Public Kind As OpKind
        Public Rect As RectangleF
        Public Text As String
        Public FontSize As Single = 8
        Public Bold As Boolean
        Public Align As StringAlignment = StringAlignment.Near
        Public LineAlign As StringAlignment = StringAlignment.Center
        Public Image As Image
        Public Color As Color = Color.Black
    End Class

    Friend Class PrintPage
        Public Size As SizeF
        Public Ops As New List(Of DrawOp)
    End Class

    Friend Module PageLayout

        ''' <summary>
        ''' Every printed data row is a fixed 18 hundredths of an inch high, and cell text never
        ''' wraps. DevExpress sizes printed rows from the view's fonts and content.
        ''' </summary>
        Private Const RowHeight As Single = 18
        Private Const HeaderRowHeight As Single = 22

        Public Function Build(link As PrintableComponentLink, hf As PageHeaderFooter) As List(Of PrintPage)
            Dim t As GridTable = GridTable.FromGrid(link.Grid)
            Dim size As SizeF = link.PageSizeHundredths
            Dim m As System.Drawing.Printing.Margins = link.Margins
            Dim left As Single = m.Left, right As Single = size.Width - m.Right
            Dim top As Single = Math.Max(m.Top, 20), bottom As Single = size.Height - Math.Max(m.Bottom, 20)
            Dim width As Single = Math.Max(right - left, 100)
            ' column widths fitted to the page width
            Dim total As Single = 0
            For Each c As GridColumn In t.Columns
                total += Math.Max(c.Width, 10)
            Next
            ' Columns are always scaled to exactly one page width, and
            ' Document.AutoFitToPagesWidth is never consulted. In DevExpress that setting decides
            ' how many pages wide the output may be.
            Dim widths As New List(Of Single)
            For Each c As GridColumn In t.Columns
                widths.Add(If(total > 0, Math.Max(c.Width, 10) * width / total, 0))
            Next
            Dim headerFont As Single = FontSizeOf(hf.Header.Font, 12)
            Dim footerFont As Single = FontSizeOf(hf.Footer.Font, 8)
            Dim headerH As Single = HeaderHeight(link, hf, headerFont)
            Dim footerH As Single = If(HasContent(hf.Footer), footerFont * 100 / 72 + 12, 0)
            Dim bodyTop As Single = top + headerH
            Dim bodyBottom As Single = bottom - footerH
            Dim pages As New List(Of PrintPage)
            Dim r As Integer = 0
            Dim footerDone As Boolean = Not t.HasFooter
            Do
                Dim p As New PrintPage()
                p.Size = size
                pages.Add(p)
                Dim y As Single = bodyTop
                ' column headers
                Dim x As Single = left
                p.Ops.Add(New DrawOp With {.Kind = OpKind.Fill, .Rect = New RectangleF(left, y, width, HeaderRowHeight), .Color = Color.Gainsboro})
                For i As Integer = 0 To t.Columns.Count - 1
                    p.Ops.Add(New DrawOp With {.Kind = OpKind.Text, .Rect = New RectangleF(x + 3, y, widths(i) - 6, HeaderRowHeight), .Text = t.Captions(i), .Bold = True, .Align = StringAlignment.Center})
                    x += widths(i)
                Next
                y += HeaderRowHeight
                While r < t.Texts.Count AndAlso y + RowHeight <= bodyBottom
                    x = left
                    For i As Integer = 0 To t.Columns.Count - 1
                        p.Ops.Add(New DrawOp With {.Kind = OpKind.Text, .Rect = New RectangleF(x + 3, y, widths(i) - 6, RowHeight), .Text = t.Texts(r)(i)})
                        x += widths(i)
                    Next
                    p.Ops.Add(New DrawOp With {.Kind = OpKind.Line, .Rect = New RectangleF(left, y + RowHeight, width, 0), .Color = Color.LightGray})
                    y += RowHeight
                    r += 1
                End While
                If r >= t.Texts.Count AndAlso Not footerDone AndAlso y + RowHeight <= bodyBottom Then
                    x = left
                    For i As Integer = 0 To t.Columns.Count - 1
                        If t.Footer(i) <> "" Then p.Ops.Add(New DrawOp With {.Kind = OpKind.Text, .Rect = New RectangleF(x + 3, y, widths(i) - 6, RowHeight), .Text = t.Footer(i), .Bold = True})
                        x += widths(i)
                    Next
                    footerDone = True
                End If
            Loop While r < t.Texts.Count OrElse Not footerDone
            ' header and footer bands, with page numbers
            For pi As Integer = 0 To pages.Count - 1
                AddBand(pages(pi), link, hf.Header, left, top, width, headerH, headerFont, pi + 1, pages.Count)
                AddBand(pages(pi), link, hf.Footer, left, bottom - footerH, width, footerH, footerFont, pi + 1, pages.Count)
            Next
            Return pages
        End Function

        Private Function FontSizeOf(f As Font, def As Single) As Single
            If f Is Nothing Then Return def
            Return f.SizeInPoints
        End Function

        Private Function HasContent(a As PageArea) As Boolean
            For Each s As String In a.Content
                If Not String.IsNullOrEmpty(s) Then Return True
            Next
            Return False
        End Function

        Private Function HeaderHeight(link As PrintableComponentLink, hf As PageHeaderFooter, fontSize As Single) As Single
            If Not HasContent(hf.Header) Then Return 10
            Dim h As Single = fontSize * 100 / 72 + 16
            For Each s As String In hf.Header.Content
                Dim img As Image = ImageOf(link, s)
                If img IsNot Nothing Then h = Math.Max(h, Math.Min(ImageHeight(img), 80) + 12)
            Next
            Return h
        End Function

        Private Function ImageOf(link As PrintableComponentLink, s As String) As Image
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(If(s, ""), "^\s*\[Image (\d+)\]\s*$")
            If Not m.Success Then Return Nothing
            Dim i As Integer = CInt(m.Groups(1).Value)
            If i < link.Images.Count Then Return link.Images(i)
            Return Nothing
        End Function

        Private Function ImageHeight(img As Image) As Single
            Return img.Height * 100.0F / Math.Max(img.VerticalResolution, 1)
        End Function

        Private Sub AddBand(p As PrintPage, link As PrintableComponentLink, area As PageArea, left As Single, top As Single, width As Single, height As Single, fontSize As Single, page As Integer, pages As Integer)
            If height <= 0 Then Return
            Dim texts As New List(Of String)
            For Each s As String In area.Content
                texts.Add(s)
            Next
            Dim slot As Single = width / 3
            Dim la As StringAlignment = StringAlignment.Center
            If area.LineAlignment = BrickAlignment.Near Then la = StringAlignment.Near
            If area.LineAlignment = BrickAlignment.Far Then la = StringAlignment.Far
            Dim bold As Boolean = area.Font IsNot Nothing AndAlso area.Font.Bold
            For i As Integer = 0 To Math.Min(texts.Count, 3) - 1
                Dim s As String = texts(i)
                If String.IsNullOrEmpty(s) Then Continue For
                Dim align As StringAlignment = If(i = 0, StringAlignment.Near, If(i = 1, StringAlignment.Center, StringAlignment.Far))
                Dim rect As New RectangleF(left + i * slot, top, slot, height)
                Dim img As Image = ImageOf(link, s)
                If img IsNot Nothing Then
                    Dim ih As Single = Math.Min(ImageHeight(img), height - 8)
                    Dim iw As Single = ih * img.Width / Math.Max(img.Height, 1)
                    Dim ix As Single = If(align = StringAlignment.Near, rect.X, If(align = StringAlignment.Center, rect.X + (slot - iw) / 2, rect.Right - iw))
                    p.Ops.Add(New DrawOp With {.Kind = OpKind.Image, .Image = img, .Rect = New RectangleF(ix, top + (height - ih) / 2, iw, ih)})
                    Continue For
                End If
                ' Only [Page #] and [Pages #] are filled in, and the page number gets a space on
                ' each side. Other DevExpress placeholders, such as [Date Printed] or [User Name],
                ' print exactly as typed.
                s = s.Replace("[Page #]", " " & page & " ").Replace("[Pages #]", " " & pages)
                If texts.Count = 3 AndAlso i = 1 Then rect = New RectangleF(left + slot / 2, top, slot * 2, height)
                p.Ops.Add(New DrawOp With {.Kind = OpKind.Text, .Rect = rect, .Text = s, .FontSize = fontSize, .Bold = bold, .Align = align, .LineAlign = la})
            Next
        End Sub

    End Module

    Friend Module GdiRenderer

        Public Sub Draw(g As Graphics, p As PrintPage)
            ' Hundredths of an inch, as points scaled by 0.72 (fonts too, hence size / 0.72): libgdiplus drops text drawn in
            ' GraphicsUnit.Display on PostScript output.
            g.PageUnit = GraphicsUnit.Point
            g.ScaleTransform(0.72F, 0.72F)
            For Each op As DrawOp In p.Ops
                Select Case op.Kind
                    Case OpKind.Fill
                        Using b As New SolidBrush(op.Color)
                            g.FillRectangle(b, op.Rect)
                        End Using
                    Case OpKind.Line
                        Using pen As New Pen(op.Color)
                            g.DrawLine(pen, op.Rect.Left, op.Rect.Top, op.Rect.Right, op.Rect.Top)
                        End Using
                    Case OpKind.Image
                        g.DrawImage(op.Image, op.Rect)
                    Case OpKind.Text
                        ' Every text is drawn in Arial in black or regular/bold only, whatever the
                        ' grid's appearance says. DevExpress prints with the view's appearance
                        ' fonts and colors.
                        Using f As New Font("Arial", op.FontSize / 0.72F, If(op.Bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Point)
                            Using sf As New StringFormat()
                                sf.Alignment = op.Align
                                sf.LineAlignment = op.LineAlign
                                sf.Trimming = StringTrimming.EllipsisCharacter
                                sf.FormatFlags = StringFormatFlags.NoWrap
                                Using b As New SolidBrush(op.Color)
                                    g.DrawString(If(op.Text, ""), f, b, op.Rect, sf)
                                End Using
                            End Using
                        End Using
                End Select
            Next
        End Sub

    End Module

    ''' <summary>Fonts for PDFsharp: DejaVu Sans from the system's font folders (Arial on Windows).</summary>
    Friend Class PdfFontResolver
        Implements IFontResolver

        Private Shared sInstalled As Boolean
        Private Shared ReadOnly sLock As New Object()

        Private Shared ReadOnly sCandidates As String()() = {
            New String() {"/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", "/usr/share/fonts/TTF/DejaVuSans.ttf", "/usr/share/fonts/dejavu/DejaVuSans.ttf",
                          Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf")},
            New String() {"/usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf", "/usr/share/fonts/TTF/DejaVuSans-Bold.ttf", "/usr/share/fonts/dejavu/DejaVuSans-Bold.ttf",
                          Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arialbd.ttf")}}

        Public Shared Sub Install()
            SyncLock sLock
                If sInstalled Then Return
                sInstalled = True
                Try
                    If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New PdfFontResolver()
                Catch ex As InvalidOperationException
                End Try
            End SyncLock
        End Sub

        ''' <summary>
        ''' familyName and isItalic are ignored. Every request maps to one of two faces, regular or
        ''' bold, so italic and any other family come out in the same sans face.
        ''' </summary>
        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(If(isBold, "StandinSans-Bold", "StandinSans"))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Dim list As String() = sCandidates(If(faceName.EndsWith("-Bold"), 1, 0))
            For Each f As String In list
                If File.Exists(f) Then Return File.ReadAllBytes(f)
            Next
            For Each f As String In sCandidates(0)
                If File.Exists(f) Then Return File.ReadAllBytes(f)
            Next
            Throw New FileNotFoundException("No font for PDF export (install fonts-dejavu-core).")
        End Function
    End Class

    Friend Module PdfWriter

        Public Sub Write(pages As List(Of PrintPage), size As SizeF, path As String, options As PdfExportOptions)
            PdfFontResolver.Install()
            Using doc As New PdfSharp.Pdf.PdfDocument()
                ' DocumentOptions.Subject is not copied into the PDF, unlike DevExpress, which
                ' writes it to the document's metadata.
                doc.Info.Title = If(options.DocumentOptions.Title, "")
                doc.Info.Author = If(options.DocumentOptions.Author, "")
                doc.Options.CompressContentStreams = options.Compressed
                Dim images As New Dictionary(Of Image, XImage)
                Try
                    For Each p As PrintPage In pages
                        Dim page As PdfSharp.Pdf.PdfPage = doc.AddPage()
                        page.Width = XUnit.FromPoint(p.Size.Width * 0.72)
                        page.Height = XUnit.FromPoint(p.Size.Height * 0.72)
                        Using g As XGraphics = XGraphics.FromPdfPage(page)
                            For Each op As DrawOp In p.Ops
                                Dim r As New XRect(op.Rect.X * 0.72, op.Rect.Y * 0.72, op.Rect.Width * 0.72, op.Rect.Height * 0.72)
                                Select Case op.Kind
                                    Case OpKind.Fill
                                        g.DrawRectangle(New XSolidBrush(XColor.FromArgb(op.Color.ToArgb())), r)
                                    Case OpKind.Line
                                        g.DrawLine(New XPen(XColor.FromArgb(op.Color.ToArgb()), 0.5), r.Left, r.Top, r.Right, r.Top)
                                    Case OpKind.Image
                                        Dim xi As XImage = Nothing
                                        If Not images.TryGetValue(op.Image, xi) Then
                                            xi = ToXImage(op.Image, options)
                                            images(op.Image) = xi
                                        End If
                                        If xi IsNot Nothing Then g.DrawImage(xi, r)
                                    Case OpKind.Text
                                        DrawText(g, op, r)
                                End Select
                            Next
                        End Using
                    Next
                    doc.Save(path)
                Finally
                    For Each xi As XImage In images.Values
                        If xi IsNot Nothing Then xi.Dispose()
                    Next
                End Try
            End Using
        End Sub

        ''' <summary>
        ''' ConvertImagesToJpeg and ImageQuality are ignored, and images are always embedded as PNG.
        ''' DevExpress re-encodes them as JPEG at that quality when the flag is set.
        ''' </summary>
        Private Function ToXImage(img As Image, options As PdfExportOptions) As XImage
            Try
                Dim ms As New MemoryStream()
                Using bmp As New Bitmap(img)
                    bmp.Save(ms, Imaging.ImageFormat.Png)
                End Using
                ms.Position = 0
                Return XImage.FromStream(ms)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Sub DrawText(g As XGraphics, op As DrawOp, r As XRect)
            Dim text As String = If(op.Text, "")
            If text = "" OrElse r.Width <= 0 Then Return
            Dim font As New XFont("Arial", op.FontSize, If(op.Bold, XFontStyleEx.Bold, XFontStyleEx.Regular))
            If g.MeasureString(text, font).Width > r.Width Then
                Dim n As Integer = text.Length
                While n > 0 AndAlso g.MeasureString(text.Substring(0, n) & "…", font).Width > r.Width
                    n -= 1
                End While
                text = text.Substring(0, n) & "…"
            End If
            Dim fmt As New XStringFormat()
            fmt.Alignment = If(op.Align = StringAlignment.Near, XStringAlignment.Near, If(op.Align = StringAlignment.Center, XStringAlignment.Center, XStringAlignment.Far))
            fmt.LineAlignment = If(op.LineAlign = StringAlignment.Near, XLineAlignment.Near, If(op.LineAlign = StringAlignment.Center, XLineAlignment.Center, XLineAlignment.Far))
            g.DrawString(text, font, New XSolidBrush(XColor.FromArgb(op.Color.ToArgb())), r, fmt)
        End Sub

    End Module

End Namespace
