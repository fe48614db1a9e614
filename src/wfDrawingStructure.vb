Imports System.Drawing.Drawing2D

Public Class wfDrawingStructure

    Public Sub DrawBuildingwithDimensions()
        ' Get the Dimension Lines for the length, width and height of the building
        Dim listOfElements As IEnumerable(Of Element) = GetBuildingDimensionElements()

        ' Draw Elements
        For Each item In listOfElements
            ' Point takes Integer, so the scaled coordinates go through VB's implicit narrowing,
            ' which rounds to whole pixels with halves going to even. Fractional positions are
            ' lost.
            sp = New Point(item.Sn.X * xscale, item.Sn.Y * yscale)
            ep = New Point(item.En.X * xscale, item.En.Y * yscale)
            g.DrawLine(DimensionLine, sp, ep)
        Next

        ' Mirror node1 over sngHeight line (if any) and h line
        Dim heLineEnd As PointF
        ' This local point is computed from node1 here, not taken from the he nodes built in
        ' DefineBuildingDimensionNodes. If he > h neither branch runs, so it stays (0, 0), node1's
        ' position, and hstring below stays Nothing.
        If he < h Then heLineEnd = MirrorNodeAlongh(node1, sngHeight)
        If he = h Then heLineEnd = MirrorNodeAlongh(node1, he)

        ' Special line for dimension the length to (purlin height) he
        DashedDimensionLine.DashStyle = Drawing2D.DashStyle.DashDot
        sp = New Point(hDimNode2pr2.X * xscale, hDimNode2pr2.Y * yscale)
        ep = New Point(heLineEnd.X * xscale, heLineEnd.Y * yscale)
        g.DrawLine(DashedDimensionLine, sp, ep)

        ' Get length, width and mid-eaves height strings
        Dim Lstring As String = "L = " + sngLength.ToString + " ft"
        Dim Bstring As String = "B = " + sngB.ToString + " ft"
        Dim hstring As String
        If he < h Then hstring = "h = " + h.ToString + " ft"
        If he = h Then hstring = "h = he = " + h.ToString + " ft"

        ' GraphicsUnit.World makes 16 a size in the Graphics' world units, so the labels scale
        ' with any transform on g instead of staying at a fixed point size.
        Dim f As New Font("Microsoft Sans Serif", 16, FontStyle.Bold, GraphicsUnit.World)

        ' Define the size variables
        Dim LSIZE As New SizeF()
        Dim BSIZE As New SizeF()
        Dim hSIZE As New SizeF()

        ' Calculate the size of each string
        LSIZE = g.MeasureString(Lstring, f)
        BSIZE = g.MeasureString(Bstring, f)
        hSIZE = g.MeasureString(hstring, f)

        ' Get x and y location of strings
        Dim Lx = (LDimNode1pr1.X + sngLength / 2 * Math.Cos(angle)) * xscale + 0.6 * aha * Math.Cos(Math.PI / 2 - angle) * xscale
        Dim Ly = (LDimNode1pr1.Y - sngLength / 2 * Math.Sin(angle)) * yscale + 0.6 * aha * yscale * Math.Sin(Math.PI / 2 - angle) - LSIZE.Height / 2
        ' Subtracting the full width makes the B text end at its anchor, keeping it outside the
        ' line.
        Dim Bx = (BDimNode1pr1.X - sngB / 2 * Math.Cos(Math.PI / 2 - angle)) * xscale - 0.6 * aha * Math.Cos(angle) * xscale - BSIZE.Width
        Dim By = (BDimNode1pr1.Y - sngB / 2 * Math.Sin(Math.PI / 2 - angle)) * yscale + 0.6 * aha * yscale * Math.Sin(angle) - BSIZE.Height / 2
        Dim hx = hDimNode1pr2.X * xscale - 0.6 * aha * xscale - hSIZE.Width
        ' hx subtracts the full width and hy the full height, so the text's lower right corner
        ' sits at the anchor, h/2 along from hDimNode1pr2.
        Dim hy = (hDimNode1pr2.Y - h / 2) * yscale - hSIZE.Height

        ' Define the Brush and link it with the font
        Dim drawBrush As New SolidBrush(Color.Black)

        ' Draw Text (Note that aha is being used as tha actual center is at the line and not the text centroid)
        g.DrawString(Lstring, f, drawBrush, Lx, Ly)
        g.DrawString(Bstring, f, drawBrush, Bx, By)
        g.DrawString(hstring, f, drawBrush, hx, hy)
        f.Dispose()
        drawBrush.Dispose()
    End Sub

    ' Returns all elements for displaying the dimensions (including ones without dimension text)
    Public Function GetBuildingDimensionElements() As IEnumerable(Of Element)
        ' Define the outer nodes (precursors) which are used to extend the dimension lines (doesn't change based on roof type)
        DefineBuildingDimensionNodes()

        ' Define the dimension lines and their extension lines (we are using 3*aha)
        Return New List(Of Element) From {
                                                         New Element(1, LDimNode1, LDimNode2),
                                                         New Element(2, LDimNode1pr2, LDimNode1pr1),
                                                         New Element(3, LDimNode2pr2, LDimNode2pr1),
                                                         New Element(4, BDimNode1, BDimNode2),
                                                         New Element(5, BDimNode1pr2, BDimNode1pr1),
                                                         New Element(6, BDimNode2pr2, BDimNode2pr1),
                                                         New Element(7, hDimNode1, hDimNode2),
                                                         New Element(8, hDimNode1pr2, hDimNode1pr1),
                                                         New Element(9, hDimNode2pr2, hDimNode2pr1)
                                                    }
    End Function

    ''' <summary>
    ''' All offsets are multiples of aDim = 3 * aha. With aha = 2, aDim = 6. The L and B extension
    ''' points start 6 out from node1, and the offsets 1.2 and 2.4 are passed from there. The h side
    ''' passes 3.6, 4.8 and 6 from node4, so the dimension line at 0.8 lies between its extension
    ''' ends at 0.6 and 1.0.
    ''' </summary>
    Public Sub DefineBuildingDimensionNodes()
        'Defines the extended external nodes to be used to draw the dimension lines
        ' Node 1 L side offset
        Dim aDim As Single = 3 * aha
        ' The vector (cos(pi/2 - angle), sin(pi/2 - angle)) is perpendicular to the L direction
        ' (cos angle, -sin angle), so this steps off the L edge. The B side below uses (-cos
        ' angle, sin angle), which is perpendicular to the B direction. angle is in radians.
        LDimNode1pr1.X = node1.X + Math.Cos(Math.PI / 2 - angle) * aDim
        LDimNode1pr1.Y = node1.Y + Math.Sin(Math.PI / 2 - angle) * aDim
        LDimNode1 = MirrorNodeAlongb(LDimNode1pr1, 0.2 * aDim)
        LDimNode1pr2 = MirrorNodeAlongb(LDimNode1pr1, 0.4 * aDim)

        ' Node 2 l side
        LDimNode2 = MirrorNodeAlongl(LDimNode1, sngLength)
        ' Node 2 l side secondary
        LDimNode2pr1 = MirrorNodeAlongl(LDimNode1pr1, sngLength)
        LDimNode2pr2 = MirrorNodeAlongl(LDimNode1pr2, sngLength)

        ' Node 1 B side offset
        BDimNode1pr1.X = node1.X - Math.Cos(angle) * aDim
        BDimNode1pr1.Y = node1.Y + Math.Sin(angle) * aDim

        ' Node 1 B side 
        BDimNode1 = MirrorNodeAlongl(BDimNode1pr1, 0.2 * aDim)
        BDimNode1pr2 = MirrorNodeAlongl(BDimNode1pr1, 0.4 * aDim)

        ' Node 2 b side
        BDimNode2 = MirrorNodeAlongb(BDimNode1, sngB)

        ' Node 2 b side secondary
        BDimNode2pr1 = MirrorNodeAlongb(BDimNode1pr1, sngB)
        BDimNode2pr2 = MirrorNodeAlongb(BDimNode1pr2, sngB)

        ' Node 1 h side
        ' Special Case of (he < h condition) as we have to draw an additional dimension line for height of wall
        If he < h Then
            hDimNode1 = MirrorNodeAlongb(node4, 0.8 * aDim)
            hDimNode2 = MirrorNodeAlongh(hDimNode1, sngHeight)

            hDimNode1pr1 = MirrorNodeAlongb(node4, aDim)
            hDimNode1pr2 = MirrorNodeAlongb(node4, 0.6 * aDim)

            ' Node 2 h side secondary
            hDimNode2pr1 = MirrorNodeAlongh(hDimNode1pr1, sngHeight)
            hDimNode2pr2 = MirrorNodeAlongh(hDimNode1pr2, sngHeight)

            ' heDimLine
            heDimNode1 = MirrorNodeAlongb(node4, 0.8 * aDim)
            heDimNode2 = MirrorNodeAlongh(heDimNode1, he)
            heDimNode1pr1 = MirrorNodeAlongb(node4, aDim)
            heDimNode1pr2 = MirrorNodeAlongb(node4, 0.6 * aDim)

            ' node 2 h side secondary
            heDimNode2pr1 = MirrorNodeAlongh(heDimNode1pr1, he)
            heDimNode2pr2 = MirrorNodeAlongh(heDimNode1pr2, he)
        End If

        ' Node 1 h side
        ' For all other conditions only one dimension line for h is needed for he = h
        If he = h Then
            hDimNode1 = MirrorNodeAlongb(node4, 0.8 * aDim)
            hDimNode2 = MirrorNodeAlongh(hDimNode1, he)

            hDimNode1pr1 = MirrorNodeAlongb(node4, aDim)
            hDimNode1pr2 = MirrorNodeAlongb(node4, 0.6 * aDim)

            ' Node 2 h side secondary
            hDimNode2pr1 = MirrorNodeAlongh(hDimNode1pr1, he)
            hDimNode2pr2 = MirrorNodeAlongh(hDimNode1pr2, he)
        End If
    End Sub

    Public Sub DrawBuildingShape()
        ' Get the edges for the building shape
        Dim listOfElements As IEnumerable(Of Element) = GetBuildingShapeElements()

        ' Draw Elements
        For Each item In listOfElements
            ' Only Sn and En are read, so the element numbers have no effect on what is drawn.
            sp = New Point(item.Sn.X * xscale, item.Sn.Y * yscale)
            ep = New Point(item.En.X * xscale, item.En.Y * yscale)
            g.DrawLine(DimensionLine, sp, ep)
        Next
    End Sub

    ' Returns all edges for showing the building shapes
    Public Function GetBuildingShapeElements() As IEnumerable(Of Element)
        ' Get the coordinates of each node
        DefineBuildingShapeNodes()

        ' Based on each roof type get the relevant edges
        Select Case RFType
            ' The edge list is picked by RFType, while the coordinates come from strRoofType in
            ' DefineBuildingShapeNodes. Both must hold the same roof name, or these edges join
            ' nodes placed for another roof. "Gable" and any unlisted name fall to Case Else,
            ' which adds the ridge edge node9 to node12.
            Case "Flat"
                Return New List(Of Element) From {
                                                         New Element(1, node1, node2),
                                                         New Element(2, node1, node3),
                                                         New Element(3, node1, node4),
                                                         New Element(4, node2, node5),
                                                         New Element(5, node3, node5),
                                                         New Element(6, node4, node6),
                                                         New Element(7, node6, node7),
                                                         New Element(8, node2, node8),
                                                         New Element(9, node8, node9),
                                                         New Element(10, node9, node10),
                                                         New Element(11, node10, node6),
                                                         New Element(12, node5, node11),
                                                         New Element(13, node11, node12),
                                                         New Element(14, node12, node13),
                                                         New Element(15, node13, node7)
                                                        }
            Case "Mansard"
                Return New List(Of Element) From {
                                                         New Element(1, node1, node2),
                                                         New Element(2, node1, node3),
                                                         New Element(3, node1, node4),
                                                         New Element(4, node2, node5),
                                                         New Element(5, node3, node5),
                                                         New Element(6, node4, node6),
                                                         New Element(7, node6, node7),
                                                         New Element(8, node2, node8),
                                                         New Element(9, node8, node9),
                                                         New Element(10, node9, node10),
                                                         New Element(11, node10, node6),
                                                         New Element(12, node5, node11),
                                                         New Element(13, node11, node12),
                                                         New Element(14, node12, node13),
                                                         New Element(15, node13, node7),
                                                         New Element(16, node8, node11),
                                                         New Element(16, node10, node13)
                                                        }
            Case "Hip"
                Return New List(Of Element) From {
                                                         New Element(1, node1, node2),
                                                         New Element(2, node1, node3),
                                                         New Element(3, node1, node4),
                                                         New Element(4, node2, node5),
                                                         New Element(5, node3, node5),
                                                         New Element(6, node4, node6),
                                                         New Element(7, node6, node7),
                                                         New Element(8, node2, node8),
                                                         New Element(9, node8, node9),
                                                         New Element(10, node9, node10),
                                                         New Element(11, node10, node6),
                                                         New Element(12, node5, node11),
                                                         New Element(13, node11, node12),
                                                         New Element(14, node12, node13),
                                                         New Element(15, node13, node7),
                                                         New Element(16, node9, node12),
                                                         New Element(16, node2, node6),
                                                         New Element(16, node5, node7)
                                                        }
            Case "Monoslope"
                Return New List(Of Element) From {
                                                         New Element(1, node1, node2),
                                                         New Element(2, node1, node3),
                                                         New Element(3, node1, node4),
                                                         New Element(4, node2, node5),
                                                         New Element(5, node3, node5),
                                                         New Element(6, node4, node6),
                                                         New Element(7, node6, node7),
                                                         New Element(8, node2, node8),
                                                         New Element(9, node8, node9),
                                                         New Element(10, node9, node10),
                                                         New Element(11, node10, node6),
                                                         New Element(12, node5, node11),
                                                         New Element(13, node11, node12),
                                                         New Element(14, node12, node13),
                                                         New Element(15, node13, node7)
                                                        }
            Case Else
                Return New List(Of Element) From {
                                                         New Element(1, node1, node2),
                                                         New Element(2, node1, node3),
                                                         New Element(3, node1, node4),
                                                         New Element(4, node2, node5),
                                                         New Element(5, node3, node5),
                                                         New Element(6, node4, node6),
                                                         New Element(7, node6, node7),
                                                         New Element(8, node2, node8),
                                                         New Element(9, node8, node9),
                                                         New Element(10, node9, node10),
                                                         New Element(11, node10, node6),
                                                         New Element(12, node5, node11),
                                                         New Element(13, node11, node12),
                                                         New Element(14, node12, node13),
                                                         New Element(15, node13, node7),
                                                         New Element(16, node9, node12)
                                                        }
        End Select
    End Function

    ''' <summary>
    ''' node1, node3 and node4 are set for every roof. The other nodes are set only for the five
    ''' names matched below, so any other strRoofType leaves them at their values from the previous
    ''' plot.
    ''' </summary>
    Public Sub DefineBuildingShapeNodes()
        'NODE 1: Origin point
        node1.X = 0
        node1.Y = 0

        'NODE 3: End of L Side
        node3.X = sngLength * Math.Cos(angle)
        node3.Y = -sngLength * Math.Sin(angle)

        'NODE 4: End of (end of b side, start of l side)
        node4.X = -sngB * Math.Cos(Math.PI / 2 - angle)
        node4.Y = -sngB * Math.Sin(Math.PI / 2 - angle)

        'Defining all the remaining nodes
        If strRoofType = "Flat" Then
            'NODE 2: h below node 1
            node2.X = 0
            node2.Y = -sngHeight

            'NODE 6: node 2 above node 4
            node6.X = -sngB * Math.Cos(Math.PI / 2 - angle)
            node6.Y = -sngB * Math.Sin(Math.PI / 2 - angle) - sngHeight

            ' NODE 8: via divisor b/4 from node 6
            node8.X = -(sngB / 4) * Math.Cos(Math.PI / 2 - angle)
            node8.Y = -(sngB / 4) * Math.Sin(Math.PI / 2 - angle) - sngHeight

            ' NODE 9: via divisor b/2 from node 6
            node9.X = -(sngB / 2) * Math.Cos(Math.PI / 2 - angle)
            node9.Y = -(sngB / 2) * Math.Sin(Math.PI / 2 - angle) - sngHeight

            ' NODE 10: via divisor 3b/4 from node 6
            node10.X = -(3 * sngB / 4) * Math.Cos(Math.PI / 2 - angle)
            node10.Y = -(3 * sngB / 4) * Math.Sin(Math.PI / 2 - angle) - sngHeight

            'NODE 5: End of corresponding l or L side 
            node5.X = node2.X + sngLength * Math.Cos(angle)
            node5.Y = node2.Y - sngLength * Math.Sin(angle)

            'NODE 7: End of corresponding l or L side
            node7.X = node6.X + sngLength * Math.Cos(angle)
            node7.Y = node6.Y - sngLength * Math.Sin(angle)

            'NODE 11,12,13 guided by the divisors
            node11.X = node8.X + sngLength * Math.Cos(angle)
            node11.Y = node8.Y - sngLength * Math.Sin(angle)
            node12.X = node9.X + sngLength * Math.Cos(angle)
            node12.Y = node9.Y - sngLength * Math.Sin(angle)
            node13.X = node10.X + sngLength * Math.Cos(angle)
            node13.Y = node10.Y - sngLength * Math.Sin(angle)
        ElseIf strRoofType = "Monoslope" Then
            'NODE 2: hsw below node 1
            node2.X = 0
            node2.Y = -hsw

            ' NODE 8: via divisor b/4 from node 4
            node8.X = -(sngB / 4) * Math.Cos(Math.PI / 2 - angle)
            ' Monoslope heights run from hsw at node 2, through sngHeight at b/2, to hfw at node
            ' 6. The quarter points take the mean of their neighbours: hsw = 10, sngHeight = 15
            ' and hfw = 20 give 12.5 and 17.5. The five points are collinear only when sngHeight
            ' is the mean of hsw and hfw.
            node8.Y = -(sngB / 4) * Math.Sin(Math.PI / 2 - angle) - (sngHeight + hsw) / 2

            ' NODE 9 via divisor b/2 from node 4
            node9.X = -(sngB / 2) * Math.Cos(Math.PI / 2 - angle)
            node9.Y = -(sngB / 2) * Math.Sin(Math.PI / 2 - angle) - sngHeight

            ' NODE 10 via divisor 3b/4 from node 4
            node10.X = -(3 * sngB / 4) * Math.Cos(Math.PI / 2 - angle)
            node10.Y = -(3 * sngB / 4) * Math.Sin(Math.PI / 2 - angle) - (sngHeight + hfw) / 2

            'NODE 6: end of b side momentarily without height (node 4)  
            node6.X = -sngB * Math.Cos(Math.PI / 2 - angle)
            node6.Y = -sngB * Math.Sin(Math.PI / 2 - angle) - hfw

            'NODE 5: End of corresponding l or L side 
            node5.X = node2.X + sngLength * Math.Cos(angle)
            node5.Y = node2.Y - sngLength * Math.Sin(angle)

            'NODE 7: End of corresponding l or L side
            node7.X = node6.X + sngLength * Math.Cos(angle)
            node7.Y = node6.Y - sngLength * Math.Sin(angle)

            'NODE 11,12,13 guided by the divisors
            node11.X = node8.X + sngLength * Math.Cos(angle)
            node11.Y = node8.Y - sngLength * Math.Sin(angle)
            node12.X = node9.X + sngLength * Math.Cos(angle)
            node12.Y = node9.Y - sngLength * Math.Sin(angle)
            node13.X = node10.X + sngLength * Math.Cos(angle)
            node13.Y = node10.Y - sngLength * Math.Sin(angle)
        ElseIf strRoofType = "Gable" Then
            'NODE 2: hsw below node 1
            node2.X = 0
            node2.Y = -hsw

            ' NODE 8: via divisor b/4 from node 4
            node8.X = -(sngB / 4) * Math.Cos(Math.PI / 2 - angle)
            ' Both eaves sit at hsw and the ridge at b/2 sits at hrt. The quarter points use
            ' sngHeight rather than an interpolated value, so the roof lines are straight only
            ' when sngHeight = (hsw + hrt) / 2. For example, hsw = 10 and hrt = 20 need sngHeight
            ' = 15.
            node8.Y = -(sngB / 4) * Math.Sin(Math.PI / 2 - angle) - sngHeight

            ' NODE 9 via divisor b/2 from node 4
            node9.X = -(sngB / 2) * Math.Cos(Math.PI / 2 - angle)
            node9.Y = -(sngB / 2) * Math.Sin(Math.PI / 2 - angle) - hrt

            ' NODE 10 via divisor 3b/4 from node 4
            node10.X = -(3 * sngB / 4) * Math.Cos(Math.PI / 2 - angle)
            node10.Y = -(3 * sngB / 4) * Math.Sin(Math.PI / 2 - angle) - sngHeight

            'NODE 6: end of b side momentarily without height (node 4)  
            node6.X = -sngB * Math.Cos(Math.PI / 2 - angle)
            node6.Y = -sngB * Math.Sin(Math.PI / 2 - angle) - hsw

            'NODE 5: End of corresponding l or L side 
            node5.X = node2.X + sngLength * Math.Cos(angle)
            node5.Y = node2.Y - sngLength * Math.Sin(angle)

            'NODE 7: End of corresponding l or L side
            node7.X = node6.X + sngLength * Math.Cos(angle)
            node7.Y = node6.Y - sngLength * Math.Sin(angle)

            'NODE 11,12,13 guided by the divisors
            node11.X = node8.X + sngLength * Math.Cos(angle)
            node11.Y = node8.Y - sngLength * Math.Sin(angle)
            node12.X = node9.X + sngLength * Math.Cos(angle)
            node12.Y = node9.Y - sngLength * Math.Sin(angle)
            node13.X = node10.X + sngLength * Math.Cos(angle)
            node13.Y = node10.Y - sngLength * Math.Sin(angle)

        ElseIf strRoofType = "Hip" Then
            ' Hip offset along the length
            Dim hipOffset As Single = sngLength / 4

            'NODE 2: hsw below node 1
            node2.X = 0
            node2.Y = -hsw

            'NODE 6: end of b side momentarily without height (node 4)  
            node6.X = -sngB * Math.Cos(Math.PI / 2 - angle)
            node6.Y = -sngB * Math.Sin(Math.PI / 2 - angle) - hsw

            'NODE 8:
            node8.X = -sngB / 4 * Math.Cos(Math.PI / 2 - angle) + hipOffset / 2 * Math.Cos(angle)
            node8.Y = -sngB / 4 * Math.Sin(Math.PI / 2 - angle) - sngHeight - Math.Sin(angle) * hipOffset / 2

            'NODE 9 via divisor b/2 from node 4
            node9.X = -sngB / 2 * Math.Cos(Math.PI / 2 - angle) + hipOffset * Math.Cos(angle)
            node9.Y = -sngB / 2 * Math.Sin(Math.PI / 2 - angle) - hrt - hipOffset * Math.Sin(angle)

            'NODE 10:
            node10.X = node8.X - sngB / 2 * Math.Cos(Math.PI / 2 - angle)
            node10.Y = node8.Y - sngB / 2 * Math.Sin(Math.PI / 2 - angle)

            'NODE 5: End of corresponding l or L side 
            node5.X = node2.X + sngLength * Math.Cos(angle)
            node5.Y = node2.Y - sngLength * Math.Sin(angle)

            'NODE 7: End of corresponding l or L side
            node7.X = node6.X + sngLength * Math.Cos(angle)
            node7.Y = node6.Y - sngLength * Math.Sin(angle)

            'NODE 11,12,13 guided by the divisors
            node11.X = node8.X + (sngLength - hipOffset) * Math.Cos(angle)
            node11.Y = node8.Y - (sngLength - hipOffset) * Math.Sin(angle)
            node12.X = node9.X + (sngLength - 2 * hipOffset) * Math.Cos(angle)
            node12.Y = node9.Y - (sngLength - 2 * hipOffset) * Math.Sin(angle)
            node13.X = node10.X + (sngLength - hipOffset) * Math.Cos(angle)
            node13.Y = node10.Y - (sngLength - hipOffset) * Math.Sin(angle)
        ElseIf strRoofType = "Mansard" Then
            ' Mansard divisor along the width
            Dim c As Single = sngB / 3

            'NODE 2: hsw below node 1
            node2.X = 0
            node2.Y = -hsw

            'NODE 8: via divisor b/3 from node 4
            node8.X = -c * Math.Cos(Math.PI / 2 - angle)
            node8.Y = -c * Math.Sin(Math.PI / 2 - angle) - hrt

            ' NODE 9: via divisor b/2 from node 4
            node9.X = -sngB / 2 * Math.Cos(Math.PI / 2 - angle)
            node9.Y = -sngB / 2 * Math.Sin(Math.PI / 2 - angle) - hrt

            ' NODE 10: via divisor 2b/3 from node 4
            node10.X = -2 * c * Math.Cos(Math.PI / 2 - angle)
            node10.Y = -2 * c * Math.Sin(Math.PI / 2 - angle) - hrt

            'NODE 6: end of b side momentarily without height (node 4)  
            node6.X = -sngB * Math.Cos(Math.PI / 2 - angle)
            node6.Y = -sngB * Math.Sin(Math.PI / 2 - angle) - hsw

            'NODE 5: End of corresponding l or L side 
            node5.X = node2.X + sngLength * Math.Cos(angle)
            node5.Y = node2.Y - sngLength * Math.Sin(angle)

            'NODE 7: End of corresponding l or L side
            node7.X = node6.X + sngLength * Math.Cos(angle)
            node7.Y = node6.Y - sngLength * Math.Sin(angle)

            'NODE 11,12,13 guided by the divisors
            node11.X = node8.X + sngLength * Math.Cos(angle)
            node11.Y = node8.Y - sngLength * Math.Sin(angle)
            node12.X = node9.X + sngLength * Math.Cos(angle)
            node12.Y = node9.Y - sngLength * Math.Sin(angle)
            node13.X = node10.X + sngLength * Math.Cos(angle)
            node13.Y = node10.Y - sngLength * Math.Sin(angle)
        End If
    End Sub

    ''' <summary>
    ''' DrawBuildingShape has to run before DrawBuildingwithDimensions, because the dimension nodes
    ''' are offsets from node1 and node4, which only DefineBuildingShapeNodes sets. Swapping the two
    ''' calls places the dimensions around the nodes left over from the previous plot.
    ''' </summary>
    Public Sub PlotBuilding()
        ' Clear contents of the picture box
        g.Clear(SystemColors.Control)

        ' Define the dimensions
        DefineDimensions()

        ' Define defineScale (Global)
        DefineScale()

        ' Draw building Shape
        DrawBuildingShape()

        ' Insert dimensions
        DrawBuildingwithDimensions()
    End Sub

    Public Sub PlotBuildingWithoutDimensions()
        ' Clear contents of the picture box
        g.Clear(SystemColors.Control)

        ' Define the dimensions
        DefineDimensions()

        ' Define defineScale (Global)
        DefineScale()
        DrawBuildingShape()
    End Sub

    Public Sub WriteProjectDetails()
        'Row 1
        Dim FirstRecord As String = "Code: " + Code

        'Row 2
        Dim SecondRecord As String = "Velocity = " + CStr(V) + "mph"

        'Row 3
        Dim ThirdRecord As String = "Exposure Category: " + ExpCat

        ' Define the font 
        Dim FirstFont As New Font("Calibri", 9, FontStyle.Regular)
        Dim drawBrush As New SolidBrush(Color.Black)

        'Define the size variables
        Dim FirstSize As New SizeF()
        Dim SecondSize As New SizeF()

        'Calculate the size of each string 
        FirstSize = g.MeasureString(FirstRecord, FirstFont)
        SecondSize = g.MeasureString(SecondRecord, FirstFont)

        'Draw text
        g.DrawString(FirstRecord, FirstFont, drawBrush, 10, 0)
        ' Rows stack by measured height at x = 10. If each row measures 15, they land at y = 0, 15
        ' and 30. CStr(V) is joined without a space, so 110 gives "Velocity = 110mph".
        g.DrawString(SecondRecord, FirstFont, drawBrush, 10, FirstSize.Height)
        g.DrawString(ThirdRecord, FirstFont, drawBrush, 10, SecondSize.Height + FirstSize.Height)
        FirstFont.Dispose()
        drawBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Every drawing method draws on the member g, so none of them work until it has been set, here
    ''' from the Paint event's Graphics.
    ''' </summary>
    Public Sub Maindrawing_Paint(sender As Object, e As PaintEventArgs) Handles Maindrawing.Paint
        ' Makes variable G connected to control g
        g = e.Graphics
        ' The drawings share PcBxWidth and PcBxHeight, so each sets its own before DefineScale.
        PcBxWidth = Maindrawing.Width : PcBxHeight = Maindrawing.Height

        ' Properly renders the graphics for smoothed graphics 
        g.InterpolationMode = Drawing2D.InterpolationMode.Bicubic
        g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias


        ' Plot our building
        PlotBuilding()
    End Sub

    ''' <summary>
    ''' CreateGraphics draws straight onto the control's current surface. Nothing is retained, so
    ''' the next real Paint draws everything again.
    ''' </summary>
    Public Sub Maindrawing_SizeChanged(sender As Object, e As EventArgs) Handles Maindrawing.SizeChanged
        ' When the picturebox object is resized, replot and re-display the contents
        Using drawingGraphics As Graphics = Maindrawing.CreateGraphics
            Maindrawing_Paint(New Object, New PaintEventArgs(drawingGraphics, Maindrawing.Bounds))
        End Using
    End Sub

    Private Sub wfDrawingStructure_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' These are stored before the replot, so anything reading PcBxHeight and PcBxWidth during
        ' that paint sees the new size. They hold the form's outer size, not the picture box's.
        PcBxHeight = Me.Height
        PcBxWidth = Me.Width

        ' When the panel contents is resized, replot and re-display the contents
        Using drawingGraphics As Graphics = Maindrawing.CreateGraphics
            Maindrawing_Paint(New Object, New PaintEventArgs(drawingGraphics, Maindrawing.Bounds))
        End Using
    End Sub

    ''' <summary>
    ''' SetTopLevel(False) must come before Controls.Add, because Windows Forms refuses to add a
    ''' top-level form to a container. The form then fills wfMain.pnlBuildingImage with no border or
    ''' control box.
    ''' </summary>
    Public Sub DrawMainStructure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Ensures That this form is not the top level one
        Me.SetTopLevel(False)
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Dock = DockStyle.Fill
        wfMain.pnlBuildingImage.Controls.Add(Me)
    End Sub

    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs)
        ' Makes variable g connected to control picturebox1
        g = e.Graphics

        ' Properly renders the graphics for smoothed graphics
        g.InterpolationMode = Drawing2D.InterpolationMode.Bicubic
        g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        'varHeight
        Dim varHeight As String = wfMain.Height

        'varWidth
        Dim varWidth As String = wfMain.Width

        'varD
        Dim varD As String = dB

        ' Define the font 
        Dim varFont As New Font("Calibri", 9, FontStyle.Regular)
        Dim drawBrush As New SolidBrush(Color.Black)

        'Define the size variable
        Dim xSize As New SizeF()

        ' Calculate the size of the string 
        xSize = g.MeasureString(varHeight, varFont)

        ' Draw text
        g.DrawString(varHeight, varFont, drawBrush, 10, 0)
        g.DrawString(varWidth, varFont, drawBrush, 10, xSize.Height)
        g.DrawString(varD, varFont, drawBrush, 10, xSize.Height + xSize.Height)
        varFont.Dispose()
        drawBrush.Dispose()
    End Sub


End Class
