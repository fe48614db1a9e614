' Builds the wind-load summary PDF by writing sections top to bottom through pdfOutput helpers,
' which share a vertical cursor, PdfVariables.dispYLOC, and a page-bottom limit,
' PdfVariables.bodybot. Before each block, WriteDetailedReport adds an estimated block height to
' the cursor and starts a new page if the result would pass bodybot. The input and
' topographic-factor subs take the document, page and graphics objects ByRef, so any object a
' callee replaces is seen by the caller. Diagrams are captured by making the on-screen drawing
' forms repaint with writingreport set, then embedding the bitmaps those forms saved.
Option Strict Off
Option Explicit On


Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Partial Public Module pdfReportText

#Region "Write Detailed Report"
    ''' <summary>
    ''' Sections are written in a fixed order because each step advances the shared cursor that the
    ''' next step's page-break check reads. The report always goes to the same file name.
    ''' </summary>
    Public Sub WriteDetailedReport()
        MainDataVariables.trialversion = 0
        reqReport = "Simple"
        Dim ReportFileName As String = "WindSimple_SummaryReport.pdf"

        Dim doc As PdfSharp.Pdf.PdfDocument = New PdfSharp.Pdf.PdfDocument
        Dim page As PdfSharp.Pdf.PdfPage = New PdfSharp.Pdf.PdfPage
        Dim figwidth As Integer
        Dim figlength As Double


        ' The first page is added before anything is written, so gfx is ready for the first
        ' heading.
        pdfOutput.Addpage(doc, page, gfx)

        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.Heading(doc, page, gfx, "INPUT")
        pdfOutput.NewLine(doc, page, gfx)
        WriteUserInput(doc, page, gfx)
        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.Heading(doc, page, gfx, "FACTORS")
        WriteFactorsSimple(doc, page, gfx)
        ' Kzt calculations are printed only when the user-defined Kzt box is unchecked.
        If wfMain.ChckBxKztUserDefined.Checked = False Then WriteKztCalcs(doc, page, gfx)
        pdfOutput.NewLine(doc, page, gfx)
        pdfOutput.Heading(doc, page, gfx, "MAIN WIND-FORCE RESISTING SYSTEM")
        pdfOutput.NewLine(doc, page, gfx)

        ' The estimate is 30 for the label plus a table of 7.92 + 7 * 7.2 = 58.32, so 88.32 in
        ' all. For example, with the cursor at 700 and bodybot at 770, 788.32 is greater than 770
        ' and a new page starts.
        If PdfVariables.dispYLOC + 30 + (7.92 + 7 * 7.2) > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
        pdfOutput.bold(doc, page, gfx, "MWFRS Wall Pressure:")

        DrawMWFRSWallTable(doc, page, gfx)
        WriteMWFRSWallCalculations(doc, page, gfx)

        If PdfVariables.dispYLOC + 30 + (7.92 + 7 * 7.2) > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
        pdfOutput.bold(doc, page, gfx, "MWFRS Roof Pressure:")
        DrawMWFRSRoofTable(doc, page, gfx)

        If blnThereIsParapet Then
            ' The parapet table uses a fixed height of 38.88 rather than the seven-row formula.
            If PdfVariables.dispYLOC + 30 + 38.88 > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)

            pdfOutput.bold(doc, page, gfx, "MWFRS Parapet Pressure:")
            DrawMWFRSParapetTable(doc, page, gfx)
        End If

        If blnThereIsSSW Then
            If PdfVariables.dispYLOC + 30 + (7.92 + 7 * 7.2) > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
            pdfOutput.bold(doc, page, gfx, "MWFRS Overhang Pressure:")
            DrawMWFRSOverhangTable(doc, page, gfx)
        End If

        ' writingreport is set before the repaint so the paint handler reads it. It is 1 for the
        ' image placed under LONGITUDINAL and 2 for the one under TRANSVERSE.
        writingreport = 1

        pdfOutput.NewLine(doc, page, gfx)
        ' The paint handler is called directly with a Graphics from CreateGraphics. This must
        ' happen before DrawImage, which embeds savemwfrs as it stands after the repaint.
        Using drawingGraphics As Graphics = wfDrawingMWFRS.MWFRSDrawing.CreateGraphics
            wfDrawingMWFRS.MWFRSDrawing_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, wfDrawingMWFRS.MWFRSDrawing.Bounds))
        End Using

        figwidth = 400
        ' The height keeps the image width at 400 and scales it by the ratio of two weighted sums
        ' of B and L. For B = 40 and L = 60: (26.4 + 42 + 100) * 400 / (57.6 + 30.4 + 100) = 168.4
        ' * 400 / 188, which is about 358.3.
        figlength = (0.66 * MainDataVariables.B + 0.7 * MainDataVariables.L + 100) * 400 / (0.96 * MainDataVariables.L + 0.76 * MainDataVariables.B + 100)
        ' The check reserves the computed image height plus 45 for the heading and line break.
        If PdfVariables.dispYLOC + figlength + 45 > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
        pdfOutput.Heading(doc, page, gfx, "LONGITUDINAL")

        pdfOutput.NewLine(doc, page, gfx)
        gfx.DrawImage(pdfOutput.ToXImage(wfDrawingMWFRS.savemwfrs), PdfVariables.dispXLOC + 20, PdfVariables.dispYLOC, figwidth, figlength)
        ' The page-break check above reserves figlength plus heading room, and the cursor moves
        ' past the whole image.
        PdfVariables.dispYLOC = PdfVariables.dispYLOC + figlength
        ' The second repaint overwrites savemwfrs, so the longitudinal image must already be drawn
        ' into the PDF.
        writingreport = 2
        Using drawingGraphics As Graphics = wfDrawingMWFRS.MWFRSDrawing.CreateGraphics
            wfDrawingMWFRS.MWFRSDrawing_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, wfDrawingMWFRS.MWFRSDrawing.Bounds))
        End Using

        If PdfVariables.dispYLOC + 250 + 45 > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
        pdfOutput.Heading(doc, page, gfx, "TRANSVERSE")
        pdfOutput.NewLine(doc, page, gfx)
        gfx.DrawImage(pdfOutput.ToXImage(wfDrawingMWFRS.savemwfrs), PdfVariables.dispXLOC + 20, PdfVariables.dispYLOC, 375, 250)
        PdfVariables.dispYLOC = PdfVariables.dispYLOC + 250
        ' Refresh repaints the on-screen control after the captures. writingreport is still 2 at
        ' this point.
        wfDrawingMWFRS.MWFRSDrawing.Refresh()

        pdfOutput.NewLine(doc, page, gfx)

        ' The check runs before the section heading and again before the table label, because the
        ' heading and line break move the cursor in between.
        If PdfVariables.dispYLOC + 45 + (7.92 + 7 * 7.2) > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
        pdfOutput.Heading(doc, page, gfx, "COMPONENT AND CLADDING")
        pdfOutput.NewLine(doc, page, gfx)
        If PdfVariables.dispYLOC + 30 + (7.92 + 7 * 7.2) > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
        pdfOutput.bold(doc, page, gfx, "C&C Wall and Roof Pressure:")
        DrawCCPressureTable(doc, page, gfx)
        pdfOutput.NewLine(doc, page, gfx)
        If blnThereIsParapet Then
            ' The parapet C&C table uses a fixed height of 126.72, and the overhang table below
            ' uses 77.76.
            If PdfVariables.dispYLOC + 30 + 126.72 > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
            pdfOutput.bold(doc, page, gfx, "C&C Parapet Pressure:")
            DrawCCParapetTable(doc, page, gfx)
        End If

        pdfOutput.NewLine(doc, page, gfx)



        If blnThereIsSSW Then
            If PdfVariables.dispYLOC + 30 + 77.76 > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
            pdfOutput.bold(doc, page, gfx, "C&C Overhang Pressure:")
            DrawCCOverhangTable(doc, page, gfx)
        End If

        ' The C&C drawing is repainted before savecc is embedded. writingreport is still 2 during
        ' this repaint.
        Using drawingGraphics As Graphics = wfDrawingCC.CCDrawing.CreateGraphics
            wfDrawingCC.CCDrawing_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, wfDrawingCC.CCDrawing.Bounds))
        End Using
        ' The smoothing mode applies to everything drawn on gfx after this line, including the C&C
        ' image.
        gfx.SmoothingMode = XSmoothingMode.HighQuality

        If PdfVariables.dispYLOC + 250 + 30 > PdfVariables.bodybot Then pdfOutput.Addpage(doc, page, gfx)
        pdfOutput.Heading(doc, page, gfx, "COMPONENT AND CLADDING")
        pdfOutput.NewLine(doc, page, gfx)
        gfx.DrawImage(pdfOutput.ToXImage(wfDrawingCC.savecc), PdfVariables.dispXLOC + 20, PdfVariables.dispYLOC, 300, 250)
        PdfVariables.dispYLOC = PdfVariables.dispYLOC + 250

        ' writingreport returns to 0 once all captures are done, so later repaints of the forms
        ' run with that value.
        writingreport = 0
        ' Page numbers are written last, after every page has been added.
        pdfOutput.writePageNo(doc, page, gfx)
        ' If saving fails, for example because the file is open in a viewer, or if opening it
        ' fails, control jumps to SaveFailed. The file name has no folder, so it is written to the
        ' current working directory.
        On Error GoTo SaveFailed
        doc.Save(ReportFileName)
        Process.Start(ReportFileName)


        ' Exit Sub keeps a successful run from falling through to the error message.
        Exit Sub
SaveFailed:
        MessageBox.Show("Please close any previous Wind Simple PDF report or save as different filename and click on report button again.")

    End Sub
#End Region

#Region "Write User Input"
    ''' <summary>
    ''' Each input is written as text on the current line, followed by NewLine. Values are
    ''' concatenated as stored, with units appended as literal text.
    ''' </summary>
    Public Sub WriteUserInput(ByRef indoc As Object, ByRef inpage As Object, ByRef ingfx As XGraphics)

        pdfOutput.reg(indoc, inpage, ingfx, "Exposure Category " & MainDataVariables.ExpCat)
        pdfOutput.NewLine(indoc, inpage, ingfx)
        pdfOutput.reg(indoc, inpage, ingfx, "Code:  ")
        pdfOutput.reg(indoc, inpage, ingfx, MainDataVariables.Code)
        pdfOutput.NewLine(indoc, inpage, ingfx)
        pdfOutput.reg(indoc, inpage, ingfx, "Design Wind Velocity: ")
        pdfOutput.reg(indoc, inpage, ingfx, MainDataVariables.V & " mph.")
        pdfOutput.NewLine(indoc, inpage, ingfx)
        pdfOutput.regsubreg(indoc, inpage, ingfx, "Building Eave Height h", "e")
        pdfOutput.reg(indoc, inpage, ingfx, " = " & MainDataVariables.he & " ft.")
        pdfOutput.NewLine(indoc, inpage, ingfx)

        pdfOutput.reg(indoc, inpage, ingfx, "Mean Roof Height h = " & MainDataVariables.h & " ft.")
        ' The note is added only for non-flat roofs whose mean height equals the eave height. Flat
        ' roofs never get it.
        If MainDataVariables.RFType <> "Flat" And MainDataVariables.h = MainDataVariables.he Then
            pdfOutput.reg(indoc, inpage, ingfx, " (For roof angle not exceeding 10 degrees, h = ")
            pdfOutput.regsubreg(indoc, inpage, ingfx, "h", "e")
            pdfOutput.reg(indoc, inpage, ingfx, ")")

        End If
        pdfOutput.NewLine(indoc, inpage, ingfx)


        pdfOutput.reg(indoc, inpage, ingfx, "Building Length L = " & MainDataVariables.L & " ft.")

        pdfOutput.NewLine(indoc, inpage, ingfx)
        pdfOutput.reg(indoc, inpage, ingfx, "Building Width B = " & MainDataVariables.B & " ft.")
        pdfOutput.NewLine(indoc, inpage, ingfx)
        ' LBRatio and BuildingClassNumber are printed as already computed; this sub does not
        ' derive them.
        pdfOutput.reg(indoc, inpage, ingfx, "L/B = " & MainDataVariables.LBRatio & " [This is a Class " & MainDataVariables.BuildingClassNumber & " building]")

        pdfOutput.NewLine(indoc, inpage, ingfx)
        pdfOutput.reg(indoc, inpage, ingfx, "Roof Type: " & MainDataVariables.RFType & " Roof with " & MainDataVariables.RFAngle & " degrees inclination")

        ' The parapet and overhang lines each start with their own NewLine, so each one appears
        ' only when its flag is set.
        If blnThereIsParapet Then
            pdfOutput.NewLine(indoc, inpage, ingfx)
            pdfOutput.regsubreg(indoc, inpage, ingfx, "Parapet Height h", "p")
            pdfOutput.reg(indoc, inpage, ingfx, " = " & MainDataVariables.Parapetheight & " ft.")
        End If

        If blnThereIsSSW Then
            pdfOutput.NewLine(indoc, inpage, ingfx)
            pdfOutput.reg(indoc, inpage, ingfx, "Overhang Present")
        End If


        ' Level data is written only for a positive story count. A count of zero or less skips it.
        If MainDataVariables.StoryNumber > 0 Then
            WriteMultipleLevels(indoc, inpage, ingfx)
        End If


        pdfOutput.NewLine(indoc, inpage, ingfx)


    End Sub
#End Region

#Region "Write Calculations K_zt Input"
    ''' <summary>
    ''' Prints the topographic inputs in one of two exclusive forms, chosen by the same checkbox
    ''' that WriteDetailedReport uses to decide whether to print Kzt calculations.
    ''' </summary>
    Public Sub WriteKztInput(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)

        pdfOutput.bold(doc, page, gfx, "Topographic Factor Input")
        pdfOutput.NewLine(doc, page, gfx)
        ' When checked, the stored Kzt values are printed directly. The parapet value is printed
        ' only if a parapet exists.
        If wfMain.ChckBxKztUserDefined.Checked Then

            pdfOutput.reg(doc, page, gfx, "Directly defined Kzt Values:")
            pdfOutput.NewLine(doc, page, gfx)
            pdfOutput.reg(doc, page, gfx, "Kzt Wall = " & MainDataVariables.KztWall)
            pdfOutput.NewLine(doc, page, gfx)
            pdfOutput.reg(doc, page, gfx, "Kzt Roof = " & MainDataVariables.KztRoof)
            pdfOutput.NewLine(doc, page, gfx)
            If blnThereIsParapet Then
                pdfOutput.reg(doc, page, gfx, "Kzt Parapet = " & MainDataVariables.KztParapet)
                pdfOutput.NewLine(doc, page, gfx)
            End If

        Else
            ' When unchecked, the feature shape, the direction of the building from the feature,
            ' and the H, x and Lh dimensions are printed in feet.
            pdfOutput.reg(doc, page, gfx, "Topographic Feature Shape: " & MainDataVariables.KztShape)
            pdfOutput.NewLine(doc, page, gfx)
            pdfOutput.reg(doc, page, gfx, "Building is located " & MainDataVariables.KztDirection & " of feature.")
            pdfOutput.NewLine(doc, page, gfx)
            pdfOutput.reg(doc, page, gfx, "H = " & MainDataVariables.KztH & " ft.")
            pdfOutput.NewLine(doc, page, gfx)
            pdfOutput.reg(doc, page, gfx, "x = " & MainDataVariables.Kztx & " ft.")
            pdfOutput.NewLine(doc, page, gfx)
            pdfOutput.reg(doc, page, gfx, "Lh = " & MainDataVariables.KztLh & " ft.")
            pdfOutput.NewLine(doc, page, gfx)

        End If

    End Sub

#End Region


End Module
