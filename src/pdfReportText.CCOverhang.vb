' Draws a small PDF table of overhang pressures as a grid of text boxes: roof pressure Povh for
' zones 2 and 3 and soffit pressure Ps for zones 4 and 5, each for two load cases. The table is
' placed from the shared cursor dispXLOC/dispYLOC. It overwrites the module-level sizes
' tablemargin, rowwidth and columnwidth. After drawing, it moves the cursor below the table so
' later output starts underneath it.
Partial Public Module pdfReportText
    Public Sub DrawCCOverhangTable(ByRef doc As Object, ByRef page As Object, ByRef gfx As PdfSharp.Drawing.XGraphics)
       
        ' A new line is taken before the cursor is read into Xloc and Yloc, so the table starts on
        ' the updated position.
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' The grid has five columns of 1 inch and four rows of 0.27 inch. Each cell sits at
        ' dispXLOC + col*columnwidth and dispYLOC + row*rowwidth.
        tablemargin = 0.27 * inch
        rowwidth = 0.27 * inch
        columnwidth = 1 * inch

        Dim txt As String = ""
        Dim style As String = "Heading"
        Dim Xloc As Single = dispXLOC
        Dim Yloc As Single = dispYLOC
        Dim width As Single
        Dim height As Single
        Dim color As Drawing.Color
        Dim alignment As String = "Center"

        ' The blank top-left corner cell is two rows tall and covers both header rows above the
        ' load-case labels.
        width = columnwidth
        height = 2 * rowwidth
        txt = ""
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        ' The two group headers each span two columns: columns 1–2 for roof pressure and columns
        ' 3–4 for soffit pressure.
        width = 2 * columnwidth
        height = 1 * rowwidth
        txt = "Roof Pressure, Povh"
        Xloc = dispXLOC + columnwidth
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 2 * columnwidth
        height = 1 * rowwidth
        txt = "Soffit Pressure, Ps"
        Xloc = dispXLOC + 3 * columnwidth
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = "Zone 2"
        ' Hip roofs label the first roof column "2e" instead of "Zone 2". Its fill colour is
        ' Color2e in both cases.
        If RFType = "Hip" Then
            txt = "2e"
        End If
        Xloc = dispXLOC + 1 * columnwidth
        Yloc = dispYLOC + 1 * rowwidth
        color = Color2e
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width, color)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = "Zone 3"
        Xloc = dispXLOC + 2 * columnwidth
        color = Color3
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width, color)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = "Zone 4"
        Xloc = dispXLOC + 3 * columnwidth
        color = Color416
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width, color)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = "Zone 5"
        Xloc = dispXLOC + 4 * columnwidth
        color = Color516
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width, color)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = "Load Case 1"
        ' Row 2 holds load case 1, which reads index 0 of each pressure array. Row 3 holds load
        ' case 2, which reads index 1.
        Xloc = dispXLOC + 0 * columnwidth
        Yloc = dispYLOC + 2 * rowwidth
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        ' The value is rounded to one decimal with halves away from zero, for example -12.25
        ' becomes -12.3. It is turned into a string and back into a Single before NulNumtoNA
        ' produces the cell text.
        txt = NulNumtoNA(CSng(CStr(Math.Round(CCPOverhangPovhZ2(0), 1, MidpointRounding.AwayFromZero))))
        Xloc = dispXLOC + 1 * columnwidth
        Yloc = dispYLOC + 2 * rowwidth
        ' The style is switched to Regular for the numeric cells and stays Regular until it is set
        ' back explicitly.
        style = "Regular"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = NulNumtoNA(CSng(CStr(Math.Round(CCPOverhangPovhZ3(0), 1, MidpointRounding.AwayFromZero))))
        Xloc = dispXLOC + 2 * columnwidth
        Yloc = dispYLOC + 2 * rowwidth
        style = "Regular"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = NulNumtoNA(CSng(CStr(Math.Round(CCPOverhangPsZ4(0), 1, MidpointRounding.AwayFromZero))))
        Xloc = dispXLOC + 3 * columnwidth
        Yloc = dispYLOC + 2 * rowwidth
        style = "Regular"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = NulNumtoNA(CSng(CStr(Math.Round(CCPOverhangPsZ5(0), 1, MidpointRounding.AwayFromZero))))
        Xloc = dispXLOC + 4 * columnwidth
        Yloc = dispYLOC + 2 * rowwidth
        style = "Regular"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = "Load Case 2"
        Xloc = dispXLOC + 0 * columnwidth
        Yloc = dispYLOC + 3 * rowwidth
        ' This reset is needed because the previous cells left the style as Regular. Without it,
        ' this row label would not use the Heading style that the load case 1 label used.
        style = "Heading"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = NulNumtoNA(CSng(CStr(Math.Round(CCPOverhangPovhZ2(1), 1, MidpointRounding.AwayFromZero))))
        Xloc = dispXLOC + 1 * columnwidth
        Yloc = dispYLOC + 3 * rowwidth
        style = "Regular"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = NulNumtoNA(CSng(CStr(Math.Round(CCPOverhangPovhZ3(1), 1, MidpointRounding.AwayFromZero))))
        Xloc = dispXLOC + 2 * columnwidth
        Yloc = dispYLOC + 3 * rowwidth
        style = "Regular"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = NulNumtoNA(CSng(CStr(Math.Round(CCPOverhangPsZ4(1), 1, MidpointRounding.AwayFromZero))))
        Xloc = dispXLOC + 3 * columnwidth
        Yloc = dispYLOC + 3 * rowwidth
        style = "Regular"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        width = 1 * columnwidth
        height = 1 * rowwidth
        txt = NulNumtoNA(CSng(CStr(Math.Round(CCPOverhangPsZ5(1), 1, MidpointRounding.AwayFromZero))))
        Xloc = dispXLOC + 4 * columnwidth
        Yloc = dispYLOC + 3 * rowwidth
        style = "Regular"
        pdfOutput.Draw_textbox(doc, page, gfx, txt, style, alignment, Xloc, Yloc, height, width)

        ' The X cursor returns to the left margin plus a 0.062 inch indent rather than to the
        ' table's starting X.
        dispXLOC = dispLeftMarg + 0.062 * inch
        ' The Y cursor advances five row heights plus the margin, which is one row more than the
        ' four-row table. With rowwidth = tablemargin = 0.27 inch, that is 1.35 + 0.27 = 1.62
        ' inch.
        dispYLOC = dispYLOC + 5 * rowwidth + tablemargin
    End Sub
End Module
