' Draws the components and cladding wall zones of a building plan view onto the Graphics surface
' g, along with labels for the zone widths. DrawCCWallAreas asks GetCCWallAreas for zone
' quadrilaterals. That call first runs DefineCCWallNodes to place the zone boundary nodes from the
' shared building dimensions. DrawCCWallAreas then scales each area to drawing units, outlines it
' and fills it. DefineCCDataArrays picks the pressure array for the load case in LblCaseType and
' is called before each colouring step. DrawCCWallAreaDimensions draws dimension lines and text
' whose content depends on strRoofType, Code and h.
Partial Public Class wfDrawingCC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns where the line through pt1 with slope m1 meets the line through pt2 with slope m2,
    ''' found by setting m1(x - pt1.X) + pt1.Y equal to m2(x - pt2.X) + pt2.Y. Example: m1 = 1 at
    ''' (0,0) and m2 = -1 at (2,0) give x = (0 + 2 + 0 - 0) / 2 = 1 and y = 1. Equal slopes make the
    ''' divisor zero, so the coordinates come out infinite or NaN.
    ''' </summary>
    Public Function IntersectionPoint(ByVal m1 As Double,
                                      ByVal m2 As Double,
                                      ByVal pt1 As PointF,
                                      ByVal pt2 As PointF)
        Dim pt As PointF
        pt.X = (m1 * pt1.X - m2 * pt2.X + pt2.Y - pt1.Y) / (m1 - m2)
        ' Y is recovered from the first line's equation using the X just found.
        pt.Y = (pt.X - pt1.X) * m1 + pt1.Y
        Return pt
    End Function

    ''' <summary>
    ''' Rise over run between the two points, e.g. (0,0) and (2,4) give -4 / -2 = 2. Points with
    ''' equal X divide Singles by zero, which gives an infinite or NaN slope rather than an error.
    ''' </summary>
    Public Function slope(ByVal pt1 As PointF,
                          ByVal pt2 As PointF)
        Return (pt1.Y - pt2.Y) / (pt1.X - pt2.X)
    End Function

    ''' <summary>
    ''' Moves from pt1 a distance d along the direction with slope m, splitting d into d/sqrt(1+m²)
    ''' in X and m times that in Y. Example: m = 0.75 and d = 5 give sqrt(1.5625) = 1.25, so the
    ''' offset is (4, 3). A positive d always moves toward larger X.
    ''' </summary>
    Public Function getoffsetpoint(ByVal pt1 As PointF,
                                   ByVal m As Double,
                                   ByVal d As Double)
        Dim endpoint As PointF
        endpoint.X = pt1.X + d / Math.Sqrt(1 + m ^ 2)
        endpoint.Y = pt1.Y + m * (d / Math.Sqrt(1 + m ^ 2))

        Return endpoint
    End Function

    'Chapter 5 CC : Simplified method

    'Draw Components and cladding wall zoned areas

    Sub DrawCCWallAreas()

        ' Building the list runs DefineCCWallNodes, so the node fields used after the loop are
        ' current from here on.
        Dim areas As IEnumerable(Of ZoneArea) = GetCCWallAreas()

        ' Selects the load-case pressure array ahead of the DefineCCAreaColors calls in the loop.
        DefineCCDataArrays()

        For Each area As ZoneArea In areas
            ' Node coordinates are in building units; multiplying by xscale and yscale converts
            ' them to drawing units.
            Dim p11 As New PointF(area.n1.X * xscale, area.n1.Y * yscale)
            Dim p21 As New PointF(area.n2.X * xscale, area.n2.Y * yscale)
            Dim p31 As New PointF(area.n3.X * xscale, area.n3.Y * yscale)
            Dim p41 As New PointF(area.n4.X * xscale, area.n4.Y * yscale)

            'Draw Areas (walls)
            Dim parr5 As PointF() = {p11, p21, p31, p41}
            ' The outline is drawn first, then the fill in the colour that DefineCCAreaColors sets
            ' for the area's zone number.
            g.DrawPolygon(redline, parr5)

            DefineCCAreaColors(area.Zn)
            g.FillPolygon(BrushColor, parr5)
        Next

        'Draw Leading Edge

        'Leading Edge Overhang Nodes
        Dim node18a As New PointF(node18.X * xscale, node18.Y * yscale)
        Dim node19a As New PointF(node19.X * xscale, node19.Y * yscale)
        Dim node8a As New PointF(node8.X * xscale, node8.Y * yscale)
        Dim node10a As New PointF(node10.X * xscale, node10.Y * yscale)
        Dim node21a As New PointF(node21.X * xscale, node21.Y * yscale)
        Dim node20a As New PointF(node20.X * xscale, node20.Y * yscale)
        Dim node9a As New PointF(node9.X * xscale, node9.Y * yscale)

        ' need to convert the real values to screen values by multiplying by the xscale and yscale 
        Dim parr6 As PointF() = {node18a, node19a, node8a, node9a, node10a, node21a, node20a}
        ' The seven-point overhang polygon is drawn after every wall area, so wherever it overlaps
        ' them its zone 4 fill paints on top.
        g.DrawPolygon(redline, parr6)

        DefineCCDataArrays()

        DefineCCAreaColors(4)
        g.FillPolygon(BrushColor, parr6)

    End Sub

    ''' <summary>
    ''' Returns five zone quadrilaterals, each with a zone number and four corners in drawing order.
    ''' Three are strips along the first wall (zone 5 at each end, zone 4 between) and two are zone
    ''' 5 overhang strips.
    ''' </summary>
    Function GetCCWallAreas() As IEnumerable(Of ZoneArea)

        DefineCCWallNodes()

        Dim areas As New List(Of ZoneArea)

        'Walls

        'Cs1
        areas.Add(New ZoneArea(5, node1, node14, node15, node2))
        'Cs2
        areas.Add(New ZoneArea(4, node14, node16, node17, node15))
        'Cs3
        areas.Add(New ZoneArea(5, node16, node3, node5, node17))

        'Leading Edge Overhang

        'Cs1
        areas.Add(New ZoneArea(5, node18, node1, node2, node19))
        'Cs3
        areas.Add(New ZoneArea(5, node4, node20, node21, node6))

        Return areas

    End Function

    'Define the Nodes for CC Walls zoned areas

    Sub DefineCCWallNodes()

        ' Base building nodes are set first; the zone nodes below are all measured from the origin
        ' using angle, aha, sngLength and sngB.
        wfDrawingStructure.DefineBuildingShapeNodes()

        ' Nodes 14 and 16 sit aha in from each end of a segment of length sngLength running from
        ' the origin along (cos angle, -sin angle); 15 and 17 are the same points shifted by hsw
        ' in Y. Example: angle = 0 and aha = 3 give node14 = (3, 0) and node15 = (3, -hsw).
        node14.X = aha * Math.Cos(angle)
        node14.Y = -aha * Math.Sin(angle)
        node15.X = aha * Math.Cos(angle)
        node15.Y = -aha * Math.Sin(angle) - hsw

        node16.X = (sngLength - aha) * Math.Cos(angle)
        node16.Y = -(sngLength - aha) * Math.Sin(angle)
        node17.X = (sngLength - aha) * Math.Cos(angle)
        node17.Y = -(sngLength - aha) * Math.Sin(angle) - hsw

        ' Nodes 18 and 20 lie along the perpendicular direction (-sin angle, -cos angle), at aha
        ' and at sngB - aha from the origin; with angle = 0, node18 = (0, -aha). By default node19
        ' drops by hsw and node21 by hfw.
        node18.X = -aha * Math.Cos(Math.PI / 2 - angle)
        node18.Y = -aha * Math.Sin(Math.PI / 2 - angle)
        node19.X = -aha * Math.Cos(Math.PI / 2 - angle)
        node19.Y = -aha * Math.Sin(Math.PI / 2 - angle) - hsw

        node20.X = -(sngB - aha) * Math.Cos(Math.PI / 2 - angle)
        node20.Y = -(sngB - aha) * Math.Sin(Math.PI / 2 - angle)
        node21.X = -(sngB - aha) * Math.Cos(Math.PI / 2 - angle)
        node21.Y = -(sngB - aha) * Math.Sin(Math.PI / 2 - angle) - hfw

        ' For a monoslope roof both lower nodes also drop by their distance along the wall times
        ' tan(sngRoofAngle), and node21 uses hsw instead of hfw.
        If strRoofType = "Monoslope" Then
            node21.Y = -(sngB - aha) * Math.Sin(Math.PI / 2 - angle) - (sngB - aha) * Math.Tan(sngRoofAngle) - hsw
            node19.Y = -aha * Math.Sin(Math.PI / 2 - angle) - hsw - aha * Math.Tan(sngRoofAngle)
        End If


        ' Every other roof type except Flat and Hip, including unlisted names, drops both by aha
        ' times tan(sngRoofAngle); Flat and Hip keep the defaults above.
        If strRoofType <> "Flat" And strRoofType <> "Hip" And strRoofType <> "Monoslope" Then
            node19.Y = -aha * Math.Sin(Math.PI / 2 - angle) - hsw - aha * Math.Tan(sngRoofAngle)
            node21.Y = -(sngB - aha) * Math.Sin(Math.PI / 2 - angle) - hfw - aha * Math.Tan(sngRoofAngle)
        End If

    End Sub

    'Define The CCWall Data Arrays
    Sub DefineCCDataArrays()

        ' Only the exact label text "1" picks case 1; any other text, including empty, picks case
        ' 2.
        If LblCaseType.Text = "1" Then
            CCPressureArray = arrCCPCase1
        Else
            CCPressureArray = arrCCPCase2
        End If

    End Sub

    Sub DrawCCWallAreaDimensions()

        Dim dimensions As IEnumerable(Of Element) = GetCCWallAreasDimensions()

        ' Dimension endpoints are scaled like the zone nodes; sp and ep are form fields, so after
        ' the loop they hold the last line's ends.
        For Each dimension As Element In dimensions

            sp = New PointF(dimension.Sn.X * xscale, dimension.Sn.Y * yscale)
            ep = New PointF(dimension.En.X * xscale, dimension.En.Y * yscale)

            g.DrawLine(DimensionLine, sp, ep)

        Next

        ' Numbers are appended with the default string conversion, so decimals follow the current
        ' culture.
        Dim aLabel As String = "a = " & aha
        Dim twoALabel As String = "2a = " & 2 * aha
        Dim fourALabel As String = "4a = " & 4 * aha

        ' Under ASCE 7-16, flat roofs with h up to 60 relabel the 2a dimension as 0.6h while
        ' keeping its position.
        If strRoofType = "Flat" And Code = "ASCE 7-16" And h <= 60 Then
            twoALabel = "0.6h = " & 0.6 * h
        End If

        Dim aLabelSize As New SizeF
        Dim fourALabelSize As New SizeF

        ' The font size is in world units, so the text scales with any transform on g; the
        ' measured label sizes are used to offset the text.
        Dim f As New Font("Microsoft Sans Serif", 12, FontStyle.Regular, GraphicsUnit.World)
        aLabelSize = g.MeasureString(aLabel, f)
        fourALabelSize = g.MeasureString(fourALabel, f)

        ' The four a labels below are drawn for every roof type. Each sits half of aha along its
        ' wall direction from its dimension point, and the first two are shifted back by their
        ' full width so the text ends there.
        Dim brush As SolidBrush = New SolidBrush(Color.Black)

        'Draw A Dimensions

        'Cs1
        g.DrawString(aLabel, f, brush, aDim1pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) / 2 - aLabelSize.Width, aDim1pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) / 2 - aLabelSize.Height / 2 * Math.Sin(angle))
        'Cs3
        g.DrawString(aLabel, f, brush, aDim3pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) / 2 - aLabelSize.Width, aDim3pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) / 2 - aLabelSize.Height / 2 * Math.Sin(angle))
        'Cs5
        g.DrawString(aLabel, f, brush, aDim5pr1.X * xscale + aha * Math.Cos(angle) / 2, aDim5pr1.Y * yscale + aha * Math.Sin(angle) / 2 - aLabelSize.Height / 2 * Math.Sin(angle))
        'Cs7
        g.DrawString(aLabel, f, brush, aDim7pr1.X * xscale + aha * Math.Cos(angle) / 2, aDim7pr1.Y * yscale + aha * Math.Sin(angle) / 2 - aLabelSize.Height / 2 * Math.Sin(angle))

        ' Roof-type extras: Flat adds two 2a labels, Monoslope two 2a and two 4a, Gable two a,
        ' Mansard four a and Hip one a; any other type adds none.
        If strRoofType = "Flat" Then

            'Draw 2a dimensions

            'Cs1
            g.DrawString(twoALabel, f, brush, aDim9pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) + aha, aDim9pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) - aLabelSize.Height)
            'Cs3
            g.DrawString(twoALabel, f, brush, aDim11pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) + aha, aDim11pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) - aLabelSize.Height)

            ' The 0.2h label reuses the aDim13pr1 position and the a label's height for its
            ' offset.
            If Code = "ASCE 7-16" And h <= 60 Then
                'Draw 0.2h dimensions

                'Cs5
                g.DrawString("0.2h = " & 0.2 * h, f, brush, aDim13pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) + aha, aDim13pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) - aLabelSize.Height)

            End If

        ElseIf strRoofType = "Monoslope" Then
            'Draw 2a dimensions

            'Cs1
            g.DrawString(twoALabel, f, brush, aDim9pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) + aha, aDim9pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) - aLabelSize.Height)
            'Cs3
            g.DrawString(twoALabel, f, brush, aDim11pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) + aha, aDim11pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) - aLabelSize.Height)

            'Draw 4a dimensions
            'Cs5
            g.DrawString(fourALabel, f, brush, aDim13pr1.X * xscale + 2 * aha * Math.Cos(angle) - fourALabelSize.Width, aDim13pr1.Y * yscale - 2 * aha * Math.Sin(angle) - fourALabelSize.Height - aha)
            'Cs7
            g.DrawString(fourALabel, f, brush, aDim15pr1.X * xscale + 2 * aha * Math.Cos(angle) - fourALabelSize.Width, aDim15pr1.Y * yscale - 2 * aha * Math.Sin(angle) - fourALabelSize.Height - aha)

        ElseIf strRoofType = "Gable" Then

            'Draw a dmensions
            'Cs9
            g.DrawString(aLabel, f, brush, aDim9pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) / 2 + aha, aDim9pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) / 2 - aLabelSize.Height)
            'Cs10
            g.DrawString(aLabel, f, brush, aDim10pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) / 2 + aha, aDim10pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) / 2 - aLabelSize.Height)

        ElseIf strRoofType = "Mansard" Then

            'Draw a dmensions
            'Cs9
            g.DrawString(aLabel, f, brush, aDim9pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) / 2 + aha, aDim9pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) / 2 - aLabelSize.Height)
            'Cs10
            g.DrawString(aLabel, f, brush, aDim10pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) / 2 + aha, aDim10pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) / 2 - aLabelSize.Height)
            'Cs12
            g.DrawString(aLabel, f, brush, aDim12pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) / 2 + aha, aDim12pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) / 2 - aLabelSize.Height)
            'Cs13
            g.DrawString(aLabel, f, brush, aDim13pr1.X * xscale - aha * Math.Cos(Math.PI / 2 - angle) / 2 + aha, aDim13pr1.Y * yscale - aha * Math.Sin(Math.PI / 2 - angle) / 2 - aLabelSize.Height)

        ElseIf strRoofType = "Hip" Then

            'Draw a dmensions
            'Cs9
            g.DrawString(aLabel, f, brush, aDim9pr1.X * xscale + aha * Math.Cos(angle) / 2, aDim9pr1.Y * yscale + aha * Math.Sin(angle) / 2 - aLabelSize.Height / 2 * Math.Sin(angle))

        End If
        ' The font and brush are created on each call and released here once all the text is
        ' drawn.
        f.Dispose()
        brush.Dispose()

    End Sub

End Class
