' Draws an eight-row, five-column table onto a PdfSharp page at the shared cursor
' dispXLOC/dispYLOC, and fills it from four two-element arrays. The first two columns are merged
' into one load-case heading per half of the table. The third column holds face labels that each
' span two rows, the fourth holds shaded zone labels, and the fifth holds the array values.
' Shading is drawn first, then the border and grid, then all text. Afterwards the cursor is moved
' below the table so that later report output does not overlap it.
Imports PdfSharp.Drawing
Imports PdfSharp
Partial Public Module pdfReportText


    Public Sub DrawCCParapetTable(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

        ' The table is positioned from whatever dispYLOC holds once this call returns, so NewLine
        ' must run before any coordinates are derived.
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' Raises the table top by 5 units from the fresh line.
        dispYLOC = dispYLOC - 5
        ' These are module-level variables overwritten here, so any other table drawn afterwards
        ' sees these sizes until it resets them; tablemargin is only used at the end to space
        ' later content below the table.
        tablemargin = 0.27 * inch
        rowwidth = 0.22 * inch
        columnwidth = 0.8 * inch
        ' The sizes are stored as Integer, so the products are rounded: a height of 126.72 would
        ' become 127, and the border can differ slightly from the sum of the row lines.
        Dim totalwidth As Integer = 5 * columnwidth
        Dim totalheight As Integer = 8 * rowwidth
        Dim mypen As New XPen(XColors.Black, 1)
        Dim myfill As New XSolidBrush
        ' The bold font is used for every label and the regular font for the numbers in the last
        ' column.
        Dim cfont As New XFont("Times New Roman", 10, XFontStyle.Bold)
        Dim firstfont As New XFont("Times New Roman", 10, XFontStyle.Regular)
        ' Only the zone column (column index 3) is shaded, one rectangle per row. Rows 0, 4 and 6
        ' use Color416, rows 1, 5 and 7 use Color516, and rows 2 and 3 use Color2 and Color3. The
        ' brush is reused, so its colour must be set before each fill.
        myfill.Color = XColor.FromArgb(Color416.ToArgb())
        Dim xstart As XSize

        ' The fills are drawn before the border and grid lines so the lines stay visible on top of
        ' the shading.
        gfx.DrawRectangle(myfill, dispXLOC + 3 * columnwidth, dispYLOC, columnwidth, rowwidth) 'row 1
        myfill.Color = XColor.FromArgb(Color516.ToArgb())
        gfx.DrawRectangle(myfill, dispXLOC + 3 * columnwidth, dispYLOC + rowwidth, columnwidth, rowwidth) 'row 2
        myfill.Color = XColor.FromArgb(Color2.ToArgb())
        gfx.DrawRectangle(myfill, dispXLOC + 3 * columnwidth, dispYLOC + 2 * rowwidth, columnwidth, rowwidth) 'row 3
        myfill.Color = XColor.FromArgb(Color3.ToArgb())
        gfx.DrawRectangle(myfill, dispXLOC + 3 * columnwidth, dispYLOC + 3 * rowwidth, columnwidth, rowwidth) 'row 4
        myfill.Color = XColor.FromArgb(Color416.ToArgb())
        gfx.DrawRectangle(myfill, dispXLOC + 3 * columnwidth, dispYLOC + 4 * rowwidth, columnwidth, rowwidth) 'row 5
        myfill.Color = XColor.FromArgb(Color516.ToArgb())
        gfx.DrawRectangle(myfill, dispXLOC + 3 * columnwidth, dispYLOC + 5 * rowwidth, columnwidth, rowwidth) 'row 6
        myfill.Color = XColor.FromArgb(Color416.ToArgb())
        gfx.DrawRectangle(myfill, dispXLOC + 3 * columnwidth, dispYLOC + 6 * rowwidth, columnwidth, rowwidth) 'row 7
        myfill.Color = XColor.FromArgb(Color516.ToArgb())
        gfx.DrawRectangle(myfill, dispXLOC + 3 * columnwidth, dispYLOC + 7 * rowwidth, columnwidth, rowwidth) 'row 8
        ' The full-width line at four rows splits the Load Case A half from the Load Case B half.
        gfx.DrawRectangle(mypen, dispXLOC, dispYLOC, totalwidth, totalheight)
        gfx.DrawLine(mypen, dispXLOC, dispYLOC + 4 * rowwidth, dispXLOC + totalwidth, dispYLOC + 4 * rowwidth)
        ' The lines at rows 2 and 6 start at column 2, which leaves the first two columns merged
        ' across each four-row half.
        gfx.DrawLine(mypen, dispXLOC + 2 * columnwidth, dispYLOC + 2 * rowwidth, dispXLOC + totalwidth, dispYLOC + 2 * rowwidth)
        gfx.DrawLine(mypen, dispXLOC + 2 * columnwidth, dispYLOC + 6 * rowwidth, dispXLOC + totalwidth, dispYLOC + 6 * rowwidth)
        ' The lines at rows 1, 3, 5 and 7 start at column 3, so each face label in column 2 covers
        ' two rows while each zone and value gets its own row.
        gfx.DrawLine(mypen, dispXLOC + 3 * columnwidth, dispYLOC + 1 * rowwidth, dispXLOC + totalwidth, dispYLOC + 1 * rowwidth)
        gfx.DrawLine(mypen, dispXLOC + 3 * columnwidth, dispYLOC + 3 * rowwidth, dispXLOC + totalwidth, dispYLOC + 3 * rowwidth)
        gfx.DrawLine(mypen, dispXLOC + 3 * columnwidth, dispYLOC + 5 * rowwidth, dispXLOC + totalwidth, dispYLOC + 5 * rowwidth)
        gfx.DrawLine(mypen, dispXLOC + 3 * columnwidth, dispYLOC + 7 * rowwidth, dispXLOC + totalwidth, dispYLOC + 7 * rowwidth)
        ' The full-height dividers at columns 2, 3 and 4; no divider is drawn at column 1, which
        ' keeps the heading block two columns wide.
        gfx.DrawLine(mypen, dispXLOC + 2 * columnwidth, dispYLOC, dispXLOC + 2 * columnwidth, dispYLOC + totalheight)
        gfx.DrawLine(mypen, dispXLOC + 3 * columnwidth, dispYLOC, dispXLOC + 3 * columnwidth, dispYLOC + totalheight)
        gfx.DrawLine(mypen, dispXLOC + 4 * columnwidth, dispYLOC, dispXLOC + 4 * columnwidth, dispYLOC + totalheight)

        Dim sword As String
        Dim v2Size As XSize

        ' Each heading line is centred in the two-column block: x = left + (2*columnwidth -
        ' textwidth)/2. For example, with columns 60 wide and text 80 wide, the offset is (120 -
        ' 80)/2 = 20. The first line sits at the row-2 midline of the half, and the second line
        ' sits one text height lower.
        sword = "Windward Parapet"
        xstart = gfx.MeasureString(sword, cfont)
        Dim sword2 = "(Load Case A)"
        v2Size = gfx.MeasureString(sword2, cfont)
        Dim ystart As Single = dispYLOC + 2 * rowwidth
        Dim xtextloc As Single = dispXLOC + (2 * columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)
        gfx.DrawString(sword2, cfont, XBrushes.Black, dispXLOC + (2 * columnwidth - v2Size.Width) / 2, ystart + xstart.Height)

        ' The same layout for the lower half, with the midline at row 6.
        sword = "Leeward Parapet"
        xstart = gfx.MeasureString(sword, cfont)
        sword2 = "(Load Case B)"
        v2Size = gfx.MeasureString(sword2, cfont)
        ystart = dispYLOC + 6 * rowwidth
        xtextloc = dispXLOC + (2 * columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)
        gfx.DrawString(sword2, cfont, XBrushes.Black, dispXLOC + (2 * columnwidth - v2Size.Width) / 2, ystart + xstart.Height)

        'windward face
        sword = "Windward"
        ' Face labels are centred within column 2, and their first line sits on the boundary
        ' between the two rows they span.
        xstart = gfx.MeasureString(sword, cfont)
        sword2 = "Face"
        v2Size = gfx.MeasureString(sword2, cfont)
        ystart = dispYLOC + 1 * rowwidth
        xtextloc = dispXLOC + 2 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)
        gfx.DrawString(sword2, cfont, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - v2Size.Width) / 2, ystart + xstart.Height)

        ' leeward face
        sword = "Leeward"
        xstart = gfx.MeasureString(sword, cfont)
        sword2 = "Face"
        v2Size = gfx.MeasureString(sword2, cfont)
        ystart = dispYLOC + 3 * rowwidth
        xtextloc = dispXLOC + 2 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)
        gfx.DrawString(sword2, cfont, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - v2Size.Width) / 2, ystart + xstart.Height)

        'windward face
        sword = "Windward"
        xstart = gfx.MeasureString(sword, cfont)
        sword2 = "Face"
        v2Size = gfx.MeasureString(sword2, cfont)
        ystart = dispYLOC + 5 * rowwidth
        xtextloc = dispXLOC + 2 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)
        gfx.DrawString(sword2, cfont, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - v2Size.Width) / 2, ystart + xstart.Height)

        ' leeward face
        sword = "Leeward"
        xstart = gfx.MeasureString(sword, cfont)
        sword2 = "Face"
        v2Size = gfx.MeasureString(sword2, cfont)
        ystart = dispYLOC + 7 * rowwidth
        xtextloc = dispXLOC + 2 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)
        gfx.DrawString(sword2, cfont, XBrushes.Black, dispXLOC + 2 * columnwidth + (columnwidth - v2Size.Width) / 2, ystart + xstart.Height)

        ' Zone labels use y = top + (row + 0.5)*rowwidth + (rowwidth - textheight)/2. For row 0,
        ' with rowwidth 16 and text height 12, that gives top + 8 + 2 = top + 10.
        sword = "Zone 4"
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 0.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 3 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)

        sword = "Zone 5"
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 1.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 3 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)

        sword = "Zone 2"
        ' For a hip roof, row 2 shows "2e" instead of "Zone 2"; the value drawn in that row is
        ' unchanged.
        If RFType = "Hip" Then sword = "2e"
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 2.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 3 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)

        sword = "Zone 3"
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 3.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 3 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)
        '-----------
        sword = "Zone 4"
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 4.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 3 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)

        sword = "Zone 5"
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 5.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 3 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)

        sword = "Zone 4"
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 6.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 3 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)

        sword = "Zone 5"
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 7.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 3 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, cfont, XBrushes.Black, xtextloc, ystart)

        ' The values are formatted to two decimals, so -1.234 prints as "-1.23". Element 0 of each
        ' array goes to the upper row of its pair and element 1 to the lower row: the windward
        ' Case A values fill rows 0 and 1, and the leeward Case A values fill rows 2 and 3.
        sword = Format(CCPParapetCAWindward(0), "0.00")
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 0.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 4 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, firstfont, XBrushes.Black, xtextloc, ystart)

        sword = Format(CCPParapetCAWindward(1), "0.00")
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 1.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 4 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, firstfont, XBrushes.Black, xtextloc, ystart)

        ' The leeward Case A pair, set against the Zone 2 (or 2e) and Zone 3 labels.
        sword = Format(CCPParapetCALeeward(0), "0.00")
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 2.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 4 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, firstfont, XBrushes.Black, xtextloc, ystart)

        sword = Format(CCPParapetCALeeward(1), "0.00")
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 3.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 4 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, firstfont, XBrushes.Black, xtextloc, ystart)
        '--------
        sword = Format(CCPParapetCBWindward(0), "0.00")
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 4.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 4 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, firstfont, XBrushes.Black, xtextloc, ystart)

        sword = Format(CCPParapetCBWindward(1), "0.00")
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 5.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 4 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, firstfont, XBrushes.Black, xtextloc, ystart)

        ' The last pair, rows 6 and 7, sits against the Zone 4 and Zone 5 labels drawn for the
        ' leeward face.
        sword = Format(CCPParapetCBLeeward(0), "0.00")
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 6.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 4 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, firstfont, XBrushes.Black, xtextloc, ystart)

        sword = Format(CCPParapetCBLeeward(1), "0.00")
        xstart = gfx.MeasureString(sword, cfont)
        ystart = dispYLOC + 7.5 * rowwidth + (rowwidth - xstart.Height) / 2
        xtextloc = dispXLOC + 4 * columnwidth + (columnwidth - xstart.Width) / 2
        gfx.DrawString(sword, firstfont, XBrushes.Black, xtextloc, ystart)

        ' Resets the cursor to a fixed indent from the left margin and moves it down by the table
        ' height plus tablemargin. Callers rely on this to place the next block below the table.
        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC = dispYLOC + totalheight + tablemargin


    End Sub

End Module
