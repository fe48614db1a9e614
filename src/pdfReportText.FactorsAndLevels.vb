' Writes the component-and-cladding, topographic-factor, exposure-adjustment and story-level
' sections of a wind report into a PDF through the pdfOutput helpers. Every routine takes doc,
' page and gfx ByRef and passes them straight through, so any helper that replaces the page or
' graphics object hands the new one back to the caller. The values printed are module-level
' results such as KztWall, EAF, heightforce and StoryNumber, which these routines read but never
' compute. Layout depends on a shared cursor, dispXLOC and dispYLOC, which the story table moves
' cell by cell.
Imports PdfSharp.Drawing

Partial Public Module pdfReportText

    ''' <summary>
    ''' Puts a blank line before and after the heading, then labels the zone table before drawing
    ''' it.
    ''' </summary>
    Public Sub WriteCCCalculations(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)
        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.Heading(doc, page, gfx, "COMPONENT And CLADDING")
        pdfOutput.NewLine(doc, page, gfx)

        pdfOutput.bold(doc, page, gfx, "Zones Pressure Values(psf):")
        DrawCCPressureTable(doc, page, gfx)

    End Sub

    Public Sub WriteCCParapetCalculations(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)
        pdfOutput.bold(doc, page, gfx, "Parapet Pressure (psf):")
        DrawCCParapetTable(doc, page, gfx)
    End Sub

    Public Sub WriteCCOverhangCalculations(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)
        pdfOutput.bold(doc, page, gfx, "Overhang Pressure (psf):")
        DrawCCOverhangTable(doc, page, gfx)
    End Sub

    ''' <summary>
    ''' Each Kzt value is formatted to three decimals, so 1 prints as "1.000". Wall and roof lines
    ''' are always written; the parapet line needs blnThereIsParapet and the overhang line needs
    ''' blnThereIsSSW.
    ''' </summary>
    Public Sub WriteFactorsSimple(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)
        pdfOutput.NewLine(doc, page, gfx, 1)
        pdfOutput.regsubreg(doc, page, gfx, "Topographic Factor K", "zt,wall")
        pdfOutput.reg(doc, page, gfx, " = ", 11)
        pdfOutput.reg(doc, page, gfx, Format(KztWall, "0.000"), 11)
        pdfOutput.NewLine(doc, page, gfx, 1)
        pdfOutput.regsubreg(doc, page, gfx, "Topographic Factor K", "zt,roof")
        pdfOutput.reg(doc, page, gfx, " = ", 11)
        pdfOutput.reg(doc, page, gfx, Format(KztRoof, "0.000"), 11)

        If (blnThereIsParapet) Then
            pdfOutput.NewLine(doc, page, gfx, 1)
            pdfOutput.regsubreg(doc, page, gfx, "Topographic Factor K", "zt,parapet")
            pdfOutput.reg(doc, page, gfx, " = ", 11)
            pdfOutput.reg(doc, page, gfx, Format(KztParapet, "0.000"), 11)
        End If

        If (blnThereIsSSW) Then
            pdfOutput.NewLine(doc, page, gfx, 1)
            pdfOutput.regsubreg(doc, page, gfx, "Topographic Factor K", "zt,overhang")
            pdfOutput.reg(doc, page, gfx, " = ", 11)
            pdfOutput.reg(doc, page, gfx, Format(KztOverhang, "0.000"), 11)
        End If

        pdfOutput.NewLine(doc, page, gfx, 1)
        ' EWA is formatted to three decimals in the same way as the Kzt values.
        pdfOutput.reg(doc, page, gfx, "C&C Effective Wind Area EWA = " & Format(EWA, "0.000"), 11)

        pdfOutput.NewLine(doc, page, gfx, 1)
    End Sub
    Public Sub WriteEAFCalcs(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)
        pdfOutput.NewLine(doc, page, gfx, 2)
        pdfOutput.bold(doc, page, gfx, "Exposure Adjustment Factor")
        pdfOutput.NewLine(doc, page, gfx, 1)
        ' For category C the text is fixed and EAF itself is not read. Other categories print
        ' ExpCat, h and EAF through plain string concatenation, so they appear unformatted.
        If (ExpCat = "C") Then
            pdfOutput.reg(doc, page, gfx, "For Exposure Category 'C', EAF = 1", 11)
            pdfOutput.NewLine(doc, page, gfx, 1)
        Else
            pdfOutput.reg(doc, page, gfx, "For Exposure Category '" & ExpCat & "' and h = " & h & ", EAF = " & EAF, 11)
            pdfOutput.NewLine(doc, page, gfx, 1)
        End If
    End Sub


    ''' <summary>
    ''' Prints each step of the topographic factor as formula text followed by the stored result.
    ''' All numbers are concatenated unformatted, and nothing is recomputed, so the results shown
    ''' must already agree with the inputs.
    ''' </summary>
    Public Sub WriteKztCalcs(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)
        pdfOutput.NewLine(doc, page, gfx, 1)
        pdfOutput.bold(doc, page, gfx, "Topographic Factor Calculations")
        pdfOutput.NewLine(doc, page, gfx)

        pdfOutput.regsubreg(doc, page, gfx, "K", "1")
        pdfOutput.reg(doc, page, gfx, "/ (H / ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "L", "h")
        pdfOutput.reg(doc, page, gfx, ") = " & K1Table, 11)
        ' The Code value is inserted into the citation text exactly as stored.
        pdfOutput.italic(doc, page, gfx, "         (Obtained from Figure 26.8-1 in " & Code & " )", 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.symb(doc, page, gfx, "g")
        ' The letter drawn by symb is paired with the value of row. That same value is then used
        ' as the coefficient in each K3 exponent below.
        pdfOutput.reg(doc, page, gfx, " = " & row, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.symb(doc, page, gfx, "m")
        pdfOutput.reg(doc, page, gfx, " = " & mu, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.reg(doc, page, gfx, "H / ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "L", "h")
        pdfOutput.reg(doc, page, gfx, " = " & KztHLhRatio, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.regsubreg(doc, page, gfx, "K", "1")
        ' Prints K1Table times KztHLhRatio beside K1. The product is only displayed here, so K1
        ' must already hold it.
        pdfOutput.reg(doc, page, gfx, " = " & K1Table & " * " & KztHLhRatio & " = " & K1, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.regsubreg(doc, page, gfx, "K", "2")
        pdfOutput.reg(doc, page, gfx, " = 1 - |x| / (", 11)
        pdfOutput.symb(doc, page, gfx, "m")
        pdfOutput.reg(doc, page, gfx, "*", 11)
        pdfOutput.regsubreg(doc, page, gfx, "L", "h")
        ' Substitutes Kztx, mu and KztLh into the printed K2 formula. The absolute-value bars are
        ' literal text; nothing is evaluated.
        pdfOutput.reg(doc, page, gfx, ") = 1 - |" & Kztx & "| / ( " & mu & " * " & KztLh & " ) = " & K2, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.regsubreg(doc, page, gfx, "K", "3")
        pdfOutput.reg(doc, page, gfx, " (@ 0.33h) = 1 / ", 11)
        pdfOutput.regsupreg(doc, page, gfx, "e", "γz/Lh")
        pdfOutput.reg(doc, page, gfx, " = 1 / ", 11)
        ' tempstr holds the exponent text for the wall case and is rebuilt for the roof (KztzRoof)
        ' and parapet (Parapetheight) lines. It is drawn as a superscript on "e".
        Dim tempstr As String = "(" & row & ")(" & KztzWall & ") / " & KztLh
        pdfOutput.regsupreg(doc, page, gfx, "e", tempstr)
        pdfOutput.reg(doc, page, gfx, " = " & K3Wall, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.regsubreg(doc, page, gfx, "K", "3")
        pdfOutput.reg(doc, page, gfx, " (@ h) = 1 / ", 11)
        pdfOutput.regsupreg(doc, page, gfx, "e", "γz/Lh")
        pdfOutput.reg(doc, page, gfx, " = 1 / ", 11)
        tempstr = "(" & row & ")(" & KztzRoof & ") / " & KztLh
        pdfOutput.regsupreg(doc, page, gfx, "e", tempstr)
        pdfOutput.reg(doc, page, gfx, " = " & K3Roof, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.regsubreg(doc, page, gfx, "K", "3")
        pdfOutput.reg(doc, page, gfx, " (@ ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "h", "p")
        pdfOutput.reg(doc, page, gfx, ") = 1 / ", 11)
        pdfOutput.regsupreg(doc, page, gfx, "e", "γz/Lh")
        pdfOutput.reg(doc, page, gfx, " = 1 / ", 11)
        ' Unlike the KztParapet line, this K3 parapet line is written whether or not
        ' blnThereIsParapet is set.
        tempstr = "(" & row & ")(" & Parapetheight & ") / " & KztLh
        pdfOutput.regsupreg(doc, page, gfx, "e", tempstr)
        pdfOutput.reg(doc, page, gfx, " = " & K3Parapet, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.regsubreg(doc, page, gfx, "K", "ztWall")
        pdfOutput.reg(doc, page, gfx, " = (1 + ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "K", "1")
        pdfOutput.reg(doc, page, gfx, " * ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "K", "2")
        pdfOutput.reg(doc, page, gfx, " * ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "K", "3 (@ 0.33h)")
        ' Draws the closing parenthesis with a superscript 2, which squares the whole bracket in
        ' the printed formula.
        pdfOutput.regsupreg(doc, page, gfx, ")", "2")
        pdfOutput.reg(doc, page, gfx, " = " & KztWall, 11)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.regsubreg(doc, page, gfx, "K", "ztRoof")
        pdfOutput.reg(doc, page, gfx, " = (1 + ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "K", "1")
        pdfOutput.reg(doc, page, gfx, " * ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "K", "2")
        pdfOutput.reg(doc, page, gfx, " * ", 11)
        pdfOutput.regsubreg(doc, page, gfx, "K", "3 (@ h)")
        pdfOutput.regsupreg(doc, page, gfx, ")", "2")
        pdfOutput.reg(doc, page, gfx, " = " & KztRoof, 11)

        If (blnThereIsParapet) Then
            pdfOutput.NewLine(doc, page, gfx)
            pdfOutput.regsubreg(doc, page, gfx, "K", "ztParapet")
            pdfOutput.reg(doc, page, gfx, " = (1 + ", 11)
            pdfOutput.regsubreg(doc, page, gfx, "K", "1")
            pdfOutput.reg(doc, page, gfx, " * ", 11)
            pdfOutput.regsubreg(doc, page, gfx, "K", "2")
            pdfOutput.reg(doc, page, gfx, " * ", 11)
            pdfOutput.regsubreg(doc, page, gfx, "K", "3 (@ hp)")
            pdfOutput.regsupreg(doc, page, gfx, ")", "2")
            pdfOutput.reg(doc, page, gfx, " = " & KztParapet, 11)
        End If

        If (blnThereIsSSW) Then
            pdfOutput.NewLine(doc, page, gfx)
            ' The overhang factor is shown as equal to KztRoof, but the number printed is
            ' KztOverhang.
            pdfOutput.regsubreg(doc, page, gfx, "K", "ztOverhang")
            pdfOutput.reg(doc, page, gfx, " = ", 11)
            pdfOutput.regsubreg(doc, page, gfx, "K", "ztRoof")
            pdfOutput.reg(doc, page, gfx, " = " & KztOverhang, 11)
        End If

    End Sub
    Public Sub WriteEWACalcs(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

    End Sub
    Public Sub WriteMultipleLevels(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)
        Dim i As Integer
        pdfOutput.NewLine(doc, page, gfx, 1)
        pdfOutput.reg(doc, page, gfx, "Number of Stories = " & StoryNumber, 11)
        pdfOutput.NewLine(doc, page, gfx, 1)
        ' AllStoryHts is read from index 1 through StoryNumber. If StoryNumber is 0 or less, only
        ' the count line appears. Entries are written one after another with no NewLine between
        ' them, and only the first carries the "Story Heights -" prefix.
        For i = 1 To (StoryNumber)
            If (i = 1) Then
                pdfOutput.reg(doc, page, gfx, "Story Heights - Story " & i & ": " & AllStoryHts(i) & " ft ", 11)
            Else
                pdfOutput.reg(doc, page, gfx, "Story " & i & ": " & AllStoryHts(i) & " ft ", 11)
            End If
        Next
    End Sub
    Public Sub WriteMultipleLevelsOutput(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

        Dim output As String, inptdef As String
        pdfOutput.NewLine(doc, page, gfx)
        ' Raises the starting y position by 5 before the table is drawn.
        dispYLOC = dispYLOC - 5

        ' Every column is 1.5 times columnwidth wide.
        Dim xfactor As Single = 1.5

        ' Row 0 is the header row, and rows 1 through StoryNumber hold one story each. Exactly one
        ' of the eight If tests below matches each (i, k) pair, so output is always set before it
        ' is drawn.
        For i = 0 To (StoryNumber)
            For k = 1 To 4
                If (i = 0 And k = 1) Then output = "Floor"
                If (i = 0 And k = 2) Then output = "Floor Height (ft)"
                If (i = 0 And k = 3) Then output = "Long. Wind (kips)"
                If (i = 0 And k = 4) Then output = "Transv. Wind (kips)"

                ' Numbers are assigned to the String variable output through implicit conversion.
                If (i > 0 And k = 1) Then output = i
                If (i > 0 And k = 2) Then output = Math.Round(totallevelheights(i), 2, MidpointRounding.AwayFromZero)
                ' Forces are divided by 1000 and rounded to two places with midpoints away from
                ' zero; for example, 12346 becomes 12.346 and then 12.35.
                If (i > 0 And k = 3) Then output = Math.Round((heightforce(i) / 1000), 2, MidpointRounding.AwayFromZero)
                If (i > 0 And k = 4) Then output = Math.Round((heightforceR(i) / 1000), 2, MidpointRounding.AwayFromZero)

                ' The header row is drawn in the "Heading" style and story rows in the "Regular"
                ' style.
                If (i = 0) Then inptdef = "Heading"
                If (i > 0) Then inptdef = "Regular"

                pdfOutput.Draw_textbox(doc, page, gfx, output, inptdef, "Center", dispXLOC, dispYLOC, rowwidth, xfactor * columnwidth)
                ' Moves the x cursor right by one cell width after each cell.
                dispXLOC = dispXLOC + xfactor * columnwidth
            Next
            ' Subtracts four cell widths to return to the row's left edge; for example, with
            ' columnwidth 50 each cell is 75 wide, so x goes back by 300. The y cursor then moves
            ' down by rowwidth, which serves as the row height, and stays below the last row when
            ' the method returns.
            dispXLOC = dispXLOC - 4 * xfactor * columnwidth
            dispYLOC = dispYLOC + rowwidth
        Next
    End Sub

End Module
