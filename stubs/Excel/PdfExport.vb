' Stands in for Excel's PDF output (ExportAsFixedFormat, PrintOut): a plain drawing of the sheets' cells, borders and pictures on A4 pages, through PDFsharp.
Imports System.IO
Imports System.Linq
Imports ClosedXML.Excel
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace Excel

    Friend Class PdfExport
        Implements IFontResolver

        ' Japanese TrueType fonts, first found wins (PDFsharp reads TrueType outlines only).
        Private Shared ReadOnly FontFiles As String() = {
            "/usr/share/fonts/opentype/ipafont-gothic/ipag.ttf",
            "/usr/share/fonts/truetype/fonts-japanese-gothic.ttf",
            "/usr/share/fonts/truetype/droid/DroidSansFallbackFull.ttf",
            "C:\Windows\Fonts\msgothic.ttc"}
        Private Shared _fontSet As Boolean
        ''' <summary>
        ''' Every page is A4 with one margin on all four sides whatever the sheet's PageSetup says,
        ''' unlike Excel, which takes paper size, orientation and margins from it.
        ''' </summary>
        Private Const PageWidth As Double = 595.28, PageHeight As Double = 841.89, Margin As Double = 28.35

        ''' <summary>
        ''' All text uses the single font found in FontFiles, with bold and italic ignored, whereas
        ''' Excel draws each cell in its own font and style.
        ''' </summary>
        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo("sheet")
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes(FontFiles.First(Function(f) File.Exists(f)))
        End Function

        Friend Shared Sub Write(sheets As IEnumerable(Of Worksheet), fileName As String, usePrintArea As Boolean)
            If Not _fontSet Then
                GlobalFontSettings.FontResolver = New PdfExport()
                _fontSet = True
            End If
            Dim doc As New PdfDocument()
            ' Blank pages would give empty compressed streams that readers refuse.
            doc.Options.CompressContentStreams = False
            For Each s In sheets
                DrawSheet(doc, s, usePrintArea)
            Next
            If doc.PageCount = 0 Then doc.AddPage()
            doc.Save(fileName)
        End Sub

        Private Shared Sub DrawSheet(doc As PdfDocument, s As Worksheet, usePrintArea As Boolean)
            Dim r1, c1, r2, c2 As Integer, xs As Double(), scale As Double
            Dim starts = Pages(s, usePrintArea, r1, c1, r2, c2, xs, scale)
            For i = 0 To starts.Count - 1
                DrawPage(doc.AddPage(), s, starts(i), If(i + 1 < starts.Count, starts(i + 1) - 1, r2), c1, c2, xs, scale)
            Next
        End Sub

        ' The first row of each page after the first, as Excel's HPageBreaks gives them (automatic and manual).
        Friend Shared Function PageBreakRows(s As Worksheet) As List(Of Integer)
            Dim r1, c1, r2, c2 As Integer, xs As Double(), scale As Double
            Return Pages(s, True, r1, c1, r2, c2, xs, scale).Skip(1).ToList()
        End Function

        ' The first row of each page: the print area (or the used cells, merges and pictures) is scaled to the
        ' page width and cut where the page is full or a manual break is set. Also gives the area, its column edges and the scale.
        Private Shared Function Pages(s As Worksheet, usePrintArea As Boolean, ByRef r1 As Integer, ByRef c1 As Integer, ByRef r2 As Integer, ByRef c2 As Integer,
                                      ByRef xs As Double(), ByRef scale As Double) As List(Of Integer)
            Dim ws = s.Sheet
            Dim starts As New List(Of Integer)
            r1 = 1 : c1 = 1 : r2 = 0 : c2 = 0
            Dim area = ws.PageSetup.PrintAreas.FirstOrDefault()
            If usePrintArea AndAlso area IsNot Nothing Then
                r1 = area.RangeAddress.FirstAddress.RowNumber : c1 = area.RangeAddress.FirstAddress.ColumnNumber
                r2 = area.RangeAddress.LastAddress.RowNumber : c2 = area.RangeAddress.LastAddress.ColumnNumber
            Else
                Dim used = ws.RangeUsed(XLCellsUsedOptions.All)
                If used IsNot Nothing Then
                    r2 = used.RangeAddress.LastAddress.RowNumber : c2 = used.RangeAddress.LastAddress.ColumnNumber
                End If
                For Each m In ws.MergedRanges
                    r2 = Math.Max(r2, m.RangeAddress.LastAddress.RowNumber) : c2 = Math.Max(c2, m.RangeAddress.LastAddress.ColumnNumber)
                Next
                For Each sh In s.ShapeList
                    r2 = Math.Max(r2, sh.Row) : c2 = Math.Max(c2, sh.Column)
                Next
            End If
            If r2 = 0 OrElse c2 = 0 Then Return starts

            ' Column edges in points from the area's corner; the area is scaled to the page width.
            ReDim xs(c2 - c1 + 1)
            For c = c1 To c2
                xs(c - c1 + 1) = xs(c - c1) + s.ColumnWidthPt(c)
            Next
            ' The area is shrunk to fit the page width, so its columns never run onto further
            ' pages; Excel at its default zoom prints at full size and spreads wide areas over
            ' more pages.
            scale = Math.Min(1.0, (PageWidth - 2 * Margin) / Math.Max(1, xs(c2 - c1 + 1)))
            Dim breaks = ws.PageSetup.RowBreaks

            Dim pageFirst = r1
            Do While pageFirst <= r2
                starts.Add(pageFirst)
                Dim y As Double = 0
                Dim pageLast = pageFirst
                Do While pageLast <= r2
                    Dim h = s.RowHeightPt(pageLast) * scale
                    If y + h > PageHeight - 2 * Margin AndAlso pageLast > pageFirst Then Exit Do
                    y += h
                    pageLast += 1
                    If breaks.Contains(pageLast - 1) Then Exit Do
                Loop
                pageFirst = pageLast
            Loop
            Return starts
        End Function

        Private Shared Sub DrawPage(page As PdfPage, s As Worksheet, rFirst As Integer, rLast As Integer, c1 As Integer, c2 As Integer, xs As Double(), scale As Double)
            page.Width = XUnit.FromPoint(PageWidth)
            page.Height = XUnit.FromPoint(PageHeight)
            Dim ws = s.Sheet
            Dim ys(rLast - rFirst + 1) As Double
            For r = rFirst To rLast
                ys(r - rFirst + 1) = ys(r - rFirst) + s.RowHeightPt(r) * scale
            Next
            Dim X = Function(c As Integer) Margin + xs(Math.Min(Math.Max(c, c1), c2 + 1) - c1) * scale
            Dim Y = Function(r As Integer) Margin + ys(Math.Min(Math.Max(r, rFirst), rLast + 1) - rFirst)

            Using g = XGraphics.FromPdfPage(page)
                For r = rFirst To rLast
                    For c = c1 To c2
                        Dim cell = ws.Cell(r, c)
                        Dim b = cell.Style.Border
                        If b.TopBorder <> XLBorderStyleValues.None Then g.DrawLine(BorderPen(b.TopBorder), X(c), Y(r), X(c + 1), Y(r))
                        If b.BottomBorder <> XLBorderStyleValues.None Then g.DrawLine(BorderPen(b.BottomBorder), X(c), Y(r + 1), X(c + 1), Y(r + 1))
                        If b.LeftBorder <> XLBorderStyleValues.None Then g.DrawLine(BorderPen(b.LeftBorder), X(c), Y(r), X(c), Y(r + 1))
                        If b.RightBorder <> XLBorderStyleValues.None Then g.DrawLine(BorderPen(b.RightBorder), X(c + 1), Y(r), X(c + 1), Y(r + 1))

                        ' Only borders, text and pictures are drawn: cell fills and font colours
                        ' are left out, though Excel prints them.
                        Dim text = cell.GetFormattedString()
                        If text = "" Then Continue For
                        Dim lastR = r, lastC = c
                        If cell.IsMerged() Then
                            Dim m = cell.MergedRange().RangeAddress
                            If m.FirstAddress.RowNumber <> r OrElse m.FirstAddress.ColumnNumber <> c Then Continue For
                            lastR = m.LastAddress.RowNumber : lastC = m.LastAddress.ColumnNumber
                        End If
                        DrawText(g, cell, text, New XRect(X(c), Y(r), X(lastC + 1) - X(c), Y(lastR + 1) - Y(r)), scale)
                    Next
                Next

                Dim top0 = s.RowTop(rFirst), left0 = s.ColumnLeft(c1)
                For Each sh In s.ShapeList
                    If sh.Row < rFirst OrElse sh.Row > rLast Then Continue For
                    Using ms As New MemoryStream()
                        sh.Picture.ImageStream.Position = 0
                        sh.Picture.ImageStream.CopyTo(ms)
                        ms.Position = 0
                        Using img = XImage.FromStream(ms)
                            g.DrawImage(img, Margin + (sh.Left - left0) * scale, Margin + (sh.Top - top0) * scale, sh.Width * scale, sh.Height * scale)
                        End Using
                    End Using
                Next
            End Using
        End Sub

        Private Shared Function BorderPen(style As XLBorderStyleValues) As XPen
            Select Case style
                Case XLBorderStyleValues.Medium : Return New XPen(XColors.Black, 1.2)
                Case XLBorderStyleValues.Thick : Return New XPen(XColors.Black, 2)
                Case XLBorderStyleValues.Hair : Return New XPen(XColors.Gray, 0.3)
                Case Else : Return New XPen(XColors.Black, 0.5)
            End Select
        End Function

        ' The cell's text in its box: its font size, wrapped when the cell wraps, aligned as the cell says.
        Private Shared Sub DrawText(g As XGraphics, cell As IXLCell, text As String, box As XRect, scale As Double)
            Dim st = cell.Style
            Dim font As New XFont("sheet", Math.Max(1, st.Font.FontSize * scale))
            Dim lines As New List(Of String)
            For Each para In text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
                If Not st.Alignment.WrapText Then
                    lines.Add(para)
                    Continue For
                End If
                Dim line = ""
                For Each ch In para
                    If line <> "" AndAlso g.MeasureString(line & ch, font).Width > box.Width - 2 Then
                        lines.Add(line)
                        line = ""
                    End If
                    line &= ch
                Next
                lines.Add(line)
            Next
            Dim lineHeight = font.GetHeight()
            Dim total = lineHeight * lines.Count
            Dim top As Double
            Select Case st.Alignment.Vertical
                Case XLAlignmentVerticalValues.Top : top = box.Top + 1
                Case XLAlignmentVerticalValues.Center : top = box.Top + (box.Height - total) / 2
                Case Else : top = box.Bottom - total - 1
            End Select
            For Each line In lines
                Dim w = g.MeasureString(line, font).Width
                Dim left As Double
                Select Case st.Alignment.Horizontal
                    Case XLAlignmentHorizontalValues.Center, XLAlignmentHorizontalValues.CenterContinuous : left = box.Left + (box.Width - w) / 2
                    Case XLAlignmentHorizontalValues.Right : left = box.Right - w - 1
                    Case XLAlignmentHorizontalValues.General : left = If(cell.DataType = XLDataType.Number, box.Right - w - 1, box.Left + 1)
                    Case Else : left = box.Left + 1
                End Select
                g.DrawString(line, font, XBrushes.Black, New XRect(left, top, w + 1, lineHeight), XStringFormats.TopLeft)
                top += lineHeight
            Next
        End Sub
    End Class

End Namespace
