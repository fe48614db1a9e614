' Produces the MWFRS part of a PDF report. It writes the wall-pressure derivation as text through
' the pdfOutput helpers, draws the wall pressure table straight onto the XGraphics surface with
' PdfSharp, and writes bold headings for the roof, parapet and overhang tables before handing off
' to their drawing routines. All values are read from MainDataVariables, and nothing here computes
' them. Position is shared through the module-level dispXLOC/dispYLOC cursor and the PdfVariables
' sizes. DrawMWFRSWallTable moves that cursor below its grid, so output written after it starts
' under the table.
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Partial Public Module pdfReportText
    Public Sub WriteMWFRSWallCalculations(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

        ' Only the exact string "ASCE 7-10" selects Table 27.6-1. Any other code value, including
        ' an empty one, falls back to Table 27.5-1, and the same choice is reused in the L/B note
        ' at the end.
        Dim ASCETable As String
        If MainDataVariables.Code = "ASCE 7-10" Then
            ASCETable = "Table 27.6-1"
        Else
            ASCETable = "Table 27.5-1"
        End If
        ' Each printed line is built from consecutive reg/italic/regsubreg calls and ended by
        ' NewLine, so the call order is the reading order on the page.
        pdfOutput.reg(doc, page, gfx, "MWFRS Wall pressure obtained from ", 11)
        pdfOutput.italic(doc, page, gfx, ASCETable, 11)
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' Values here are joined with & and use VB's default string conversion, so they show full
        ' precision, unlike the table, which formats to "0.00".
        pdfOutput.regsubreg(doc, page, gfx, "P", "hNet")
        pdfOutput.reg(doc, page, gfx, " = " & MainDataVariables.MWFRSPhNet, 11)
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' The printed formula only displays the stored MWFRSPhWindward, which is not recomputed.
        ' For example, with PhNet 20 and PLeeward 5 the line reads "= 20 - 5 = " followed by
        ' whatever windward value is stored.
        pdfOutput.regsubreg(doc, page, gfx, "P", "hWindward")
        pdfOutput.reg(doc, page, gfx, " = ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "P", "hNet")
        pdfOutput.reg(doc, page, gfx, " - ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "P", "Leeward")
        pdfOutput.reg(doc, page, gfx, " = " & MainDataVariables.MWFRSPhNet & " - " & MainDataVariables.MWFRSPLeeward & " = " & MainDataVariables.MWFRSPhWindward, 11)
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' The same layout is repeated for the 0-subscript pressures, reusing MWFRSPLeeward as the
        ' subtracted term.
        pdfOutput.regsubreg(doc, page, gfx, "P", "0Net")
        pdfOutput.reg(doc, page, gfx, " = " & MainDataVariables.MWFRSP0Net, 11)
        pdfOutput.NewLine(doc, page, gfx, 1)

        pdfOutput.regsubreg(doc, page, gfx, "P", "0Windward")
        pdfOutput.reg(doc, page, gfx, " = ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "P", "0Net")
        pdfOutput.reg(doc, page, gfx, " - ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "P", "Leeward")
        pdfOutput.reg(doc, page, gfx, " = " & MainDataVariables.MWFRSP0Net & " - " & MainDataVariables.MWFRSPLeeward & " = " & MainDataVariables.MWFRSP0Windward, 11)
        pdfOutput.NewLine(doc, page, gfx, 1)

        pdfOutput.reg(doc, page, gfx, "where, ", 11)
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' Only element 0 of the factor array is printed. With a factor of 0.25 and PhNet of 20 the
        ' text becomes "= 0.25 * 20 = " followed by the stored MWFRSPLeeward.
        pdfOutput.regsubreg(doc, page, gfx, "P", "Leeward")
        pdfOutput.reg(doc, page, gfx, " = " & MainDataVariables.MWFRSPLeewardFactor(0) & " * ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "P", "hNet")
        pdfOutput.reg(doc, page, gfx, " = " & MainDataVariables.MWFRSPLeewardFactor(0) & " * " & MainDataVariables.MWFRSPhNet & " = " & MainDataVariables.MWFRSPLeeward, 11)
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' The side-wall line mirrors the leeward line, using element 0 of MWFRSPSideFactor against
        ' the same PhNet.
        pdfOutput.regsubreg(doc, page, gfx, "P", "Side")
        pdfOutput.reg(doc, page, gfx, " = " & MainDataVariables.MWFRSPSideFactor(0) & " * ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "P", "hNet")
        pdfOutput.reg(doc, page, gfx, " = " & MainDataVariables.MWFRSPSideFactor(0) & " * " & MainDataVariables.MWFRSPhNet & " = " & MainDataVariables.MWFRSPSide, 11)
        pdfOutput.NewLine(doc, page, gfx, 1)

        pdfOutput.regsubreg(doc, page, gfx, "P", "Internal")
        pdfOutput.NewLine(doc, page, gfx, 2)

        ' The bounds are inclusive at 0.2, 1, 2 and 5, so exactly 1 and exactly 2 give the "as
        ' defined" note. A ratio of 1.5 prints "interpolated for L/B = 1.5". Values below 0.2 or
        ' above 5 print no note, though the blank lines after the block still run.
        If MainDataVariables.LBRatio >= 0.2 And MainDataVariables.LBRatio <= 1 Then
            pdfOutput.italic(doc, page, gfx, "          (leeward and side factors as defined by " & ASCETable & ")", 11)
        ElseIf MainDataVariables.LBRatio >= 2 And MainDataVariables.LBRatio <= 5 Then
            pdfOutput.italic(doc, page, gfx, "          (leeward and side factors as defined by " & ASCETable & ")", 11)
        ElseIf MainDataVariables.LBRatio > 1 And MainDataVariables.LBRatio < 2 Then
            pdfOutput.italic(doc, page, gfx, "          (leeward and side factors are interpolated for L/B = " & MainDataVariables.LBRatio & ")", 11)
        End If
        ' This spacing is applied whether or not a note was printed.
        pdfOutput.NewLine(doc, page, gfx, 2)

    End Sub

    ''' <summary>
    ''' Writes the heading and passes the same doc, page and gfx references to DrawMWFRSRoofTable,
    ''' which does the drawing.
    ''' </summary>
    Public Sub WriteMWFRSRoofCalculations(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

        pdfOutput.bold(doc, page, gfx, "Roof Pressure (psf):")
        DrawMWFRSRoofTable(doc, page, gfx)

    End Sub

    ''' <summary>
    ''' Follows the same heading-then-table pattern as the roof section, using the parapet drawer.
    ''' </summary>
    Public Sub WriteMWFRSParapetCalculations(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

        pdfOutput.bold(doc, page, gfx, "Parapet Pressure (psf):")
        DrawMWFRSParapetTable(doc, page, gfx)

    End Sub

    ''' <summary>
    ''' Follows the same heading-then-table pattern, using the overhang drawer.
    ''' </summary>
    Public Sub WriteMWFRSOverhangCalculations(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

        pdfOutput.bold(doc, page, gfx, "Roof Overhang Pressure (psf):")
        DrawMWFRSOverhangTable(doc, page, gfx)

    End Sub

    ''' <summary>
    ''' Draws a 7.5-column by 5-row grid. The first column is 1.5 widths wide for Direction,
    ''' followed by six single-width columns: Pressure, Net, Windward, Leeward, Side and Internal.
    ''' Row 0 holds the headers, rows 1–2 the longitudinal values and rows 3–4 the transverse
    ''' values.
    ''' </summary>
    Public Sub DrawMWFRSWallTable(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

        Dim length, height As Single
        Dim pos1, pos2 As XSize

        Dim totalWidth As Integer
        Dim totalHeight As Integer
        ' After a fresh line, the top edge is raised 5 units so the grid sits closer to the
        ' preceding text.
        pdfOutput.NewLine(doc, page, gfx, 1)
        dispYLOC -= 5

        ' These writes replace the shared PdfVariables sizes, so any code that reads them later
        ' sees these table dimensions. Seven and a half columns of 0.8 inch give a width of 6
        ' inches, and five rows of 0.27 inch give a height of 1.35 inches.
        PdfVariables.tablemargin = 0.27 * inch
        PdfVariables.rowwidth = 0.27 * inch
        PdfVariables.columnwidth = 0.8 * inch

        ' totalWidth and totalHeight are Integers, so each product is rounded to whole units
        ' before the border is drawn.
        totalWidth = 7.5 * columnwidth
        totalHeight = 5 * rowwidth

        Dim blackPen As New XPen(XColors.Black, 1)
        Dim boldfont As New XFont("Times New Roman", 11, XFontStyle.Bold)
        Dim boldfontsmall As New XFont("Times New Roman", 9, XFontStyle.Bold)
        Dim regularfont As New XFont("Times New Roman", 11, XFontStyle.Regular)

        gfx.DrawRectangle(blackPen, dispXLOC, dispYLOC, totalWidth, totalHeight)
        gfx.DrawLine(blackPen, dispXLOC, dispYLOC + rowwidth, dispXLOC + totalWidth, dispYLOC + rowwidth)
        ' This half-height divider runs only from 1.5 to 4.5 column widths, which is totalWidth
        ' minus 3 columns. It splits the Pressure, Net and Windward cells while leaving Leeward,
        ' Side, Internal and Direction as single cells spanning rows 1–2.
        gfx.DrawLine(blackPen, dispXLOC + 1.5 * columnwidth, dispYLOC + 2 * rowwidth, dispXLOC + totalWidth - 3 * columnwidth, dispYLOC + 2 * rowwidth)
        ' This full-width line separates the longitudinal rows from the transverse rows.
        gfx.DrawLine(blackPen, dispXLOC, dispYLOC + 3 * rowwidth, dispXLOC + totalWidth, dispYLOC + 3 * rowwidth)
        ' This repeats the partial divider for the transverse pair, rows 3–4.
        gfx.DrawLine(blackPen, dispXLOC + 1.5 * columnwidth, dispYLOC + 4 * rowwidth, dispXLOC + totalWidth - 3 * columnwidth, dispYLOC + 4 * rowwidth)
        ' Six vertical lines at 1.5 through 6.5 column widths, together with the border, create
        ' the seven column cells.
        gfx.DrawLine(blackPen, dispXLOC + 1.5 * columnwidth, dispYLOC, dispXLOC + 1.5 * columnwidth, dispYLOC + 5 * rowwidth)
        gfx.DrawLine(blackPen, dispXLOC + 2.5 * columnwidth, dispYLOC, dispXLOC + 2.5 * columnwidth, dispYLOC + 5 * rowwidth)
        gfx.DrawLine(blackPen, dispXLOC + 3.5 * columnwidth, dispYLOC, dispXLOC + 3.5 * columnwidth, dispYLOC + 5 * rowwidth)
        gfx.DrawLine(blackPen, dispXLOC + 4.5 * columnwidth, dispYLOC, dispXLOC + 4.5 * columnwidth, dispYLOC + 5 * rowwidth)
        gfx.DrawLine(blackPen, dispXLOC + 5.5 * columnwidth, dispYLOC, dispXLOC + 5.5 * columnwidth, dispYLOC + 5 * rowwidth)
        gfx.DrawLine(blackPen, dispXLOC + 6.5 * columnwidth, dispYLOC, dispXLOC + 6.5 * columnwidth, dispYLOC + 5 * rowwidth)

        ' Header text is centered horizontally as cell left + (cell width − text width)/2.
        ' Vertically, the draw point is placed (rowwidth + text height)/2 below the grid top. For
        ' a rowwidth of 20 and a text height of 12, that is top + 16.
        Dim printstring As String = "Direction"
        pos1 = gfx.MeasureString(printstring, boldfont)
        length = dispXLOC + (1.5 * columnwidth - pos1.Width) / 2
        height = dispYLOC + rowwidth - ((rowwidth - pos1.Height) / 2)
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        printstring = "Pressure"
        pos1 = gfx.MeasureString(printstring, boldfont)
        ' Each single-width column starts at 1.5, 2.5, … column widths, and the text is centered
        ' within that one width.
        length = dispXLOC + 1.5 * columnwidth + (columnwidth - pos1.Width) / 2
        height = dispYLOC + rowwidth - ((rowwidth - pos1.Height) / 2)
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        printstring = "Net"
        pos1 = gfx.MeasureString(printstring, boldfont)
        length = dispXLOC + 2.5 * columnwidth + (columnwidth - pos1.Width) / 2
        height = dispYLOC + rowwidth - ((rowwidth - pos1.Height) / 2)
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        printstring = "Windward"
        pos1 = gfx.MeasureString(printstring, boldfont)
        length = dispXLOC + 3.5 * columnwidth + (columnwidth - pos1.Width) / 2
        height = dispYLOC + rowwidth - ((rowwidth - pos1.Height) / 2)
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        printstring = "Leeward"
        pos1 = gfx.MeasureString(printstring, boldfont)
        length = dispXLOC + 4.5 * columnwidth + (columnwidth - pos1.Width) / 2
        height = dispYLOC + rowwidth - ((rowwidth - pos1.Height) / 2)
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        printstring = "Side"
        pos1 = gfx.MeasureString(printstring, boldfont)
        length = dispXLOC + 5.5 * columnwidth + (columnwidth - pos1.Width) / 2
        height = dispYLOC + rowwidth - ((rowwidth - pos1.Height) / 2)
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        printstring = "Internal"
        pos1 = gfx.MeasureString(printstring, boldfont)
        length = dispXLOC + 6.5 * columnwidth + (columnwidth - pos1.Width) / 2
        height = dispYLOC + rowwidth - ((rowwidth - pos1.Height) / 2)
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        ' The direction label is positioned from the 2-row offset, so it is centered on the
        ' boundary between the two merged longitudinal rows.
        printstring = "Longitudinal"
        pos1 = gfx.MeasureString(printstring, boldfont)
        length = dispXLOC + (1.5 * columnwidth - pos1.Width) / 2
        height = dispYLOC + 2 * rowwidth + (rowwidth - pos1.Height) / 2
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        printstring = "Transverse"
        pos1 = gfx.MeasureString(printstring, boldfont)
        length = dispXLOC + (1.5 * columnwidth - pos1.Width) / 2
        ' The transverse label uses the 4-row offset, which centers it across rows 3–4.
        height = dispYLOC + 4 * rowwidth + (rowwidth - pos1.Height) / 2
        gfx.DrawString(printstring, boldfont, XBrushes.Black, length, height)

        ' P and its subscript are drawn as two strings. Their combined width is centered on 2
        ' column widths, the middle of the Pressure column. The subscript is measured in the
        ' larger bold font but drawn in the 9-point font, and it is lowered by a fifth of its
        ' measured height, which CInt rounds to whole units.
        Dim prefix As String = "P"
        Dim subscript As String = "h"
        pos1 = gfx.MeasureString(prefix, boldfont)
        pos2 = gfx.MeasureString(subscript, boldfont)
        ' Per-row values use k*rowwidth + (rowwidth − text height)/2 with k = 1.5 for the h row
        ' and 2.5 for the 0 row. With a rowwidth of 20 and a height of 12, k = 1.5 gives top + 34,
        ' which falls inside row 1 (20–40).
        height = dispYLOC + 1.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 2 * columnwidth - (pos1.Width + pos2.Width) / 2
        gfx.DrawString(prefix, boldfont, XBrushes.Black, length, height)
        gfx.DrawString(subscript, boldfontsmall, XBrushes.Black, length + pos1.Width, height + CInt(pos2.Height / 5))

        prefix = "P"
        subscript = "0"
        pos1 = gfx.MeasureString(prefix, boldfont)
        pos2 = gfx.MeasureString(subscript, boldfont)
        height = dispYLOC + 2.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 2 * columnwidth - (pos1.Width + pos2.Width) / 2
        gfx.DrawString(prefix, boldfont, XBrushes.Black, length, height)
        gfx.DrawString(subscript, boldfontsmall, XBrushes.Black, length + pos1.Width, height + CInt(pos2.Height / 5))

        prefix = "P"
        subscript = "h"
        pos1 = gfx.MeasureString(prefix, boldfont)
        pos2 = gfx.MeasureString(subscript, boldfont)
        height = dispYLOC + 3.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 2 * columnwidth - (pos1.Width + pos2.Width) / 2
        gfx.DrawString(prefix, boldfont, XBrushes.Black, length, height)
        gfx.DrawString(subscript, boldfontsmall, XBrushes.Black, length + pos1.Width, height + CInt(pos2.Height / 5))

        prefix = "P"
        subscript = "0"
        pos1 = gfx.MeasureString(prefix, boldfont)
        pos2 = gfx.MeasureString(subscript, boldfont)
        height = dispYLOC + 4.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 2 * columnwidth - (pos1.Width + pos2.Width) / 2
        gfx.DrawString(prefix, boldfont, XBrushes.Black, length, height)
        gfx.DrawString(subscript, boldfontsmall, XBrushes.Black, length + pos1.Width, height + CInt(pos2.Height / 5))

        ' Format with "0.00" rounds to two decimals, so 18.456 prints as 18.46. Net values go in
        ' the 2.5-width column and windward values in the 3.5-width column.
        Dim dataString As String = Format(MainDataVariables.MWFRSPhNet, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 1.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 2.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        dataString = Format(MainDataVariables.MWFRSP0Net, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 2.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 2.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        dataString = Format(MainDataVariables.MWFRSPhWindward, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 1.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 3.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)


        dataString = Format(MainDataVariables.MWFRSP0Windward, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 2.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 3.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        ' The sign is text placed before the formatted value, so the printed sign does not come
        ' from the stored number.
        dataString = "-" & Format(MainDataVariables.MWFRSPLeeward, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        ' Leeward, Side and Internal are positioned from the 2-row offset, which centers them in
        ' their merged longitudinal cells.
        height = dispYLOC + 2 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 4.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        dataString = "-" & Format(MainDataVariables.MWFRSPSide, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 2 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 5.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        ' Internal pressure is always labelled "+/-" in front of the formatted magnitude.
        dataString = "+/-" & Format(MainDataVariables.MWFRSPInternal, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 2 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 6.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        ' The R-suffixed values fill the transverse rows in the same columns, using offsets of 3.5
        ' and 4.5 rows.
        dataString = Format(MainDataVariables.MWFRSPhNetR, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 3.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 2.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        dataString = Format(MainDataVariables.MWFRSP0NetR, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 4.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 2.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        dataString = Format(MainDataVariables.MWFRSPhWindwardR, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 3.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 3.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)


        dataString = Format(MainDataVariables.MWFRSP0WindwardR, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 4.5 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 3.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        ' The transverse Leeward, Side and Internal values use the 4-row offset to center in their
        ' merged rows 3–4.
        dataString = "-" & Format(MainDataVariables.MWFRSPLeewardR, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 4 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 4.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        dataString = "-" & Format(MainDataVariables.MWFRSPSideR, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 4 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 5.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        dataString = "+/-" & Format(MainDataVariables.MWFRSPInternalR, "0.00")
        pos1 = gfx.MeasureString(dataString, regularfont)
        height = dispYLOC + 4 * rowwidth + (rowwidth - pos1.Height) / 2
        length = dispXLOC + 6.5 * columnwidth + (columnwidth - pos1.Width) / 2
        gfx.DrawString(dataString, regularfont, XBrushes.Black, length, height)

        ' The cursor is reset to the left margin plus 0.062 inch and moved below the grid plus
        ' tablemargin. Output written after this call depends on the step to avoid drawing over
        ' the table.
        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC += totalHeight + tablemargin

    End Sub

End Module
