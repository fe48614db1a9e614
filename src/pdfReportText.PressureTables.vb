Partial Public Module pdfReportText

    ''' <summary>
    ''' MWFRS roof pressures: a header row with Zones 1 to 5 and the rows Load Case 1 and 2 from
    ''' arrMWFRSPRfCase1/2, 3 rows of 0.27 inch (the 58.32 the reports reserve).
    ''' </summary>
    Public Sub DrawMWFRSRoofTable(ByRef doc As Object, ByRef page As Object, ByRef gfx As PdfSharp.Drawing.XGraphics)
        pdfOutput.NewLine(doc, page, gfx, 1)
        dispYLOC -= 5
        tablemargin = 0.27 * inch
        rowwidth = 0.27 * inch
        columnwidth = 0.8 * inch

        pdfOutput.Draw_textbox(doc, page, gfx, "", "Heading", "Center", dispXLOC, dispYLOC, rowwidth, columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Load Case 1", "Heading", "Center", dispXLOC, dispYLOC + rowwidth, rowwidth, columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Load Case 2", "Heading", "Center", dispXLOC, dispYLOC + 2 * rowwidth, rowwidth, columnwidth)
        For k As Integer = 0 To 4
            pdfOutput.Draw_textbox(doc, page, gfx, "Zone " & (k + 1), "Heading", "Center", dispXLOC + (k + 1) * columnwidth, dispYLOC, rowwidth, columnwidth)
            pdfOutput.Draw_textbox(doc, page, gfx, NulNumtoNA(arrMWFRSPRfCase1(k)), "Regular", "Center", dispXLOC + (k + 1) * columnwidth, dispYLOC + rowwidth, rowwidth, columnwidth)
            pdfOutput.Draw_textbox(doc, page, gfx, NulNumtoNA(arrMWFRSPRfCase2(k)), "Regular", "Center", dispXLOC + (k + 1) * columnwidth, dispYLOC + 2 * rowwidth, rowwidth, columnwidth)
        Next

        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC += 3 * rowwidth + tablemargin
    End Sub

    ''' <summary>
    ''' MWFRS parapet pressures at L/B = 1 (as the main window shows them): total, windward and
    ''' leeward, 2 rows. It is 3.5 columns wide, so the simple report's overhang table, 4 columns
    ''' to the right, keeps a gap.
    ''' </summary>
    Public Sub DrawMWFRSParapetTable(ByRef doc As Object, ByRef page As Object, ByRef gfx As PdfSharp.Drawing.XGraphics)
        pdfOutput.NewLine(doc, page, gfx, 1)
        dispYLOC -= 5
        tablemargin = 0.27 * inch
        rowwidth = 0.27 * inch
        columnwidth = 0.8 * inch

        Dim heads() As String = {"Total", "Windward", "Leeward"}
        Dim values() As Single = {MWFRSPParapetTotal, MWFRSPParapetWindward, MWFRSPParapetLeeward}
        pdfOutput.Draw_textbox(doc, page, gfx, "L/B", "Heading", "Center", dispXLOC, dispYLOC, rowwidth, 0.5 * columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "1.0", "Regular", "Center", dispXLOC, dispYLOC + rowwidth, rowwidth, 0.5 * columnwidth)
        For k As Integer = 0 To 2
            pdfOutput.Draw_textbox(doc, page, gfx, heads(k), "Heading", "Center", dispXLOC + (0.5 + k) * columnwidth, dispYLOC, rowwidth, columnwidth)
            pdfOutput.Draw_textbox(doc, page, gfx, Math.Round(values(k), 1, MidpointRounding.AwayFromZero), "Regular", "Center", dispXLOC + (0.5 + k) * columnwidth, dispYLOC + rowwidth, rowwidth, columnwidth)
        Next

        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC += 2 * rowwidth + tablemargin
    End Sub

    ''' <summary>
    ''' MWFRS overhang pressures along L and along B, with the zone each one takes as the main
    ''' window picks it (Hip: Zone 1, Flat: Zone 3, otherwise Zone 1 along L and Zone 3 along B).
    ''' The simple report places it beside the parapet table and moves the cursor under the title
    ''' itself, so the table starts where the cursor is; straight after its title (the cursor
    ''' still on that line) it starts on the next line, as its siblings do.
    ''' </summary>
    Public Sub DrawMWFRSOverhangTable(ByRef doc As Object, ByRef page As Object, ByRef gfx As PdfSharp.Drawing.XGraphics)
        If dispYLOC = pdfOutput.lastTextY Then
            pdfOutput.NewLine(doc, page, gfx, 1)
            dispYLOC -= 5
        End If
        tablemargin = 0.27 * inch
        rowwidth = 0.27 * inch
        columnwidth = 0.8 * inch

        Dim zoneL As Integer = 1, zoneB As Integer = 3
        If RFType = "Hip" Then zoneB = 1
        If RFType = "Flat" Then zoneL = 3
        Dim pL As Single = If(zoneL = 1, MWFRSPOverhangZ1(0), MWFRSPOverhangZ3(0))
        Dim pB As Single = If(zoneB = 1, MWFRSPOverhangZ1(0), MWFRSPOverhangZ3(0))

        pdfOutput.Draw_textbox(doc, page, gfx, "Overhang", "Heading", "Center", dispXLOC, dispYLOC, rowwidth, 1.5 * columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Zone", "Heading", "Center", dispXLOC + 1.5 * columnwidth, dispYLOC, rowwidth, 0.75 * columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Pressure", "Heading", "Center", dispXLOC + 2.25 * columnwidth, dispYLOC, rowwidth, columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Along length L", "Heading", "Left", dispXLOC, dispYLOC + rowwidth, rowwidth, 1.5 * columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Zone " & zoneL, "Regular", "Center", dispXLOC + 1.5 * columnwidth, dispYLOC + rowwidth, rowwidth, 0.75 * columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, NulNumtoNA(CSng(CStr(Math.Round(pL, 1, MidpointRounding.AwayFromZero)))), "Regular", "Center", dispXLOC + 2.25 * columnwidth, dispYLOC + rowwidth, rowwidth, columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Along width B", "Heading", "Left", dispXLOC, dispYLOC + 2 * rowwidth, rowwidth, 1.5 * columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Zone " & zoneB, "Regular", "Center", dispXLOC + 1.5 * columnwidth, dispYLOC + 2 * rowwidth, rowwidth, 0.75 * columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, NulNumtoNA(CSng(CStr(Math.Round(pB, 1, MidpointRounding.AwayFromZero)))), "Regular", "Center", dispXLOC + 2.25 * columnwidth, dispYLOC + 2 * rowwidth, rowwidth, columnwidth)

        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC += 3 * rowwidth + tablemargin
    End Sub

    ''' <summary>
    ''' C&amp;C wall and roof pressures: zone headers (coloured as in the drawing where the zone has
    ''' a colour) and the rows Load Case 1 and 2 from arrCCPCase1/2, in the zone order of the
    ''' code, roof type and height, as the main window's C&amp;C tables read them. Eleven Mansard
    ''' zones get narrower columns so the table stays within the body.
    ''' </summary>
    Public Sub DrawCCPressureTable(ByRef doc As Object, ByRef page As Object, ByRef gfx As PdfSharp.Drawing.XGraphics)
        pdfOutput.NewLine(doc, page, gfx, 1)
        dispYLOC -= 5
        tablemargin = 0.27 * inch
        rowwidth = 0.27 * inch
        columnwidth = 0.8 * inch

        Dim zones() As String = {"1", "2", "3", "4", "5"}
        Dim colors() As System.Drawing.Color = {Nothing, Color2, Color3, Color416, Color516}
        If Code = "ASCE 7-16" Then
            If RFType = "Flat" And MainDataVariables.h <= 60 Then
                zones = {"1", "1'", "2", "3", "4", "5"}
                colors = {Nothing, Nothing, Color2, Color3, Color416, Color516}
            ElseIf RFType = "Gable" Then
                zones = {"1", "2e", "2n", "2r", "3e", "3r", "4", "5"}
                colors = {Nothing, Color2e, Color2n, Nothing, Color3e, Color3r, Color416, Color516}
            ElseIf RFType = "Hip" Then
                zones = {"1", "2e", "2r", "3", "4", "5"}
                colors = {Nothing, Color2e, Nothing, Color3, Color416, Color516}
            ElseIf RFType = "Mansard" Then
                zones = {"1", "2e", "2n", "2r", "3e", "3r", "1""", "2""", "3""", "4", "5"}
                colors = {Nothing, Color2e, Color2n, Nothing, Color3e, Color3r, Nothing, Color2pp, Color3pp, Color416, Color516}
            End If
        End If
        Dim zw As Single = Math.Min(columnwidth, (bodyright - dispXLOC - columnwidth) / zones.Length)

        pdfOutput.Draw_textbox(doc, page, gfx, "", "Heading", "Center", dispXLOC, dispYLOC, rowwidth, columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Load Case 1", "Heading", "Center", dispXLOC, dispYLOC + rowwidth, rowwidth, columnwidth)
        pdfOutput.Draw_textbox(doc, page, gfx, "Load Case 2", "Heading", "Center", dispXLOC, dispYLOC + 2 * rowwidth, rowwidth, columnwidth)
        For k As Integer = 0 To zones.Length - 1
            Dim x As Single = dispXLOC + columnwidth + k * zw
            pdfOutput.Draw_textbox(doc, page, gfx, "Zone " & zones(k), "Heading", "Center", x, dispYLOC, rowwidth, zw, colors(k))
            pdfOutput.Draw_textbox(doc, page, gfx, NulNumtoNA(arrCCPCase1(k)), "Regular", "Center", x, dispYLOC + rowwidth, rowwidth, zw)
            pdfOutput.Draw_textbox(doc, page, gfx, NulNumtoNA(arrCCPCase2(k)), "Regular", "Center", x, dispYLOC + 2 * rowwidth, rowwidth, zw)
        Next

        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC += 3 * rowwidth + tablemargin
    End Sub

End Module
