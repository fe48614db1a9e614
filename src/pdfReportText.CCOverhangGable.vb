' Draws the overhang cladding-and-component pressure results into the PDF as two stacked tables:
' one for overhangs along building width B and one for overhangs along building length L. Each
' table has a title row, a roof/soffit header row, a zone header row and one row for each of the
' two load cases. Values come from the shared arrays arrCCPCase1 and arrCCPCase2, and every cell
' is placed through pdfOutput.Draw_textbox. Positions are measured from the module-level cursor
' dispXLOC/dispYLOC, which the routine moves past each table so later output starts below it.
Imports PdfSharp
Imports PdfSharp.Drawing

Partial Public Module pdfReportText

    ''' <summary>
    '''Render the results for the cladding and component design pressure coefficients.
    ''' </summary>
    Public Sub DrawCCOverhangTable_Gable(ByRef doc As Object, ByRef page As Object, ByRef gfx As XGraphics)


        ' The first table has no reset of dispXLOC before it. It is drawn at whatever cursor
        ' NewLine leaves, and every cell offset below is measured from that point.
        pdfOutput.NewLine(doc, page, gfx, 1)

        ' These assignments overwrite module-level layout fields that other drawing routines also
        ' read. Every box below is sized in these units: a row is 0.27 inch tall and a column is 1
        ' inch wide. rowwidth is used as a row height throughout.
        tablemargin = 0.27 * inch
        rowwidth = 0.27 * inch
        columnwidth = 1.0F * inch

        ' The title spans six columns, which is the label column plus five zone columns. It sits
        ' on row 0 of the table, at dispYLOC.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "For overhang along building width B",
                               "Heading", "Left", dispXLOC, dispYLOC, 1 * rowwidth, 6 * columnwidth, Nothing)

        'Labels
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "",
                               "Heading", "Center", dispXLOC, dispYLOC + rowwidth, 2 * rowwidth, columnwidth, Nothing)

        ' The blank box above is two rows tall, so it fills the label column beside both header
        ' rows. Roof Pressure then spans columns 1 to 3 (zones 2n, 3e, 3r), and Soffit Pressure
        ' spans columns 4 and 5 (zones 4 and 5).
        pdfOutput.Draw_textbox(doc, page, gfx, "Roof Pressure, Povh", "Heading", "Center", dispXLOC + 1 * columnwidth, dispYLOC + rowwidth, 1 * rowwidth, 3 * columnwidth, Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx, "Soffit Pressure, Ps", "Heading", "Center", dispXLOC + 4 * columnwidth, dispYLOC + rowwidth, 1 * rowwidth, 2 * columnwidth, Nothing)

        ' The zone header row is row 2 (dispYLOC + 2 * rowwidth). Each zone header is filled with
        ' that zone's colour so it matches the same colour used elsewhere for the zone. Color416
        ' and Color516 are reused for zones 4 and 5.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 2n",
                               "Heading", "Center", dispXLOC + 1 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color2n)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 3e",
                               "Heading", "Center", dispXLOC + 2 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color3e)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 3r",
                               "Heading", "Center", dispXLOC + 3 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color3r)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 4",
                               "Heading", "Center", dispXLOC + 4 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color416)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 5",
                               "Heading", "Center", dispXLOC + 5 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color516)


        ' Row 3 holds load case 1. In this width-B table, array index 2 feeds zone 2n, 4 feeds 3e,
        ' 5 feeds 3r, 6 feeds zone 4 and 7 feeds zone 5.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Load Case 1",
                               "Heading", "Center", dispXLOC + 0 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        ' NulNumtoNA prints "NA" for a zone without a value and rounds the others to one decimal,
        ' midpoints outward, so 0.25 becomes 0.3 and -0.25 becomes -0.3, not 0.2.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase1(2)),
                               "Regular", "Center", dispXLOC + 1 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        ' The 1.15 factor is applied before rounding, so this cell keeps one decimal. For
        ' example, a stored -2.3 prints as -2.6. Zones 3e and 3r get this factor in both load
        ' cases and both tables.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(1.15 * arrCCPCase1(4)),
                               "Regular", "Center", dispXLOC + 2 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(1.15 * arrCCPCase1(5)),
                               "Regular", "Center", dispXLOC + 3 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        ' The soffit zones 4 and 5 print the stored value without the 1.15 factor. For example, a
        ' stored -1.4 prints as -1.4.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase1(6)),
                               "Regular", "Center", dispXLOC + 4 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase1(7)),
                               "Regular", "Center", dispXLOC + 5 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)


        ' Row 4 repeats the load case 1 layout but reads arrCCPCase2, using the same index for
        ' each column. Both rows must stay aligned with the zone headers above them.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Load Case 2",
                               "Heading", "Center", dispXLOC + 0 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase2(2)),
                               "Regular", "Center", dispXLOC + 1 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(1.15 * arrCCPCase2(4)),
                               "Regular", "Center", dispXLOC + 2 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(1.15 * arrCCPCase2(5)),
                               "Regular", "Center", dispXLOC + 3 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase2(6)),
                               "Regular", "Center", dispXLOC + 4 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase2(7)),
                               "Regular", "Center", dispXLOC + 5 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)


        ' After the first table, X goes back to the left margin plus a small indent. Y moves past
        ' the table's five rows plus tablemargin. With the values set above, that is 5 * 0.27 +
        ' 0.27 = 1.62 inches below the first table's title.
        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC = dispYLOC + 5 * rowwidth + tablemargin

        ' Add new page if less than height of table
        If dispYLOC + 30 + 97.2 > bodybot Then pdfOutput.Addpage(doc, page, gfx)

        ' The page-height check runs before any box of this table is drawn, so a page break cannot
        ' split the second table. This title spans five columns because this table has one fewer
        ' zone.
        pdfOutput.Draw_textbox(doc, page, gfx,
                                "For overhang along building length L",
                                "Heading", "Left", dispXLOC, dispYLOC, 1 * rowwidth, 5 * columnwidth, Nothing)

        'Labels
        pdfOutput.Draw_textbox(doc, page, gfx,
                        "",
                        "Heading", "Center", dispXLOC, dispYLOC + rowwidth, 2 * rowwidth, columnwidth, Nothing)

        ' In this table both header groups span two columns. Roof Pressure covers columns 1 and 2
        ' (zones 2e and 3e), and Soffit Pressure covers columns 3 and 4 (zones 4 and 5).
        pdfOutput.Draw_textbox(doc, page, gfx, "Roof Pressure, Povh", "Heading", "Center", dispXLOC + 1 * columnwidth, dispYLOC + rowwidth, 1 * rowwidth, 2 * columnwidth, Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx, "Soffit Pressure, Ps", "Heading", "Center", dispXLOC + 3 * columnwidth, dispYLOC + rowwidth, 1 * rowwidth, 2 * columnwidth, Nothing)

        ' The first roof zone here is 2e rather than 2n, and zone 3r has no column. As a result,
        ' each soffit zone sits one column further left than in the width-B table.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 2e",
                               "Heading", "Center", dispXLOC + 1 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color2e)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 3e",
                               "Heading", "Center", dispXLOC + 2 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color3e)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 4",
                               "Heading", "Center", dispXLOC + 3 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color416)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Zone 5",
                               "Heading", "Center", dispXLOC + 4 * columnwidth, dispYLOC + 2 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Color516)

        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Load Case 1",
                               "Heading", "Center", dispXLOC + 0 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        ' Column 1 reads index 1, where the width-B table read index 2. The other columns reuse
        ' indices 4, 6 and 7 from the first table, so zone 3e, zone 4 and zone 5 show the same
        ' numbers in both tables.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase1(1)),
                               "Regular", "Center", dispXLOC + 1 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(1.15 * arrCCPCase1(4)),
                               "Regular", "Center", dispXLOC + 2 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase1(6)),
                               "Regular", "Center", dispXLOC + 3 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase1(7)),
                               "Regular", "Center", dispXLOC + 4 * columnwidth, dispYLOC + 3 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)

        ' Load case 2 again mirrors load case 1 with arrCCPCase2. If a column is added to or
        ' removed from one row, it has to be changed in the other row and in the zone headers as
        ' well.
        pdfOutput.Draw_textbox(doc, page, gfx,
                               "Load Case 2",
                               "Heading", "Center", dispXLOC + 0 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase2(1)),
                               "Regular", "Center", dispXLOC + 1 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(1.15 * arrCCPCase2(4)),
                               "Regular", "Center", dispXLOC + 2 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase2(6)),
                               "Regular", "Center", dispXLOC + 3 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)
        pdfOutput.Draw_textbox(doc, page, gfx,
                               NulNumtoNA(arrCCPCase2(7)),
                               "Regular", "Center", dispXLOC + 4 * columnwidth, dispYLOC + 4 * rowwidth, 1 * rowwidth, 1 * columnwidth,
                               Nothing)

        ' This repeats the cursor advance used after the first table. The module-level
        ' dispXLOC/dispYLOC then point below this table with the same 1.62-inch step, which is
        ' where any caller's next output will begin.
        dispXLOC = dispLeftMarg + 0.062 * inch
        dispYLOC = dispYLOC + 5 * rowwidth + tablemargin


    End Sub

End Module
