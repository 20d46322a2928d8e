' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (printing): the pages a report or a grid prints to, their preview, printing through PrintDocument,
' and the export formats: PDF (PDFsharp), image, HTML, CSV, text and XLS (NPOI).

Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports PdfSharp.Drawing

Namespace DevExpress.XtraPrinting

    ''' <summary>One thing drawn on a page: a text, an image, a line or a frame, in hundredths of an inch from
    ''' the page's top left corner.</summary>
    Friend Class Brick
        Public Bounds As RectangleF
        Public Text As String
        Public Font As Font
        Public ForeColor As Color = Color.Black
        Public BackColor As Color = Color.Transparent
        Public Alignment As ContentAlignment = ContentAlignment.TopLeft
        Public Image As Image
        Public Line As Boolean
        Public Vertical As Boolean
        Public DashStyle As DashStyle = DashStyle.Solid
        Public Border As Boolean
        Public Inset As Padding

        ' Where the text goes: the bounds less the inset.
        ReadOnly Property TextBounds As RectangleF
            Get
                Return New RectangleF(Bounds.X + Inset.Left, Bounds.Y + Inset.Top, Bounds.Width - Inset.Horizontal, Bounds.Height - Inset.Vertical)
            End Get
        End Property
    End Class

    ''' <summary>The pages of a printout (a report's or a grid's), and what can be done with them.</summary>
    Friend Class PrintingDocument
        Public PageSize As New SizeF(827, 1169)
        Public Title As String = ""
        Public ReadOnly Pages As New List(Of List(Of Brick))
        ' The rows for the table formats (CSV, text, XLS); when Nothing, the texts of each line of the pages.
        Public Table As List(Of String())

        ''' <summary>Draws a page; the graphics' units are hundredths of an inch.</summary>
        Sub Paint(g As Graphics, index As Integer)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            For Each b In Pages(index)
                If b.BackColor.A > 0 Then
                    Using br As New SolidBrush(b.BackColor) : g.FillRectangle(br, b.Bounds) : End Using
                End If
                If b.Image IsNot Nothing Then g.DrawImage(b.Image, Fit(b.Image, b.Bounds))
                If b.Line Then
                    Using pen As New Pen(b.ForeColor) With {.DashStyle = b.DashStyle}
                        Dim r = b.Bounds
                        If b.Vertical Then g.DrawLine(pen, r.X + r.Width / 2, r.Top, r.X + r.Width / 2, r.Bottom) Else g.DrawLine(pen, r.Left, r.Y + r.Height / 2, r.Right, r.Y + r.Height / 2)
                    End Using
                End If
                If b.Border Then
                    Using pen As New Pen(Color.Gray) : g.DrawRectangle(pen, b.Bounds.X, b.Bounds.Y, b.Bounds.Width, b.Bounds.Height) : End Using
                End If
                If Not String.IsNullOrEmpty(b.Text) Then
                    Using br As New SolidBrush(b.ForeColor), f As New StringFormat()
                        f.Alignment = CType(Column(b.Alignment), StringAlignment)
                        f.LineAlignment = CType(Row(b.Alignment), StringAlignment)
                        g.DrawString(b.Text, Scaled(b.Font, 100), br, b.TextBounds, f)
                    End Using
                End If
            Next
        End Sub

        ' 0 near, 1 center, 2 far, across and down.
        Shared Function Column(a As ContentAlignment) As Integer
            Return If(a.ToString().EndsWith("Left"), 0, If(a.ToString().EndsWith("Center"), 1, 2))
        End Function

        Shared Function Row(a As ContentAlignment) As Integer
            Return If(a.ToString().StartsWith("Top"), 0, If(a.ToString().StartsWith("Middle"), 1, 2))
        End Function

        ' The image zoomed into the box, keeping its proportions.
        Shared Function Fit(image As Image, box As RectangleF) As RectangleF
            Dim k = Math.Min(box.Width / image.Width, box.Height / image.Height)
            Return New RectangleF(box.X + (box.Width - image.Width * k) / 2, box.Y + (box.Height - image.Height * k) / 2, image.Width * k, image.Height * k)
        End Function

        Function PageImage(index As Integer, dpi As Single) As Bitmap
            Dim bmp As New Bitmap(CInt(PageSize.Width * dpi / 100), CInt(PageSize.Height * dpi / 100))
            Using g = Units(bmp)
                g.Clear(Color.White)
                g.ScaleTransform(dpi / 100, dpi / 100)
                Paint(g, index)
            End Using
            Return bmp
        End Function

        ''' <summary>Graphics on the picture in pixels (Paint and MeasureString take fonts from Scaled).</summary>
        Shared Function Units(bmp As Bitmap) As Graphics
            Dim g = Graphics.FromImage(bmp)
            g.PageUnit = GraphicsUnit.Pixel
            Return g
        End Function

        Private Shared ReadOnly scaledFonts As New Dictionary(Of String, Font)

        ''' <summary>The font sized in pixels of a resolution (dots per inch), so that its size follows the
        ''' graphics' transform whatever resolution the device claims (Mono sizes point fonts at 96).</summary>
        Shared Function Scaled(font As Font, dpi As Single) As Font
            Dim key = font.Name & "|" & font.SizeInPoints & "|" & CInt(font.Style) & "|" & dpi
            SyncLock scaledFonts
                If Not scaledFonts.ContainsKey(key) Then scaledFonts(key) = New Font(font.FontFamily, font.SizeInPoints * dpi / 72, font.Style, GraphicsUnit.Pixel)
                Return scaledFonts(key)
            End SyncLock
        End Function

        Sub Print()
            Dim index = 0
            Using doc As New PrintDocument() With {.DocumentName = Title}
                doc.DefaultPageSettings.PaperSize = New PaperSize("Custom", CInt(PageSize.Width), CInt(PageSize.Height))
                doc.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
                AddHandler doc.PrintPage, Sub(s, e)
                                              e.Graphics.PageUnit = GraphicsUnit.Pixel
                                              e.Graphics.ScaleTransform(e.Graphics.DpiX / 100, e.Graphics.DpiY / 100)
                                              Paint(e.Graphics, index)
                                              index += 1
                                              e.HasMorePages = index < Pages.Count
                                          End Sub
                Try
                    doc.Print()
                Catch ex As InvalidPrinterException
                    MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End Using
        End Sub

        ''' <summary>The pages in a plain preview window, one under the other, with Print and Close.</summary>
        Sub ShowPreview(modal As Boolean)
            ' Unlike the DevExpress print preview, which has a toolbar for zoom, page navigation,
            ' page setup and export, this window offers only Print and Close, and shows each page
            ' as a fixed picture drawn once at 96 dpi.
            Dim form As New Form() With {.Text = If(Title = "", "Print Preview", Title & " - Print Preview"), .Width = 900, .Height = 700, .StartPosition = FormStartPosition.CenterScreen}
            Dim pages As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
            For i = 0 To Me.Pages.Count - 1
                Dim img = PageImage(i, 96)
                pages.Controls.Add(New PictureBox() With {.Image = img, .Size = img.Size, .Margin = New Padding(10)})
            Next
            Dim bar As New FlowLayoutPanel() With {.Dock = DockStyle.Top, .Height = 34}
            Dim print As New Button() With {.Text = "Print", .AutoSize = True}
            Dim close As New Button() With {.Text = "Close", .AutoSize = True, .DialogResult = DialogResult.Cancel}
            AddHandler print.Click, Sub() Me.Print()
            AddHandler close.Click, Sub() form.Close()
            bar.Controls.AddRange({print, close, New Label() With {.Text = Me.Pages.Count & " page(s)", .AutoSize = True, .Padding = New Padding(0, 8, 0, 0)}})
            form.Controls.Add(pages)
            form.Controls.Add(bar)
            form.CancelButton = close
            If modal Then
                form.ShowDialog()
                form.Dispose()
            Else
                form.Show()
            End If
        End Sub

        Sub ExportToPdf(stream As Stream)
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New SystemFontResolver()
            Dim pdf As New PdfSharp.Pdf.PdfDocument()
            pdf.Info.Title = Title
            Dim fonts As New Dictionary(Of String, XFont)
            For Each page In Pages
                Dim p = pdf.AddPage()
                p.Width = XUnit.FromPoint(PageSize.Width * 0.72)
                p.Height = XUnit.FromPoint(PageSize.Height * 0.72)
                Using g = XGraphics.FromPdfPage(p)
                    g.ScaleTransform(0.72)
                    For Each b In page
                        Dim r As New XRect(b.Bounds.X, b.Bounds.Y, b.Bounds.Width, b.Bounds.Height)
                        If b.BackColor.A > 0 Then g.DrawRectangle(New XSolidBrush(XColor.FromArgb(b.BackColor.ToArgb())), r)
                        If b.Image IsNot Nothing Then
                            Using ms As New MemoryStream()
                                b.Image.Save(ms, ImageFormat.Png)
                                ms.Position = 0
                                Dim f = Fit(b.Image, b.Bounds)
                                g.DrawImage(XImage.FromStream(ms), f.X, f.Y, f.Width, f.Height)
                            End Using
                        End If
                        If b.Line Then
                            Dim pen As New XPen(XColor.FromArgb(b.ForeColor.ToArgb()), 1) With {.DashStyle = CType(b.DashStyle, XDashStyle)}
                            If b.Vertical Then g.DrawLine(pen, r.X + r.Width / 2, r.Top, r.X + r.Width / 2, r.Bottom) Else g.DrawLine(pen, r.Left, r.Y + r.Height / 2, r.Right, r.Y + r.Height / 2)
                        End If
                        If b.Border Then g.DrawRectangle(XPens.Gray, r)
                        If Not String.IsNullOrEmpty(b.Text) Then DrawPdfText(g, b, New XRect(b.TextBounds.X, b.TextBounds.Y, b.TextBounds.Width, b.TextBounds.Height), fonts)
                    Next
                End Using
            Next
            pdf.Save(stream, False)
        End Sub

        Private Shared Sub DrawPdfText(g As XGraphics, b As Brick, r As XRect, fonts As Dictionary(Of String, XFont))
            Dim key = b.Font.Name & "|" & b.Font.SizeInPoints & "|" & CInt(b.Font.Style)
            ' Only bold and italic carry over to the PDF font, because underline and strikeout are
            ' masked off here, whereas the DevExpress PDF export keeps underlined and struck-out
            ' text.
            If Not fonts.ContainsKey(key) Then fonts(key) = New XFont(b.Font.Name, b.Font.SizeInPoints / 0.72, CType(b.Font.Style And (FontStyle.Bold Or FontStyle.Italic), XFontStyleEx))
            Dim font = fonts(key), brush As New XSolidBrush(XColor.FromArgb(b.ForeColor.ToArgb()))
            Dim text = b.Text.Replace(vbCr, "")
            If text.Contains(vbLf) OrElse g.MeasureString(text, font).Width > r.Width Then
                Dim tf As New PdfSharp.Drawing.Layout.XTextFormatter(g) With {.Alignment = CType(Column(b.Alignment), PdfSharp.Drawing.Layout.XParagraphAlignment) + 1}
                Dim state = g.Save()
                g.IntersectClip(r)
                tf.DrawString(text, font, brush, r)
                g.Restore(state)
            Else
                g.DrawString(text, font, brush, r, New XStringFormat() With {.Alignment = CType(Column(b.Alignment), XStringAlignment), .LineAlignment = CType(Row(b.Alignment), XLineAlignment)})
            End If
        End Sub

        ''' <summary>All pages one under the other in one picture; the format follows the file's extension (PNG
        ''' by default).</summary>
        Sub ExportToImage(path As String)
            Const dpi = 96
            Dim h = CInt(PageSize.Height * dpi / 100)
            Using all As New Bitmap(CInt(PageSize.Width * dpi / 100), Math.Max(1, h * Pages.Count)), g = Units(all)
                For i = 0 To Pages.Count - 1
                    Using page = PageImage(i, dpi) : g.DrawImageUnscaled(page, 0, i * h) : End Using
                Next
                Dim format As ImageFormat
                Select Case IO.Path.GetExtension(path).ToLowerInvariant()
                    Case ".jpg", ".jpeg" : format = ImageFormat.Jpeg
                    Case ".bmp" : format = ImageFormat.Bmp
                    Case ".gif" : format = ImageFormat.Gif
                    Case ".tif", ".tiff" : format = ImageFormat.Tiff
                    Case Else : format = ImageFormat.Png
                End Select
                all.Save(path, format)
            End Using
        End Sub

        ''' <summary>Each page as a box in which each brick keeps its place (images inline as data URIs).</summary>
        Sub ExportToHtml(path As String)
            Dim px = Function(v As Single) (v * 0.96).ToString("0.#", Globalization.CultureInfo.InvariantCulture) & "px"
            Dim css = Function(c As Color) If(c.A = 0, "transparent", ColorTranslator.ToHtml(Color.FromArgb(c.R, c.G, c.B)))
            Dim s As New Text.StringBuilder("<!DOCTYPE html>" & vbLf & "<html><head><meta charset=""utf-8""><title>")
            s.Append(Net.WebUtility.HtmlEncode(Title)).Append("</title></head><body style=""background:#e0e0e0"">").Append(vbLf)
            For Each page In Pages
                s.AppendFormat("<div style=""position:relative;margin:10px auto;background:white;width:{0};height:{1}"">", px(PageSize.Width), px(PageSize.Height)).Append(vbLf)
                For Each b In page
                    Dim box = String.Format("position:absolute;left:{0};top:{1};width:{2};height:{3};box-sizing:border-box;background:{4};", px(b.Bounds.X), px(b.Bounds.Y), px(b.Bounds.Width), px(b.Bounds.Height), css(b.BackColor))
                    If b.Border Then box &= "border:1px solid gray;"
                    box &= String.Format("padding:{0} {1} {2} {3};", px(b.Inset.Top), px(b.Inset.Right), px(b.Inset.Bottom), px(b.Inset.Left))
                    If b.Image IsNot Nothing Then
                        Using ms As New MemoryStream()
                            b.Image.Save(ms, ImageFormat.Png)
                            s.AppendFormat("<img style=""{0}object-fit:contain"" src=""data:image/png;base64,{1}"">", box, Convert.ToBase64String(ms.ToArray()))
                        End Using
                    ElseIf b.Line Then
                        Dim edge = String.Format("1px {0} {1}", If(b.DashStyle = DashStyle.Solid, "solid", "dashed"), css(b.ForeColor))
                        s.AppendFormat("<div style=""{0}""><div style=""position:absolute;{1}""></div></div>", box,
                                       If(b.Vertical, "left:50%;top:0;bottom:0;border-left:" & edge, "top:50%;left:0;right:0;border-top:" & edge))
                    ElseIf b.Text IsNot Nothing Then
                        s.AppendFormat("<div style=""{0}display:flex;overflow:hidden;white-space:pre-wrap;font-family:'{1}';font-size:{2}pt;{3}{4}color:{5};justify-content:{6};align-items:{7};text-align:{8}"">{9}</div>",
                                       box, b.Font.Name, b.Font.SizeInPoints.ToString(Globalization.CultureInfo.InvariantCulture),
                                       If(b.Font.Bold, "font-weight:bold;", ""), If(b.Font.Italic, "font-style:italic;", ""), css(b.ForeColor),
                                       {"flex-start", "center", "flex-end"}(Column(b.Alignment)), {"flex-start", "center", "flex-end"}(Row(b.Alignment)),
                                       {"left", "center", "right"}(Column(b.Alignment)), Net.WebUtility.HtmlEncode(b.Text))
                    Else
                        s.AppendFormat("<div style=""{0}""></div>", box)
                    End If
                    s.Append(vbLf)
                Next
                s.Append("</div>").Append(vbLf)
            Next
            s.Append("</body></html>").Append(vbLf)
            File.WriteAllText(path, s.ToString(), New Text.UTF8Encoding(False))
        End Sub

        ' The rows of the table formats: the given table, else the texts of the pages line by line, left to right.
        Function Rows() As List(Of String())
            If Table IsNot Nothing Then Return Table
            Dim r As New List(Of String())
            For Each page In Pages
                For Each line In page.Where(Function(b) b.Text IsNot Nothing).GroupBy(Function(b) Math.Round(b.Bounds.Top)).OrderBy(Function(x) x.Key)
                    r.Add(line.OrderBy(Function(b) b.Bounds.Left).Select(Function(b) b.Text).ToArray())
                Next
            Next
            Return r
        End Function

        ''' <summary>The rows as delimited text: CSV with "," and quotes where needed, text with tabs.</summary>
        Sub ExportToDelimited(path As String, separator As String)
            Dim quote = Function(v As String) If(v.IndexOfAny((separator & """" & vbCr & vbLf).ToCharArray()) >= 0, """" & v.Replace("""", """""") & """", v)
            File.WriteAllLines(path, Rows().Select(Function(r) String.Join(separator, r.Select(quote))), New Text.UTF8Encoding(False))
        End Sub

        Sub ExportToXls(path As String)
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sheet = book.CreateSheet(If(Title = "", "Sheet1", Title))
            Dim rows = Me.Rows()
            For i = 0 To rows.Count - 1
                Dim row = sheet.CreateRow(i)
                For j = 0 To rows(i).Length - 1
                    Dim number As Double
                    If Double.TryParse(rows(i)(j), number) Then row.CreateCell(j).SetCellValue(number) Else row.CreateCell(j).SetCellValue(rows(i)(j))
                Next
            Next
            Using fs = File.Create(path) : book.Write(fs) : End Using
        End Sub

        ''' <summary>A printout of a table: a header row of captions on each page, then the rows, columns as wide
        ''' as their texts need, scaled to the page (landscape when they are wide).</summary>
        Shared Function FromTable(title As String, captions As IList(Of String), rows As List(Of String())) As PrintingDocument
            Dim doc As New PrintingDocument() With {.Title = title}
            doc.Table = New List(Of String()) From {captions.ToArray()}
            doc.Table.AddRange(rows)
            ' The grid printout uses one fixed Tahoma font and plain bordered cells, with a
            ' Gainsboro header row repeated on each page, and sizes each column to its widest
            ' text. The DevExpress grid printout instead follows the view's print appearances and
            ' its column widths.
            Dim font As New Font("Tahoma", 8.25F), bold As New Font("Tahoma", 8.25F, FontStyle.Bold)
            Dim widths(captions.Count - 1) As Single
            Using bmp As New Bitmap(1, 1), g = Units(bmp)
                For Each r In doc.Table
                    For j = 0 To widths.Length - 1
                        widths(j) = Math.Max(widths(j), g.MeasureString(If(j < r.Length, r(j), ""), Scaled(If(r Is doc.Table(0), bold, font), 100)).Width + 10)
                    Next
                Next
            End Using
            Const margin = 50, lineHeight = 20
            If widths.Sum() > doc.PageSize.Width - 2 * margin Then doc.PageSize = New SizeF(doc.PageSize.Height, doc.PageSize.Width)
            Dim k = Math.Min(1, (doc.PageSize.Width - 2 * margin) / Math.Max(1, widths.Sum()))
            Dim y As Single = doc.PageSize.Height
            For Each r In rows
                If y + lineHeight > doc.PageSize.Height - margin Then
                    doc.Pages.Add(New List(Of Brick))
                    y = margin
                    AddLine(doc, captions.ToArray(), widths, k, margin, y, bold, Color.Gainsboro)
                    y += lineHeight
                End If
                AddLine(doc, r, widths, k, margin, y, font, Color.Transparent)
                y += lineHeight
            Next
            If doc.Pages.Count = 0 Then
                doc.Pages.Add(New List(Of Brick))
                AddLine(doc, captions.ToArray(), widths, k, margin, margin, bold, Color.Gainsboro)
            End If
            Return doc
        End Function

        Private Shared Sub AddLine(doc As PrintingDocument, texts As String(), widths As Single(), k As Single, x As Single, y As Single, font As Font, back As Color)
            For j = 0 To widths.Length - 1
                doc.Pages.Last().Add(New Brick() With {.Bounds = New RectangleF(x, y, widths(j) * k, 20), .Text = If(j < texts.Length, texts(j), ""),
                                     .Font = font, .BackColor = back, .Border = True, .Alignment = ContentAlignment.MiddleLeft})
                x += widths(j) * k
            Next
        End Sub
    End Class

    ''' <summary>Gives PDFsharp the font files of the system (under Linux: /usr/share/fonts); a family it lacks
    ''' is drawn with DejaVu Sans (Serif for serif families, Sans Mono for fixed-width ones).</summary>
    Friend Class SystemFontResolver
        Implements PdfSharp.Fonts.IFontResolver

        Private Shared ReadOnly Files As String() = {Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "/usr/share/fonts", "/usr/local/share/fonts"}.
            Where(Function(d) d <> "" AndAlso Directory.Exists(d)).SelectMany(Function(d) Directory.GetFiles(d, "*.ttf", SearchOption.AllDirectories)).ToArray()

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            Dim style = If(bold, "Bold", "") & If(italic, "Oblique", "")
            Dim family = familyName.Replace(" ", "")
            Dim stock = If(familyName.Contains("Times") OrElse familyName.Contains("Serif"), "DejaVuSerif", If(familyName.Contains("Courier") OrElse familyName.Contains("Mono"), "DejaVuSansMono", "DejaVuSans"))
            Dim file = Find(family & If(style = "", "", "-" & style))
            If file Is Nothing Then file = Find(stock & If(style = "", "", "-" & style.Replace("Oblique", If(stock = "DejaVuSerif", "Italic", "Oblique"))))
            If file Is Nothing Then file = If(Find(family), If(Find(stock), Files.First()))
            Return New PdfSharp.Fonts.FontResolverInfo(file, bold AndAlso Not file.Contains("Bold"), italic AndAlso Not (file.Contains("Oblique") OrElse file.Contains("Italic")))
        End Function

        Private Shared Function Find(name As String) As String
            Return Files.FirstOrDefault(Function(f) Path.GetFileNameWithoutExtension(f).Equals(name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Return File.ReadAllBytes(faceName)
        End Function
    End Class

End Namespace
