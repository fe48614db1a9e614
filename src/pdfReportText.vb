' Builds the Simple wind report as a PDF file and opens it in the default viewer. A single routine
' writes the sections in a fixed order: input, factors, MWFRS tables and roof-zone images, the
' optional parapet, overhang and floor-level tables, then the C&C tables and image. Every step
' goes through pdfOutput helpers that share the graphics object gfx and the module-level cursor
' dispXLOC/dispYLOC. Before most blocks the cursor plus the block's estimated height is compared
' with bodybot, and a new page is started if the block would run past it. Images are taken by
' repainting the drawing forms with writingreport set, then converting their saved bitmaps.
Partial Public Module pdfReportText

    Public Sub WriteSimpleReport()
        trialversion = 0
        reqReport = "Simple"

        ' A relative name, so the file is saved to and opened from the process's current working
        ' directory.
        Dim filename As String = "WindSimple_Report.pdf"

        ' First, create a new PDF document
        Dim document As New PdfSharp.Pdf.PdfDocument()

        ' Add a page to the document
        Dim page As New PdfSharp.Pdf.PdfPage()

        ' Get an XGraphics object for drawing
        pdfOutput.Addpage(document, page, gfx)

        pdfOutput.NewLine(document, page, gfx)

        pdfOutput.Heading(document, page, gfx, "INPUT")

        pdfOutput.NewLine(document, page, gfx)

        WriteUserInput(document, page, gfx)

        pdfOutput.NewLine(document, page, gfx)

        pdfOutput.Heading(document, page, gfx, "FACTORS")

        WriteFactorsSimple(document, page, gfx)

        pdfOutput.NewLine(document, page, gfx)

        pdfOutput.Heading(document, page, gfx, "MAIN WIND-FORCE RESISTING SYSTEM")

        pdfOutput.NewLine(document, page, gfx, 2)

        ' Page-break check: the heading allowance (30) plus the table height (58.32) must fit
        ' above bodybot. With bodybot = 700, a cursor at 600 gives 688.32 and stays on this page,
        ' while a cursor at 620 gives 708.32 and starts a new one.
        If dispYLOC + 30 + 58.32 > bodybot Then
            pdfOutput.Addpage(document, page, gfx)
        End If

        pdfOutput.bold(document, page, gfx, "MWFRS Wall Pressure")
        If wfMain.ChckBxIncludeInternalPr.Checked Then
            pdfOutput.bold(document, page, gfx, " [Wall Pressures Include Internal Pressure]")
        End If
        pdfOutput.bold(document, page, gfx, " (psf):")

        DrawMWFRSWallTable(document, page, gfx)

        If dispYLOC + 30 + 58.32 > bodybot Then
            pdfOutput.Addpage(document, page, gfx)
        End If

        pdfOutput.bold(document, page, gfx, "MWFRS Roof Pressure (psf):")

        DrawMWFRSRoofTable(document, page, gfx)
        ' writingreport is 1 for this repaint and 2 for the next, so the two paint calls run with
        ' different flag values before savemwfrs is read after each.
        writingreport = 1
        pdfOutput.NewLine(document, page, gfx)
        Using drawingGraphics As Graphics = wfDrawingMWFRS.MWFRSDrawing.CreateGraphics
            wfDrawingMWFRS.MWFRSDrawing_Paint(New Object, New PaintEventArgs(drawingGraphics, wfDrawingMWFRS.MWFRSDrawing.Bounds))
        End Using

        ' Reserves the 250-point image height plus 45 for the heading and the blank line above it.
        If dispYLOC + 250 + 45 > bodybot Then
            pdfOutput.Addpage(document, page, gfx)
        End If
        pdfOutput.Heading(document, page, gfx, "Roof Zones for Wind along Building Length L")
        pdfOutput.NewLine(document, page, gfx)
        gfx.DrawImage(pdfOutput.ToXImage(wfDrawingMWFRS.savemwfrs), dispXLOC + 20, dispYLOC, 375, 250)
        ' DrawImage does not move the cursor, so it is advanced by the image height by hand to
        ' keep the following content below the image.
        dispYLOC = dispYLOC + 250
        writingreport = 2
        Using drawingGraphics As Graphics = wfDrawingMWFRS.MWFRSDrawing.CreateGraphics
            wfDrawingMWFRS.MWFRSDrawing_Paint(New Object, New PaintEventArgs(drawingGraphics, wfDrawingMWFRS.MWFRSDrawing.Bounds))
        End Using

        If dispYLOC + 250 + 45 > bodybot Then
            pdfOutput.Addpage(document, page, gfx)
        End If
        pdfOutput.Heading(document, page, gfx, "Roof Zones for Wind along Building Width B")
        pdfOutput.NewLine(document, page, gfx)
        gfx.DrawImage(pdfOutput.ToXImage(wfDrawingMWFRS.savemwfrs), dispXLOC + 20, dispYLOC, 375, 250)
        dispYLOC = dispYLOC + 250

        wfDrawingMWFRS.MWFRSDrawing.Refresh()

        ' The parapet, overhang and floor-level tables always begin on a fresh page.
        pdfOutput.Addpage(document, page, gfx)

        ' Remembers where the first table starts. This lets the overhang table be placed beside
        ' the parapet table instead of below it.
        Dim RowTableWall As New System.Drawing.Point(dispXLOC, dispYLOC)

        If blnThereIsParapet Then
            pdfOutput.bold(document, page, gfx, "MWFRS Parapet Pressure (psf):")
            DrawMWFRSParapetTable(document, page, gfx)
            ' Shifts the overhang table right by four table columns; with columnwidth = 50 it
            ' starts 200 points to the right.
            RowTableWall.X = RowTableWall.X + (4 * columnwidth)
        End If

        If blnThereIsSSW Then
            ' Returns the cursor to the row's top and to the shifted X, so both tables share a top
            ' edge.
            dispYLOC = RowTableWall.Y
            dispXLOC = RowTableWall.X
            pdfOutput.bold(document, page, gfx, "MWFRS Overhang Pressure (psf):")
            pdfOutput.NewLine(document, page, gfx)
            dispYLOC = dispYLOC - 5
            dispXLOC = RowTableWall.X
            DrawMWFRSOverhangTable(document, page, gfx)
        End If

        If wfMain.ChckBxMultiLevel.Checked Then
            pdfOutput.bold(document, page, gfx, "Wind Forces at Floor Levels:")
            WriteMultipleLevelsOutput(document, page, gfx)
            pdfOutput.NewLine(document, page, gfx, 2)
        End If

        pdfOutput.NewLine(document, page, gfx)
        If dispYLOC + 45 + 58.32 > bodybot Then
            pdfOutput.Addpage(document, page, gfx)
        End If
        pdfOutput.Heading(document, page, gfx, "COMPONENT AND CLADDING")
        pdfOutput.NewLine(document, page, gfx, 2)

        If dispYLOC + 30 + 58.32 > bodybot Then
            pdfOutput.Addpage(document, page, gfx)
        End If

        pdfOutput.bold(document, page, gfx, "C&C Wall and Roof Pressure (psf):")

        DrawCCPressureTable(document, page, gfx)

        pdfOutput.NewLine(document, page, gfx)

        If blnThereIsParapet Then
            ' The ASCE 7-16 Gable and Mansard parapet tables need more height (166.32 and 190.08)
            ' than the other case (126.72), so each branch uses its own page-break threshold.
            If RFType = "Gable" And Code = "ASCE 7-16" Then
                If dispYLOC + 30 + 166.32 > bodybot Then
                    pdfOutput.Addpage(document, page, gfx)
                End If

                pdfOutput.bold(document, page, gfx, "C&C Parapet Pressure (psf):")

                DrawCCParapetTable_Gable(document, page, gfx)

            ElseIf RFType = "Mansard" And Code = "ASCE 7-16" Then
                If dispYLOC + 30 + 190.08 > bodybot Then
                    pdfOutput.Addpage(document, page, gfx)
                End If

                pdfOutput.bold(document, page, gfx, "C&C Parapet Pressure (psf):")

                DrawCCParapetTable_Mansard(document, page, gfx)

            Else
                If dispYLOC + 30 + 126.72 > bodybot Then
                    pdfOutput.Addpage(document, page, gfx)

                End If
                pdfOutput.bold(document, page, gfx, "C&C Parapet Pressure (psf):")
                DrawCCParapetTable(document, page, gfx)
            End If
        End If

        pdfOutput.NewLine(document, page, gfx)

        If blnThereIsSSW Then
            If RFType = "Gable" And Code = "ASCE 7-16" Then
                If dispYLOC + 30 + 97.2 > bodybot Then
                    pdfOutput.Addpage(document, page, gfx)
                End If

                pdfOutput.bold(document, page, gfx, "C&C Overhang Pressure (psf):")

                DrawCCOverhangTable_Gable(document, page, gfx)

            ElseIf RFType = "Mansard" And Code = "ASCE 7-16" Then
                If dispYLOC + 30 + 97.2 > bodybot Then
                    pdfOutput.Addpage(document, page, gfx)
                End If

                pdfOutput.bold(document, page, gfx, "C&C Overhang Pressure (psf):")

                DrawCCOverhangTable_Mansard(document, page, gfx)

            Else
                If dispYLOC + 30 + 77.76 > bodybot Then
                    pdfOutput.Addpage(document, page, gfx)
                End If

                pdfOutput.bold(document, page, gfx, "C&C Overhang Pressure (psf):")

                DrawCCOverhangTable(document, page, gfx)

            End If
        End If

        ' Repaints the C&C drawing so that savecc holds the picture drawn into the PDF below.
        Using drawingGraphics As Graphics = wfDrawingCC.CCDrawing.CreateGraphics
            wfDrawingCC.CCDrawing_Paint(New Object, New PaintEventArgs(drawingGraphics, wfDrawingCC.CCDrawing.Bounds))
        End Using
        gfx.SmoothingMode = PdfSharp.Drawing.XSmoothingMode.HighQuality

        If dispYLOC + 250 + 30 > bodybot Then
            pdfOutput.Addpage(document, page, gfx)
        End If
        pdfOutput.Heading(document, page, gfx, "COMPONENT AND CLADDING")
        pdfOutput.NewLine(document, page, gfx)
        gfx.DrawImage(pdfOutput.ToXImage(wfDrawingCC.savecc), dispXLOC + 20, dispYLOC, 300, 250)
        dispYLOC = dispYLOC + 250
        ' Clears the flag once the last report image has been taken.
        writingreport = 0
        ' Written after all content, so it lands on the final page.
        pdfOutput.writePageNo(document, page, gfx)
        ' Now, save the document to a file
        On Error GoTo SaveFailed

        document.Save(filename)

        ' Open the file with the default viewer to see what we've done
        Process.Start(filename)
        ' Stops normal completion from falling through into the error handler.
        Exit Sub
SaveFailed:
        ' Shown when the file cannot be written, for example while an earlier copy is still open
        ' in a viewer. The report is then not opened.
        MessageBox.Show("Please close any previous Wind Simple PDF report or save as different filename and click on report button again.")
    End Sub

End Module
