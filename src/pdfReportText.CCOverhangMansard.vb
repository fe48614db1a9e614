' Draws two pressure tables for a mansard roof's overhangs into the PDF: one for overhang along
' building width B and one for overhang along building length L. Every cell is a separate
' Draw_textbox call, placed as a whole number of columnwidth and rowwidth steps from the shared
' cursor dispXLOC/dispYLOC. The cell values come from arrCCPCase1 and arrCCPCase2, one row per
' load case. After each table the cursor is moved to the left margin and below the table, so the
' next table or caller content starts there. A page-break check runs only before the second table.
Imports PdfSharp.Drawing

Partial Public Module pdfReportText
    ''' <summary>
    ''' Reads indices 1, 2, 4, 5, 7, 8, 9 and 10 of both case arrays, and never reads 3 or 6. Both
    ''' arrays must therefore reach index 10. The table origin is whatever dispXLOC and dispYLOC
    ''' hold once NewLine has run.
    ''' </summary>
    Public Sub DrawCCOverhangTable_Mansard(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' These three sizes are not declared in this method, so they outlive the call. They are
        ' reset here so that this table's geometry never depends on values left by an earlier
        ' table. The width-B table is 8 columns, or 6.4 inches wide, and its five rows total 1.35
        ' inches.
        tablemargin = 0.27 * inch
        rowwidth = 0.27 * inch
        columnwidth = 0.8 * inch

        ' tAlign is only set for the two title/corner pairs. Every later cell inherits "Center"
        ' from the previous assignment, so any new cell that needs other alignment must set it
        ' explicitly.
        Dim tCaptionText, tHeadingText, tAlign As String
        Dim XLocation, YLocation, theight, twidth As Single

        ' The width-B grid has five rows. Row 0 holds the title across all 8 columns. Row 1 holds
        ' a blank corner cell in column 0, the Roof group over columns 1 to 5 and the Soffit group
        ' over columns 6 to 7. Row 2 holds the zone labels, and rows 3 and 4 hold load cases 1 and
        ' 2.
        tCaptionText = "For overhang along building width B"
        tHeadingText = "Heading"
        XLocation = dispXLOC
        YLocation = dispYLOC
        twidth = 8 * columnwidth
        theight = 1 * rowwidth
        tAlign = "Left"
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)
        ' The blank corner cell is two rows tall, rows 1 and 2. It sits above the load-case labels
        ' in column 0, so no other cell may be placed in column 0 on those rows.
        tCaptionText = ""
        tHeadingText = "Heading"
        XLocation = dispXLOC
        YLocation = dispYLOC + rowwidth
        twidth = columnwidth
        theight = 2 * rowwidth
        tAlign = "Center"
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = "Roof Pressure, Povh"
        tHeadingText = "Heading"
        ' The Roof group starts at column 1 and is 5 columns wide, so it ends at dispXLOC + 4.8
        ' inches. That is exactly where the Soffit group starts at 6 * columnwidth. Resizing one
        ' group needs the other's X moved to match.
        XLocation = dispXLOC + columnwidth
        YLocation = dispYLOC + rowwidth
        twidth = 5 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = "Soffit Pressure, Ps"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 6 * columnwidth
        YLocation = dispYLOC + rowwidth
        twidth = 2 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = "Zone 2n"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 1 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        ' Zone label cells pass an extra colour argument taken from FiguresDrawingVariables. The
        ' value cells below pass none. Zones 3e, 4 and 5 use the same colour constants in both
        ' tables.
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color2n)

        tCaptionText = "Zone 3e"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 2 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color3e)

        tCaptionText = "Zone 3r"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 3 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color3r)

        ' Chr(34) is the double-quote character, so the caption reads Zone 2" followed by a
        ' trailing space. The Zone 3" cell below is built the same way.
        tCaptionText = "Zone 2" & Chr(34) & " "
        tHeadingText = "Heading"
        XLocation = dispXLOC + 4 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color2pp)

        tCaptionText = "Zone 3" & Chr(34) & " "
        tHeadingText = "Heading"
        XLocation = dispXLOC + 5 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color3pp)

        tCaptionText = "Zone 4"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 6 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color416)

        tCaptionText = "Zone 5"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 7 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color516)

        ' The load-case label goes in column 0, directly under the two-row corner cell. Its Y
        ' offset of 3 rows matches the data cells to its right.
        tCaptionText = "Load Case 1"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 0 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' NulNumtoNA prints "NA" for a zone without a value. Rounding is to one decimal with
        ' halves away from zero, so 12.25 gives 12.3 and -12.25 gives -12.3, in the current
        ' culture's number format.
        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase1(2))
        ' Data cells switch the style string to "Regular" while every label uses "Heading". Column
        ' 1 of the width-B table reads index 2, which is Zone 2n.
        tHeadingText = "Regular"
        XLocation = dispXLOC + 1 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' The 1.15 factor is applied before rounding, so the printed value keeps one decimal:
        ' 20.3 prints as 23.3. In this table only the Zone 3e, 3r and 3" cells take the factor.
        tCaptionText = DataChecker.NulNumtoNA(1.15 * arrCCPCase1(4))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 2 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(1.15 * arrCCPCase1(5))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 3 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' Index 7 fills the Zone 2" column without the factor. Index 6 is skipped, so columns 4 to
        ' 7 map to indices 7, 8, 9 and 10.
        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase1(7))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 4 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(1.15 * arrCCPCase1(8))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 5 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' Indices 9 and 10 sit under the Soffit group in columns 6 and 7. They take no factor.
        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase1(9))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 6 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase1(10))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 7 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' The load-case-2 row repeats the load-case-1 column-to-index mapping and factors exactly,
        ' but reads arrCCPCase2. A change to one row's indices or factors needs the same change in
        ' the other row.
        tCaptionText = "Load Case 2"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 0 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase2(2))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 1 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(1.15 * arrCCPCase2(4))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 2 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(1.15 * arrCCPCase2(5))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 3 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase2(7))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 4 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(1.15 * arrCCPCase2(8))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 5 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase2(9))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 6 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase2(10))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 7 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' The cursor moves down five rows for this table plus tablemargin. Because tablemargin
        ' equals rowwidth here, the next table starts 6 * 0.27 = 1.62 inches below this table's
        ' top. X is reset to dispLeftMarg + 0.062 inch rather than to its value at entry, so the
        ' two tables only line up if the method was entered at that X.
        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC = dispYLOC + 5 * rowwidth + tablemargin

        ' The cursor plus a fixed 30 + 97.2 allowance is compared against bodybot. If it
        ' overflows, a new page is added before the length-L table. The title below reads dispXLOC
        ' and dispYLOC after this check, so whatever cursor Addpage leaves is where the second
        ' table is drawn.
        If dispYLOC + 30 + 97.2 > bodybot Then
            pdfOutput.Addpage(doc, page, gfx)
        End If
        ' The length-L table is only 5 columns wide, so its title spans 5 columns instead of 8.
        ' The rest of this table keeps the same five-row structure as the width-B table.
        tCaptionText = "For overhang along building length L"
        tHeadingText = "Heading"
        XLocation = dispXLOC
        YLocation = dispYLOC
        twidth = 5 * columnwidth
        theight = 1 * rowwidth
        tAlign = "Left"
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)
        ' tAlign is set back to "Center" after the left-aligned title. All remaining cells in this
        ' table inherit it.
        tCaptionText = ""
        tHeadingText = "Heading"
        XLocation = dispXLOC
        YLocation = dispYLOC + rowwidth
        twidth = columnwidth
        theight = 2 * rowwidth
        tAlign = "Center"
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = "Roof Pressure, Povh"
        tHeadingText = "Heading"
        ' Here each group is 2 columns wide. Roof covers columns 1 and 2, and Soffit starts at
        ' column 3 covering columns 3 and 4. The Roof width and the Soffit X must change together.
        XLocation = dispXLOC + columnwidth
        YLocation = dispYLOC + rowwidth
        twidth = 2 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = "Soffit Pressure, Ps"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 3 * columnwidth
        YLocation = dispYLOC + rowwidth
        twidth = 2 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' Zone 2e appears only in this table, with its own colour. Zones 4 and 5 move to columns 3
        ' and 4, under the Soffit group.
        tCaptionText = "Zone 2e"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 1 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color2e)

        tCaptionText = "Zone 3e"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 2 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color3e)

        tCaptionText = "Zone 4"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 3 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color416)

        tCaptionText = "Zone 5"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 4 * columnwidth
        YLocation = dispYLOC + 2 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth, FiguresDrawingVariables.Color516)

        tCaptionText = "Load Case 1"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 0 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' This table reads index 1 for Zone 2e and shares index 4 (Zone 3e, with the 1.15 factor)
        ' with the width-B table. Indices 9 and 10 fill Zones 4 and 5.
        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase1(1))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 1 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(1.15 * arrCCPCase1(4))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 2 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' Zones 4 and 5 read the same indices as the width-B table's Soffit columns, without the
        ' factor. In this table they sit in columns 3 and 4 instead of 6 and 7.
        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase1(9))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 3 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase1(10))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 4 * columnwidth
        YLocation = dispYLOC + 3 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = "Load Case 2"
        tHeadingText = "Heading"
        XLocation = dispXLOC + 0 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' The load-case-2 row mirrors load case 1's mapping of indices 1, 4 (with the 1.15
        ' factor), 9 and 10, but reads arrCCPCase2. Both rows must be changed together.
        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase2(1))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 1 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(1.15 * arrCCPCase2(4))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 2 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase2(9))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 3 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        tCaptionText = DataChecker.NulNumtoNA(arrCCPCase2(10))
        tHeadingText = "Regular"
        XLocation = dispXLOC + 4 * columnwidth
        YLocation = dispYLOC + 4 * rowwidth
        twidth = 1 * columnwidth
        theight = 1 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, tCaptionText, tHeadingText, tAlign, XLocation, YLocation, theight, twidth)

        ' The same advance as after the first table leaves the cursor 1.62 inches below this
        ' table's top for the caller's next content. No page-break check follows, so the caller
        ' must handle overflow past bodybot.
        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC = dispYLOC + 5 * rowwidth + tablemargin
    End Sub

End Module
