' Draws two fixed-layout tables of parapet pressure values for a gable building onto a PDF page
' through PdfSharp: the first for the parapet along width B, the second along length L. Both
' tables are placed from the shared cursor dispXLOC/dispYLOC and sized from the module-level
' rowwidth and columnwidth. Each is built in the same order: colour fills in the zone column, then
' the border and grid lines, then the text labels, then the numbers read from the CCPParapet
' arrays. Between the two tables the cursor moves down past the first one and a page break may be
' taken. After the second table the cursor is left just below it for whatever is drawn next.
Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Partial Public Module pdfReportText
#Region "    DrawCCParapetTable_Gable"
    ''' <summary>
    ''' doc, page and gfx are ByRef, so if pdfOutput.NewLine or pdfOutput.Addpage replaces them, the
    ''' later drawing calls here and the caller both see the replacement. Each table has five
    ''' columns: columns 0-1 merged for the load case, column 2 for the parapet face, column 3 for
    ''' the coloured zone name and column 4 for the value.
    ''' </summary>
    Public Sub DrawCCParapetTable_Gable(ByRef doc As PdfDocument, ByRef page As PdfPage, ByRef gfx As XGraphics)
        ' Called before the cursor is read, so every position below is computed from wherever this
        ' call leaves dispXLOC and dispYLOC.
        pdfOutput.NewLine(doc, page, gfx, 1)
        '两个表会占到多少空间,计算设备空间,不够则换行
        tablemargin = 0.27 * inch
        rowwidth = 0.22 * inch
        columnwidth = 0.8 * inch

        ' Storing the product in an Integer rounds it to the nearest whole number; totalw is
        ' reused unchanged for the second table.
        Dim totalw As Integer = 5 * columnwidth
        ' One title row plus nine data rows for the width-B table; it is reassigned to nine rows
        ' before the second table is drawn.
        Dim totalh As Integer = (2 + 8) * rowwidth

        ' A single 1-unit black pen draws both outer borders and every grid line in both tables.
        Dim pen As New XPen(XColors.Black, 1)
        Dim font_bold As New XFont("Times New Roman", 10, XFontStyle.Bold)
        ' Despite the name, this font is the same size as font_bold and differs only in weight; it
        ' is used only for the numeric values.
        Dim font_small As New XFont("Times New Roman", 10, XFontStyle.Regular)

        ' XLOC and YLOC hold the top-left corner of the coloured cell being filled.
        Dim XLOC, YLOC As Single

        ' One brush serves every fill and only its Color changes between rectangles, so each Color
        ' assignment must come before the DrawRectangle it belongs to.
        Dim fillBrush As New XSolidBrush() '设置背景颜色

        '图例
        '第一个 3 红
        fillBrush.Color = XColor.FromArgb(Color416.ToArgb())
        ' For data row n the cell's top-left corner is (dispXLOC + 3 * columnwidth, dispYLOC + n *
        ' rowwidth), and the cell is exactly one column wide and one row tall.
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 1 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)
        '第二个 3 橙
        fillBrush.Color = XColor.FromArgb(Color516.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 2 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)
        '第三个 3绿
        fillBrush.Color = XColor.FromArgb(Color2n.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 3 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)
        '第四个 3 蓝绿
        fillBrush.Color = XColor.FromArgb(Color3e.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 4 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)
        '第五个 3
        fillBrush.Color = XColor.FromArgb(Color3r.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 5 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        ' Rows 6 to 9 alternate the Zone 4 and Zone 5 colours for the four Load Case B rows.
        fillBrush.Color = XColor.FromArgb(Color416.ToArgb()) '设置背景颜色
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 6 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color516.ToArgb()) '设置背景颜色
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 7 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color416.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 8 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color516.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 9 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)
        '画表格
        gfx.DrawRectangle(pen, dispXLOC, dispYLOC, totalw, totalh)
        gfx.DrawLine(pen, dispXLOC, dispYLOC + rowwidth, dispXLOC + totalw, dispYLOC + rowwidth)
        gfx.DrawLine(pen, dispXLOC, dispYLOC + 6 * rowwidth, dispXLOC + totalw, dispYLOC + 6 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 2 * columnwidth, dispYLOC + 3 * rowwidth, dispXLOC + totalw, dispYLOC + 3 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 2 * columnwidth, dispYLOC + 8 * rowwidth, dispXLOC + totalw, dispYLOC + 8 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 2 * rowwidth, dispXLOC + totalw, dispYLOC + 2 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 4 * rowwidth, dispXLOC + totalw, dispYLOC + 4 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 5 * rowwidth, dispXLOC + totalw, dispYLOC + 5 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 7 * rowwidth, dispXLOC + totalw, dispYLOC + 7 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 9 * rowwidth, dispXLOC + totalw, dispYLOC + 9 * rowwidth)

        ' The three vertical lines start at row 1, which leaves the title row as one merged cell
        ' across all five columns.
        gfx.DrawLine(pen, dispXLOC + 2 * columnwidth, dispYLOC + rowwidth, dispXLOC + 2 * columnwidth, dispYLOC + 10 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + rowwidth, dispXLOC + 3 * columnwidth, dispYLOC + 10 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 4 * columnwidth, dispYLOC + rowwidth, dispXLOC + 4 * columnwidth, dispYLOC + 10 * rowwidth)
        '顶部add A
        Dim text As String
        Dim size As XSize, size2 As XSize
        Dim width, height As Single

        ' The title is left-aligned a fixed 2 units inside the border, and the CInt rounds that x
        ' position to a whole unit.
        text = "For parapet along building width B"
        ' When no XStringFormat is given, PdfSharp treats y as the text baseline, so 0.65 of a row
        ' puts the baseline in the lower part of the title row.
        height = dispYLOC + 0.65 * rowwidth
        width = CInt(dispXLOC + 2) '第一列

        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)

        'zoneA
        text = "Windward Parapet"
        size = gfx.MeasureString(text, font_bold)
        Dim text2 As String = "(Load Case A)"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 3 * rowwidth '第四行
        ' To centre across the two merged columns, x = left + (2 * columnwidth - textWidth) / 2.
        ' For example, text 1.0 inch wide gives (1.6 - 1.0) / 2 = 0.3 inch from the left border.
        width = dispXLOC + (2 * columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        ' The second line is measured on its own and centred on its own width, so the two lines
        ' can start at different x positions.
        gfx.DrawString(text2, font_bold, XBrushes.Black, (dispXLOC + (2 * columnwidth - size2.Width) / 2), height + size.Height)
        'zoneB
        text = "Leeward Parapet"
        size = gfx.MeasureString(text, font_bold)
        text2 = "(Load Case B)"
        size2 = gfx.MeasureString(text2, font_bold)
        ' The Load Case B block runs from row 6 to row 10, so its label is placed further down
        ' than the Load Case A label.
        height = dispYLOC + 7.5 * rowwidth
        width = dispXLOC + (2 * columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + (2 * columnwidth - size2.Width) / 2, height + size.Height)
        'Windward
        text = "Windward"
        size = gfx.MeasureString(text, font_bold)
        text2 = "Face"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 2 * rowwidth '第三行
        ' To centre within one column, x = dispXLOC + 2 * columnwidth + (columnwidth - textWidth)
        ' / 2. A word 0.5 inch wide is therefore inset (0.8 - 0.5) / 2 = 0.15 inch from column 2's
        ' left line.
        width = dispXLOC + 2 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - size2.Width) / 2, height + size.Height)

        'yz Leeward
        text = "Leeward"
        size = gfx.MeasureString(text, font_bold)
        text2 = "Face"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 4.0 * rowwidth '第五行
        width = dispXLOC + 2 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - size2.Width) / 2, height + size.Height)
        'yz Windward
        text = "Windward"
        size = gfx.MeasureString(text, font_bold)
        text2 = "Face"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 7 * rowwidth '第八行
        width = dispXLOC + 2 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - size2.Width) / 2, height + size.Height)
        'yz Leeward
        text = "Leeward"
        size = gfx.MeasureString(text, font_bold)
        text2 = "Face"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 9 * rowwidth
        width = dispXLOC + 2 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - size2.Width) / 2, height + size.Height)


        'zone4r
        text = "Zone 4 (+)"
        size = gfx.MeasureString(text, font_bold)
        ' For data row n, y = dispYLOC + (n + 0.5) * rowwidth + (rowwidth - textHeight) / 2. For
        ' row 1, with text 0.16 inch tall and rowwidth 0.22 inch, that is 0.33 + 0.03 = 0.36 inch
        ' below the table top.
        height = dispYLOC + 1.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 5 (+)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 2.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)

        'zone2r
        text = "Zone 2n (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 3.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 3e (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 4.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 3r (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 5.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)


        'Lzone4r
        text = "Zone 4 (+)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 6.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 5 (+)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 7.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)

        'Lzone2r
        text = "Zone 4 (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 8.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 5 (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 9.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        '一共10行数
        text = Format(CCPParapetCAWindward(0), "0.00")
        ' The width is measured with font_bold while the text is drawn with font_small, so the
        ' centring is computed from the bold width.
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 1.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)
        text = Format(CCPParapetCAWindward(1), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 2.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        ' NulNumtoNA's text prints as is when it is "NA", and to two decimals otherwise.
        ' CCPParapetC1 indices here: 2 for Zone 2n, 4 for Zone 3e, 5 for Zone 3r.
        text = NulNumtoNA(CCPParapetC1(2))
        ' IsNumeric guards the Val call, so only a numeric string is converted back to a number
        ' and reformatted; for example, a returned -1.234 is drawn as -1.23.
        If IsNumeric(text) Then text = Format(Val(text), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 3.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)
        'rLeeward
        text = NulNumtoNA(CCPParapetC1(4))
        If IsNumeric(text) Then text = Format(Val(text), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 4.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        text = NulNumtoNA(CCPParapetC1(5))
        If IsNumeric(text) Then text = Format(Val(text), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 5.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        ' Load Case B values start here: the windward face's Zone 4 and Zone 5 come from
        ' CCPParapetCBWindward at indices 0 and 1, and the leeward face's come from
        ' CCPParapetCBLeeward.
        text = Format(CCPParapetCBWindward(0), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 6.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)
        text = Format(CCPParapetCBWindward(1), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 7.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        text = Format(CCPParapetCBLeeward(0), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 8.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)
        text = Format(CCPParapetCBLeeward(1), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 9.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        ' The cursor moves down past the first table plus tablemargin, and x is reset to the left
        ' margin plus a small inset, ready for the second table.
        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC = dispYLOC + totalh + tablemargin


        ' The fit test is made once, before any part of the second table is drawn, so the second
        ' table is either drawn where the cursor is or after Addpage, never split. It compares the
        ' cursor plus a fixed allowance against bodybot.
        If dispYLOC + 30 + 142.56 > bodybot Then pdfOutput.Addpage(doc, page, gfx)

        '二、侧面
        fillBrush.Color = XColor.FromArgb(Color416.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 1 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color516.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 2 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color2e.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 3 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color3e.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 4 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color416.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 5 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color516.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 6 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color416.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 7 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        fillBrush.Color = XColor.FromArgb(Color516.ToArgb())
        XLOC = dispXLOC + 3 * columnwidth
        YLOC = dispYLOC + 8 * rowwidth
        gfx.DrawRectangle(fillBrush, XLOC, YLOC, columnwidth, rowwidth)

        ' totalh is reassigned to nine rows, a title row plus eight data rows; totalw keeps the
        ' five-column width from the first table.
        totalh = 9 * rowwidth
        gfx.DrawRectangle(pen, dispXLOC, dispYLOC, totalw, totalh)
        ' The grid follows the first table's pattern one row shorter. Full-width lines at rows 1
        ' and 5 bound the two load-case blocks, lines at rows 3 and 7 start at column 2, and the
        ' per-row lines at rows 2, 4, 6 and 8 start at column 3.
        gfx.DrawLine(pen, dispXLOC, dispYLOC + rowwidth, dispXLOC + totalw, dispYLOC + rowwidth)

        gfx.DrawLine(pen, dispXLOC, dispYLOC + 5 * rowwidth, dispXLOC + totalw, dispYLOC + 5 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 2 * columnwidth, dispYLOC + 3 * rowwidth, dispXLOC + totalw, dispYLOC + 3 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 2 * columnwidth, dispYLOC + 7 * rowwidth, dispXLOC + totalw, dispYLOC + 7 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 2 * rowwidth, dispXLOC + totalw, dispYLOC + 2 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 4 * rowwidth, dispXLOC + totalw, dispYLOC + 4 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 6 * rowwidth, dispXLOC + totalw, dispYLOC + 6 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + 8 * rowwidth, dispXLOC + totalw, dispYLOC + 8 * rowwidth)

        ' The vertical lines run from row 1 down to row 9, the bottom of this shorter table.
        gfx.DrawLine(pen, dispXLOC + 2 * columnwidth, dispYLOC + rowwidth, dispXLOC + 2 * columnwidth, dispYLOC + 9 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 3 * columnwidth, dispYLOC + rowwidth, dispXLOC + 3 * columnwidth, dispYLOC + 9 * rowwidth)
        gfx.DrawLine(pen, dispXLOC + 4 * columnwidth, dispYLOC + rowwidth, dispXLOC + 4 * columnwidth, dispYLOC + 9 * rowwidth)

        ' The title is placed the same way as in the first table, measured from the reset
        ' dispXLOC.
        text = "For parapet along building length L"
        height = dispYLOC + 0.65 * rowwidth
        width = CInt(dispXLOC + 2) '第一列
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)

        'zoneA
        text = "Windward Parapet"
        size = gfx.MeasureString(text, font_bold)
        text2 = "(Load Case A)"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 3 * rowwidth '第四行
        width = dispXLOC + (2 * columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + (2 * columnwidth - size2.Width) / 2, height + size.Height)

        'zoneB
        text = "Leeward Parapet"
        size = gfx.MeasureString(text, font_bold)
        text2 = "(Load Case B)"
        size2 = gfx.MeasureString(text2, font_bold)
        ' Load Case B here spans rows 5 to 9, so its label baseline is at 6.5 rows instead of the
        ' first table's 7.5.
        height = dispYLOC + 6.5 * rowwidth
        width = dispXLOC + (2 * columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + (2 * columnwidth - size2.Width) / 2, height + size.Height)

        'Windward
        text = "Windward"
        size = gfx.MeasureString(text, font_bold)
        text2 = "Face"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 2 * rowwidth '第三行
        width = dispXLOC + 2 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - size2.Width) / 2, height + size.Height)
        'yx Leeward
        text = "Leeward"
        size = gfx.MeasureString(text, font_bold)
        text2 = "Face"
        size2 = gfx.MeasureString(text2, font_bold)
        ' In this table the face labels use baselines at 2, 3.75, 5.75 and 7.75 rows, one for each
        ' of the four two-row face blocks.
        height = dispYLOC + 3.75 * rowwidth
        width = dispXLOC + 2 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - size2.Width) / 2, height + size.Height)
        'yx Windward
        text = "Windward"
        size = gfx.MeasureString(text, font_bold)
        text2 = "Face"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 5.75 * rowwidth
        width = dispXLOC + 2 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - size2.Width) / 2, height + size.Height)
        'yx Leeward
        text = "Leeward"
        size = gfx.MeasureString(text, font_bold)
        text2 = "Face"
        size2 = gfx.MeasureString(text2, font_bold)
        height = dispYLOC + 7.75 * rowwidth
        width = dispXLOC + 2 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        gfx.DrawString(text2, font_bold, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - size2.Width) / 2, height + size.Height)

        'zone4r
        text = "Zone 4 (+)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 1.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 5 (+)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 2.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        'zone2r
        text = "Zone 2e (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 3.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 3e (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 4.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        'Lzone4r
        text = "Zone 4 (+)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 5.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 5 (+)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 6.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)

        'Lzone2r
        text = "Zone 4 (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 7.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        text = "Zone 5 (-)"
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 8.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 3 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_bold, XBrushes.Black, width, height)
        '一共9行数
        text = Format(CCPParapetCAWindward(0), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 1.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)
        text = Format(CCPParapetCAWindward(1), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 2.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        ' Zone 2e reads CCPParapetC1 index 1, whereas the first table read index 2 for Zone 2n;
        ' index 4 for Zone 3e is shared by both tables.
        text = NulNumtoNA(CCPParapetC1(1))
        If IsNumeric(text) Then text = Format(Val(text), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 3.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)
        'rLeeward
        text = NulNumtoNA(CCPParapetC1(4))
        If IsNumeric(text) Then text = Format(Val(text), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 4.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        text = Format(CCPParapetCBWindward(0), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 5.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)
        text = Format(CCPParapetCBWindward(1), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 6.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        text = Format(CCPParapetCBLeeward(0), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 7.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)
        text = Format(CCPParapetCBLeeward(1), "0.00")
        size = gfx.MeasureString(text, font_bold)
        height = dispYLOC + 8.5 * rowwidth + (rowwidth - size.Height) / 2
        width = dispXLOC + 4 * columnwidth + (columnwidth - size.Width) / 2
        gfx.DrawString(text, font_small, XBrushes.Black, width, height)

        ' The cursor is left at the inset left margin, one tablemargin below this table, for
        ' whatever is drawn next; no page-fit check is made after the second table.
        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC = dispYLOC + totalh + tablemargin

    End Sub
#End Region
End Module
