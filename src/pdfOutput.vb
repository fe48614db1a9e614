''' <summary>
''' Page and text primitives of the PDF reports: pages with a project header, a running text
''' cursor (dispXLOC, dispYLOC, in points, baseline of the current line), table cells and page
''' numbers. doc, page and gfx are ByRef so that a page added here reaches the caller.
''' </summary>
Public Module pdfOutput

    ' Line height of the running text: a NewLine(2) is the 30 points the reports reserve for a
    ' title line.
    Private Const LineHeight As Integer = 15
    ' Baseline of the last line written by reg/bold/italic; a table drawn straight after its title
    ' (cursor still on that line) starts on the next line.
    Friend lastTextY As Integer = -1

    ''' <summary>
    ''' Closes the current page's graphics, adds a US Letter page and draws the header. The first
    ''' page of a document also sets the page geometry and the font source.
    ''' </summary>
    Public Sub Addpage(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics)
        If gfx IsNot Nothing Then gfx.Dispose()
        If doc.PageCount = 0 Then
            ReportFontResolver.Register()
            inch = 72
            dispLeftMarg = 0.75 * inch : dispRightMarg = 0.75 * inch
            dispTopMarg = 0.5 * inch : dispBotMarg = 0.5 * inch
            headerleft = dispLeftMarg : headerright = 8.5 * inch - dispRightMarg
            headertop = dispTopMarg : headerbot = headertop + 0.6 * inch : headergap = 0.3 * inch
            bodyleft = headerleft : bodyright = headerright
            bodytop = headerbot + headergap : bodybot = 11 * inch - dispBotMarg - 0.4 * inch
            sq_offset = 4
            Title = "Wind Simple" : PrVersion = "V2.0"
        End If
        page = doc.AddPage()
        page.Size = PdfSharp.PageSize.Letter
        gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
        disppagenumber = doc.PageCount

        Dim f As New PdfSharp.Drawing.XFont("Times New Roman", 9, PdfSharp.Drawing.XFontStyle.Regular)
        Dim fb As New PdfSharp.Drawing.XFont("Times New Roman", 10, PdfSharp.Drawing.XFontStyle.Bold)
        Dim w As Double = headerright - headerleft
        Dim br As PdfSharp.Drawing.XBrush = PdfSharp.Drawing.XBrushes.Black
        Dim left As PdfSharp.Drawing.XStringFormat = PdfSharp.Drawing.XStringFormats.TopLeft
        Dim right As PdfSharp.Drawing.XStringFormat = PdfSharp.Drawing.XStringFormats.TopRight
        gfx.DrawString(Title & " " & PrVersion & " - Wind Loads (" & MainDataVariables.Code & ")", fb, br, New PdfSharp.Drawing.XRect(headerleft, headertop, w, 12), left)
        gfx.DrawString("Project: " & MainDataVariables.ProjectTitle, fb, br, New PdfSharp.Drawing.XRect(headerleft, headertop, w, 12), right)
        gfx.DrawString("Prepared by: " & MainDataVariables.PreparedBy, f, br, New PdfSharp.Drawing.XRect(headerleft, headertop + 14, w, 11), left)
        gfx.DrawString("Company: " & MainDataVariables.Company, f, br, New PdfSharp.Drawing.XRect(headerleft, headertop + 14, w, 11), right)
        gfx.DrawString("Phone: " & MainDataVariables.Phone, f, br, New PdfSharp.Drawing.XRect(headerleft, headertop + 26, w, 11), left)
        gfx.DrawString("Email: " & MainDataVariables.Email, f, br, New PdfSharp.Drawing.XRect(headerleft, headertop + 26, w, 11), right)
        gfx.DrawLine(PdfSharp.Drawing.XPens.Black, headerleft, headerbot, headerright, headerbot)

        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC = bodytop
        lastTextY = -1
    End Sub

    ''' <summary>
    ''' Moves the cursor down by lines and back to the left; past bodybot it starts a new page.
    ''' </summary>
    Public Sub NewLine(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, Optional lines As Integer = 1)
        dispYLOC += lines * LineHeight
        dispXLOC = dispLeftMarg + 0.062 * inch
        If dispYLOC > bodybot Then Addpage(doc, page, gfx)
    End Sub

    ' Draws text on the current line at the cursor and moves the cursor past it; a piece that
    ' would run over the right edge goes to the next line first, and a line below the body (a
    ' table just ended there) to a new page.
    Private Sub WriteText(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, text As String, size As Double, style As PdfSharp.Drawing.XFontStyle, Optional rise As Double = 0)
        If dispYLOC > bodybot Then Addpage(doc, page, gfx)
        Dim f As New PdfSharp.Drawing.XFont("Times New Roman", size, style)
        Dim w As Double = gfx.MeasureString(text, f).Width
        If dispXLOC + w > bodyright And dispXLOC > dispLeftMarg + 0.062 * inch Then NewLine(doc, page, gfx)
        gfx.DrawString(text, f, PdfSharp.Drawing.XBrushes.Black, dispXLOC, dispYLOC - rise)
        dispXLOC += CInt(Math.Ceiling(w))
        lastTextY = dispYLOC
    End Sub

    Public Sub reg(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, text As String, Optional size As Double = 11)
        WriteText(doc, page, gfx, text, size, PdfSharp.Drawing.XFontStyle.Regular)
    End Sub

    Public Sub bold(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, text As String, Optional size As Double = 11)
        WriteText(doc, page, gfx, text, size, PdfSharp.Drawing.XFontStyle.Bold)
    End Sub

    Public Sub italic(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, text As String, Optional size As Double = 11)
        WriteText(doc, page, gfx, text, size, PdfSharp.Drawing.XFontStyle.Italic)
    End Sub

    ''' <summary>Regular text followed by a smaller, lowered subscript, e.g. h with e.</summary>
    Public Sub regsubreg(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, main As String, subscript As String)
        WriteText(doc, page, gfx, main, 11, PdfSharp.Drawing.XFontStyle.Regular)
        WriteText(doc, page, gfx, subscript, 8, PdfSharp.Drawing.XFontStyle.Regular, -3)
    End Sub

    ''' <summary>Regular text followed by a smaller superscript raised by sq_offset.</summary>
    Public Sub regsupreg(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, main As String, superscript As String)
        WriteText(doc, page, gfx, main, 11, PdfSharp.Drawing.XFontStyle.Regular)
        WriteText(doc, page, gfx, superscript, 8, PdfSharp.Drawing.XFontStyle.Regular, sq_offset)
    End Sub

    ''' <summary>A Greek letter named by its Symbol-font key, e.g. "g" for gamma and "m" for mu.</summary>
    Public Sub symb(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, letter As String)
        WriteText(doc, page, gfx, "αβχδεφγηιϕκλμνοπθρστυϖωξψζ".Substring(AscW(letter) - AscW("a"), 1), 11, PdfSharp.Drawing.XFontStyle.Regular)
    End Sub

    ''' <summary>A section title in 12 point bold with a rule under it across the body.</summary>
    Public Sub Heading(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, text As String)
        WriteText(doc, page, gfx, text, 12, PdfSharp.Drawing.XFontStyle.Bold)
        gfx.DrawLine(PdfSharp.Drawing.XPens.Gray, bodyleft, dispYLOC + 3, bodyright, dispYLOC + 3)
    End Sub

    ''' <summary>
    ''' One table cell at (x, y), height before width: fill (if a colour is given), frame, then the
    ''' text, bold for "Heading", left-aligned for "Left", otherwise centred. The cursor stays.
    ''' </summary>
    Public Sub Draw_textbox(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, text As String, style As String, alignment As String, x As Double, y As Double, height As Double, width As Double, Optional fill As System.Drawing.Color = Nothing)
        If Not fill.IsEmpty Then gfx.DrawRectangle(New PdfSharp.Drawing.XSolidBrush(PdfSharp.Drawing.XColor.FromArgb(fill.ToArgb())), x, y, width, height)
        gfx.DrawRectangle(PdfSharp.Drawing.XPens.Black, x, y, width, height)
        Dim size As Double = 10
        Dim f As New PdfSharp.Drawing.XFont("Times New Roman", size, If(style = "Heading", PdfSharp.Drawing.XFontStyle.Bold, PdfSharp.Drawing.XFontStyle.Regular))
        ' Long text shrinks to fit its cell.
        Do While size > 6 And gfx.MeasureString(text, f).Width > width - 4
            size -= 0.5
            f = New PdfSharp.Drawing.XFont("Times New Roman", size, f.Style)
        Loop
        If alignment = "Left" Then
            gfx.DrawString(text, f, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(x + 3, y, width - 3, height), PdfSharp.Drawing.XStringFormats.CenterLeft)
        Else
            gfx.DrawString(text, f, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(x, y, width, height), PdfSharp.Drawing.XStringFormats.Center)
        End If
    End Sub

    ''' <summary>
    ''' Stamps "Page i of N" in the bottom margin of every page, once all pages exist.
    ''' </summary>
    Public Sub writePageNo(ByRef doc As PdfSharp.Pdf.PdfDocument, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics)
        If gfx IsNot Nothing Then gfx.Dispose()
        gfx = Nothing
        Dim f As New PdfSharp.Drawing.XFont("Times New Roman", 9, PdfSharp.Drawing.XFontStyle.Regular)
        For i As Integer = 0 To doc.PageCount - 1
            Using g = PdfSharp.Drawing.XGraphics.FromPdfPage(doc.Pages(i), PdfSharp.Drawing.XGraphicsPdfPageOptions.Append)
                g.DrawString("Page " & (i + 1) & " of " & doc.PageCount, f, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(bodyleft, 11 * inch - dispBotMarg, bodyright - bodyleft, 14), PdfSharp.Drawing.XStringFormats.Center)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' A drawing as an XImage: this PDFsharp build takes no Bitmap, so it goes through a BMP stream,
    ''' flattened onto white first (the BMP importer drops transparency, which would turn black).
    ''' </summary>
    Public Function ToXImage(bmp As System.Drawing.Bitmap) As PdfSharp.Drawing.XImage
        Dim flat As New System.Drawing.Bitmap(bmp.Width, bmp.Height, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        Using g = System.Drawing.Graphics.FromImage(flat)
            g.Clear(System.Drawing.Color.White)
            g.DrawImage(bmp, 0, 0, bmp.Width, bmp.Height)
        End Using
        Dim ms As New System.IO.MemoryStream
        flat.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
        ms.Position = 0
        Return PdfSharp.Drawing.XImage.FromStream(ms)
    End Function

End Module
