' Draws two bordered, colour-coded tables of values into the PDF page with PDFsharp: one for the
' parapet along building width B, one for the parapet along length L. Every cell is a multiple of
' the shared PdfVariables row and column sizes, placed from the shared dispXLOC and dispYLOC
' fields. Each table is built in the same order: zone colour fills, then the outline and grid
' lines over them, then labels, then values read from MainDataVariables arrays. Between the tables
' the position fields are reset, advanced and room-checked, which may add a page. After the second
' table they are advanced again so the caller's next output starts below it.
Imports WindSimple.FiguresDrawingVariables
Imports WindSimple.DataChecker

Partial Public Module pdfReportText

    ''' <summary>
    ''' Both tables use five columns: columns 0 and 1 together hold the load-case label, column 2
    ''' the face label, column 3 the coloured zone name, and column 4 the value. Row 0 holds the
    ''' title and is not split by any vertical line. The parameters are ByRef and are passed on to
    ''' NewLine and Addpage, so any replacement those calls make through their own ByRef parameters
    ''' reaches both this method's later drawing and the caller.
    ''' </summary>
    Public Sub DrawCCParapetTable_Mansard(ByRef doc As Object, ByRef page As Object, ByRef gfx As PdfSharp.Drawing.XGraphics)
        ' Runs before dispXLOC and dispYLOC are first read, so the first table is laid out from
        ' the position as it stands once this call returns.
        pdfOutput.NewLine(doc, page, gfx, 1)
        Dim titleFont As PdfSharp.Drawing.XFont
        Dim tableFont As PdfSharp.Drawing.XFont
        Dim boxBrush As PdfSharp.Drawing.XSolidBrush
        ' txtSize holds the measured size of a label's first line, or of a single-line cell text.
        ' Its Height is also used as the line step for two-line labels.
        Dim txtSize As PdfSharp.Drawing.XSize
        Dim txt As String
        Dim txt1 As String
        ' Holds the measured size of the second line of a two-line label, so that line can be
        ' centred on its own width.
        Dim txtpdf As PdfSharp.Drawing.XSize
        ' Scratch coordinates, reassigned before every fill and every string. Nothing depends on
        ' their value carrying over from one block to the next.
        Dim x As Single
        Dim y As Single

        'Set up some default dimensions for table
        PdfVariables.tablemargin = 0.27 * PdfVariables.inch
        ' These three are shared PdfVariables fields, not locals, so they keep these values after
        ' the method returns. Every position below is a multiple of rowwidth or columnwidth, so
        ' changing either one rescales both tables and their text placement together.
        PdfVariables.rowwidth = 0.22 * PdfVariables.inch
        PdfVariables.columnwidth = 0.8 * PdfVariables.inch
        ' The Integer type holds the rounded product, so tblWidth and tblHeight are whole units.
        ' The grid lines use unrounded multiples of columnwidth and rowwidth.
        Dim tblWidth As Integer = 5 * PdfVariables.columnwidth
        ' Worked example: with rowwidth at 15.84, twelve rows give 190.08, which is stored as 190.
        ' The outline drawn from this value can therefore differ by a fraction of a unit from the
        ' grid lines and fills computed from rowwidth directly.
        Dim tblHeight As Integer = 12 * PdfVariables.rowwidth

        'Set up drawing pens for table shapes, lines, and text
        Dim BlackPen As New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColors.Black, 1)
        ' Labels and titles use the bold font, and the numeric values use the regular one. Every
        ' MeasureString call in this method passes titleFont, even for text later drawn in
        ' tableFont.
        titleFont = New PdfSharp.Drawing.XFont("Times New Roman", 10, PdfSharp.Drawing.XFontStyle.Bold)
        tableFont = New PdfSharp.Drawing.XFont("Times New Roman", 10, PdfSharp.Drawing.XFontStyle.Regular)

        'Draw colors in wall boxes
        'windward Wall
        boxBrush = New PdfSharp.Drawing.XSolidBrush()
        ' Fills go in column 3, one row per zone, and are drawn before the outline and grid so the
        ' black lines land on top of the colour. Each fill's row matches the row of the zone label
        ' written later. The single boxBrush is reused, so its Color must be set before each
        ' DrawRectangle.
        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color416.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + PdfVariables.rowwidth
        ' Passing a brush with no pen fills the cell without a border. The grid lines drawn
        ' afterwards supply its edges.
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color516.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 2 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        ' Row 3 is the first Leeward Face row of load case A. Its colour pairs with the "Zone 2n
        ' (-)" label.
        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color2n.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 3 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color3e.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 4 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color3r.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 5 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        ' Rows 6 and 7 take their own colours, which pair with the two labels that carry a quote
        ' character.
        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color2pp.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 6 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color3pp.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 7 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        ' Rows 8 to 11 belong to load case B. They alternate the same two colours used for rows 1
        ' and 2, pairing with the Zone 4 and Zone 5 labels.
        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color416.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 8 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color516.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 9 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color416.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 10 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color516.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 11 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        'Draw table shape and lines
        gfx.DrawRectangle(BlackPen, PdfVariables.dispXLOC, PdfVariables.dispYLOC, tblWidth, tblHeight)

        'Draw lines in WS table
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC, PdfVariables.dispYLOC + PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + PdfVariables.rowwidth)
        ' The full-width line at row 8 separates load case A (rows 1 to 7) from load case B (rows
        ' 8 to 11).
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC, PdfVariables.dispYLOC + 8 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 8 * PdfVariables.rowwidth)
        ' These two lines start at column 2, so they split the face column while leaving the
        ' merged load-case label in columns 0 and 1 intact. The row 3 line ends Windward Face for
        ' case A; the row 10 line does the same for case B.
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 3 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 3 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 10 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 10 * PdfVariables.rowwidth)
        ' Lines that start at column 3 separate single zone rows. They cross only the zone and
        ' value columns, leaving the multi-row face labels in column 2 unbroken.
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 2 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 2 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 4 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 4 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 5 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 5 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 6 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 6 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 7 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 7 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 9 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 9 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 11 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 11 * PdfVariables.rowwidth)
        ' The vertical lines run from row 1 down to the table bottom, so the title row above them
        ' reads as one cell across the full width.
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth, PdfVariables.dispYLOC + PdfVariables.rowwidth, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 12 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + PdfVariables.rowwidth, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 12 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth, PdfVariables.dispYLOC + PdfVariables.rowwidth, PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 12 * PdfVariables.rowwidth)

        'Write labels on WS table
        txt = "For parapet along building width B"
        ' DrawString is called without an XStringFormat, so y is taken as the text baseline. A
        ' baseline at 0.65 of a row keeps the title inside row 0, and x sits 2 units inside the
        ' left border.
        y = PdfVariables.dispYLOC + 0.65 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Windward Parapet"
        ' Two-line labels measure both lines up front, because each line is centred horizontally
        ' on its own width.
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "(Load Case A)"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Rows 1 to 8 form the case A block, and 4.5 rows is its vertical midpoint. The first
        ' line's baseline sits there and the second line falls below it.
        y = PdfVariables.dispYLOC + 4.5 * PdfVariables.rowwidth
        ' The label is centred across the two-column span. For example, a 115-unit span and a
        ' 95-unit string give an x offset of (115 - 95) / 2 = 10 from the left border.
        x = PdfVariables.dispXLOC + (2 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        ' The second line's baseline is one measured line height below the first, and it is
        ' centred on its own width.
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + (2 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Leeward Parapet"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "(Load Case B)"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Rows 8 to 12 form the case B block, and 10 rows is its midpoint.
        y = PdfVariables.dispYLOC + 10 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + (2 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + (2 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Windward"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "Face"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Windward Face for case A spans rows 1 to 3, so its first line sits on the 2-row
        ' midpoint.
        y = PdfVariables.dispYLOC + 2 * PdfVariables.rowwidth
        ' The label is centred within column 2 alone, starting from that column's left edge at 2
        ' columnwidths.
        x = PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Leeward"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "Face"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Leeward Face for case A spans rows 3 to 8, with its midpoint at 5.5 rows.
        y = PdfVariables.dispYLOC + 5.5 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Windward"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "Face"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Windward Face for case B spans rows 8 to 10, with its midpoint at 9 rows.
        y = PdfVariables.dispYLOC + 9 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Leeward"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "Face"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Leeward Face for case B spans rows 10 to 12, with its midpoint at 11 rows.
        y = PdfVariables.dispYLOC + 11 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Zone 4 (+)"
        txtSize = gfx.MeasureString(txt, titleFont)
        ' Row 1 spans 1 to 2 rowwidths. The baseline starts at the row's midpoint and moves down
        ' by half the gap between row height and text height. With a row of 16 and text of 12, y
        ' is 1.5 rows plus 2.
        y = PdfVariables.dispYLOC + 1.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        ' The label is centred in column 3, over the colour fill drawn for this row.
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 5 (+)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 2.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 2n (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 3.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 3e (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 4.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 3r (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 5.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' A doubled quote inside a VB string literal prints as one quote character, so this label
        ' prints as Zone 2"(-).
        txt = "Zone 2""(-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 6.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 3"" (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 7.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 4 (+)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 8.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 5 (+)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 9.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' The two leeward rows of case B reuse the Zone 4 and Zone 5 names with a minus sign.
        ' Their values come from CCPParapetCBLeeward rather than CCPParapetCBWindward.
        txt = "Zone 4 (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 10.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 5 (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 11.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        'Write data into the WS table
        txt = Format(MainDataVariables.CCPParapetCAWindward(0), "0.00")
        ' These values go straight through Format with no NA handling, unlike the CCPParapetC1
        ' cells below. Format with "0.00" rounds to two decimals, so 1.236 prints as 1.24.
        txtSize = gfx.MeasureString(txt, titleFont)
        ' This uses the same vertical formula as the zone label in this row, so the value and its
        ' label share a baseline.
        y = PdfVariables.dispYLOC + 1.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        ' The value is centred in column 4, whose left edge is at 4 columnwidths.
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = Format(MainDataVariables.CCPParapetCAWindward(1), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 2.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' NulNumtoNA's "NA" prints as is; a number prints to two decimals. Index 2 of
        ' CCPParapetC1 belongs to zone 2n. The second table reads index 1 for zone 2e, so these
        ' indices are not interchangeable.
        txt = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(2))
        ' Val parses the text and Format rounds it to two decimals, so "-1.236" becomes -1.236 and
        ' then "-1.24".
        If IsNumeric(txt) Then txt = Format(Val(txt), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 3.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' Index 4 fills the Zone 3e row here, and the second table reads the same index for its
        ' Zone 3e row.
        txt = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(4))
        If IsNumeric(txt) Then txt = Format(Val(txt), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 4.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' Indices 5, 7 and 8 fill the 3r and the two quote-marked zone rows. The second table
        ' reads none of them.
        txt = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(5))
        If IsNumeric(txt) Then txt = Format(Val(txt), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 5.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(7))
        If IsNumeric(txt) Then txt = Format(Val(txt), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 6.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(8))
        If IsNumeric(txt) Then txt = Format(Val(txt), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 7.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' The case B rows read CCPParapetCBWindward and CCPParapetCBLeeward at indices 0 and 1.
        ' The second table shows the same four values.
        txt = Format(MainDataVariables.CCPParapetCBWindward(0), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 8.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = Format(MainDataVariables.CCPParapetCBWindward(1), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 9.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = Format(MainDataVariables.CCPParapetCBLeeward(0), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 10.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = Format(MainDataVariables.CCPParapetCBLeeward(1), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 11.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        ' This is the last cell of the first table. The shared position fields are moved only
        ' after it, so every coordinate in the first table used the dispXLOC and dispYLOC that
        ' were current on entry.
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        'Reset PdfVariables.dispXLOC
        PdfVariables.dispXLOC = PdfVariables.dispLeftMarg + 0.062 * PdfVariables.inch
        ' The room check just below this advance compares dispYLOC + 30 + 142.56 with bodybot. It
        ' runs before any part of the second table is drawn, so the second table is never split
        ' across two pages. The sum is a fixed number, not tblHeight, so it does not follow
        ' changes to rowwidth or to the second table's row count. If a page is added, the second
        ' table starts from whatever dispYLOC and dispXLOC hold once Addpage returns.
        PdfVariables.dispYLOC = PdfVariables.dispYLOC + tblHeight + PdfVariables.tablemargin

        'Check to see if there is room on page for this table
        If PdfVariables.dispYLOC + 30 + 142.56 > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)

        'Draw colors in wall boxes
        'Side wall
        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color416.ToArgb())
        ' The second table begins here. Every coordinate from this point on is computed from the
        ' reset and advanced dispXLOC and dispYLOC, or from their values after a new page was
        ' added.
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color516.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 2 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        ' Row 3 here is Zone 2e, so its colour differs from the 2n colour in the same row of the
        ' first table.
        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color2e.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 3 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color3e.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 4 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        ' Rows 5 to 8 hold load case B and alternate the same two colours as rows 1 and 2.
        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color416.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 5 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color516.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 6 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color416.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 7 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        boxBrush.Color = PdfSharp.Drawing.XColor.FromArgb(FiguresDrawingVariables.Color516.ToArgb())
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth
        y = PdfVariables.dispYLOC + 8 * PdfVariables.rowwidth
        gfx.DrawRectangle(boxBrush, x, y, PdfVariables.columnwidth, PdfVariables.rowwidth)

        ' Only the height is recomputed, because the second table keeps five columns. The value is
        ' rounded to an Integer as before and is reused by the final advance at the end of the
        ' method.
        tblHeight = 9 * PdfVariables.rowwidth

        'Draw table shape and lines
        gfx.DrawRectangle(BlackPen, PdfVariables.dispXLOC, PdfVariables.dispYLOC, tblWidth, tblHeight)

        'Draw lines in WS table
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC, PdfVariables.dispYLOC + PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + PdfVariables.rowwidth)
        ' The full-width line at row 5 divides load case A (rows 1 to 4) from load case B (rows 5
        ' to 8).
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC, PdfVariables.dispYLOC + 5 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 5 * PdfVariables.rowwidth)
        ' Lines starting at column 2 at rows 3 and 7 close the Windward Face blocks, leaving the
        ' load-case label columns unbroken.
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 3 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 3 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 7 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 7 * PdfVariables.rowwidth)
        ' Lines starting at column 3 separate the single zone rows within each face block.
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 2 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 2 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 4 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 4 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 6 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 6 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 8 * PdfVariables.rowwidth, PdfVariables.dispXLOC + tblWidth, PdfVariables.dispYLOC + 8 * PdfVariables.rowwidth)
        ' The verticals stop at row 9, the new table bottom, rather than at row 12.
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth, PdfVariables.dispYLOC + PdfVariables.rowwidth, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 9 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + PdfVariables.rowwidth, PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 9 * PdfVariables.rowwidth)
        gfx.DrawLine(BlackPen, PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth, PdfVariables.dispYLOC + PdfVariables.rowwidth, PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth, PdfVariables.dispYLOC + 9 * PdfVariables.rowwidth)

        'Write labels on WS table
        txt = "For parapet along building length L"
        ' The title uses the same baseline and inset as the first table's title.
        y = PdfVariables.dispYLOC + 0.65 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Windward Parapet"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "(Load Case A)"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Rows 1 to 5 form the case A block here, and 3 rows is their midpoint.
        y = PdfVariables.dispYLOC + 3 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + (2 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + (2 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Leeward Parapet"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "(Load Case B)"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Rows 5 to 9 form the case B block, whose midpoint is 7 rows. This label's first line is
        ' placed half a row above that, at 6.5.
        y = PdfVariables.dispYLOC + 6.5 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + (2 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + (2 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Windward"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "Face"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        y = PdfVariables.dispYLOC + 2 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Leeward"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "Face"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Leeward Face for case A spans rows 3 to 5. The first line is placed a quarter row above
        ' the 4-row midpoint.
        y = PdfVariables.dispYLOC + 3.75 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Windward"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "Face"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Windward Face for case B spans rows 5 to 7, and this label sits a quarter row above
        ' their 6-row midpoint.
        y = PdfVariables.dispYLOC + 5.75 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Leeward"
        txtSize = gfx.MeasureString(txt, titleFont)
        txt1 = "Face"
        txtpdf = gfx.MeasureString(txt1, titleFont)
        ' Leeward Face for case B spans rows 7 to 9, and this label sits a quarter row above their
        ' 8-row midpoint.
        y = PdfVariables.dispYLOC + 7.75 * PdfVariables.rowwidth
        x = PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)
        gfx.DrawString(txt1, titleFont, PdfSharp.Drawing.XBrushes.Black, PdfVariables.dispXLOC + 2 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtpdf.Width) / 2, y + txtSize.Height)

        txt = "Zone 4 (+)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 1.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 5 (+)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 2.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' Zone 2e takes row 3 in this table, matching the Color2e fill drawn for that row.
        txt = "Zone 2e (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 3.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 3e (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 4.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' Rows 5 to 8 repeat the Zone 4 and Zone 5 names for load case B, with plus signs on the
        ' windward face and minus signs on the leeward face.
        txt = "Zone 4 (+)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 5.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 5 (+)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 6.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 4 (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 7.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = "Zone 5 (-)"
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 8.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 3 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, titleFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        'Write data into the WS table
        txt = Format(MainDataVariables.CCPParapetCAWindward(0), "0.00")
        ' Rows 1 and 2 show the same CCPParapetCAWindward values as the first table's rows 1 and
        ' 2.
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 1.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = Format(MainDataVariables.CCPParapetCAWindward(1), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 2.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' Index 1 fills the Zone 2e row. It goes through the same NA check and two-decimal
        ' formatting as the other CCPParapetC1 cells.
        txt = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(1))
        If IsNumeric(txt) Then txt = Format(Val(txt), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 3.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' This is the same index 4 cell shown for Zone 3e in the first table.
        txt = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(4))
        If IsNumeric(txt) Then txt = Format(Val(txt), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 4.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        ' Rows 5 to 8 repeat the first table's case B values in the same order.
        txt = Format(MainDataVariables.CCPParapetCBWindward(0), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 5.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = Format(MainDataVariables.CCPParapetCBWindward(1), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 6.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = Format(MainDataVariables.CCPParapetCBLeeward(0), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 7.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        txt = Format(MainDataVariables.CCPParapetCBLeeward(1), "0.00")
        txtSize = gfx.MeasureString(txt, titleFont)
        y = PdfVariables.dispYLOC + 8.5 * PdfVariables.rowwidth + (1 * PdfVariables.rowwidth - txtSize.Height) / 2
        x = PdfVariables.dispXLOC + 4 * PdfVariables.columnwidth + (1 * PdfVariables.columnwidth - txtSize.Width) / 2
        gfx.DrawString(txt, tableFont, PdfSharp.Drawing.XBrushes.Black, x, y)

        'Reset PdfVariables.dispXLOC and dispYLOC
        PdfVariables.dispXLOC = PdfVariables.dispLeftMarg + 0.062 * PdfVariables.inch
        ' Moves down by the second table's rounded 9-row height plus tablemargin. No room check
        ' follows this advance, so whatever is drawn next starts at this position.
        PdfVariables.dispYLOC = PdfVariables.dispYLOC + tblHeight + PdfVariables.tablemargin

    End Sub
End Module
