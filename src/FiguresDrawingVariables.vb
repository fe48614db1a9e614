''' <summary>
''' Shared state of the drawings: the building geometry in feet, the scale to pixels, the nodes of the
''' building, its zones and dimensions, the pens and the zone colours.
''' </summary>
Public Module FiguresDrawingVariables
    ' Geometry in ft (roof angle in radians), set by DefineDimensions; xscale and yscale by DefineScale.
    Public sngLength, sngB, sngHeight, hsw, hfw, hrt, sngRoofAngle, aha As Single
    ' Oblique view angle of the sketches, 30 degrees.
    Public angle As Single = Math.PI / 6
    Public xscale, yscale As Single
    Public strRoofType As String = "Flat"

    ' Building, zone, dimension and legend nodes.
    Public node1, node2, node3, node4, node5, node6, node7, node8, node9, node10 As PointF
    Public node11, node12, node13, node14, node15, node16, node17, node18, node19, node20 As PointF
    Public node21, node22, node23, node24, node25, node26, node27, node28, node29, node30 As PointF
    Public node31, node32, node33, node34, node35, node36, node37, node38, node39, node40 As PointF
    Public node41, node42, node43, node44, node45, node46, node47, node48, node49, node50 As PointF
    Public node51, node52, node53, node54, node55, node56, node57 As PointF
    Public LDimNode1, LDimNode1pr1, LDimNode1pr2, LDimNode2, LDimNode2pr1, LDimNode2pr2, BDimNode1, BDimNode1pr1, BDimNode1pr2, BDimNode2 As PointF
    Public BDimNode2pr1, BDimNode2pr2, hDimNode1, hDimNode1pr1, hDimNode1pr2, hDimNode2, hDimNode2pr1, hDimNode2pr2, heDimNode1, heDimNode1pr1 As PointF
    Public heDimNode1pr2, heDimNode2, heDimNode2pr1, heDimNode2pr2 As PointF
    Public aDim1, aDim1pr1, aDim1pr2, aDim2, aDim2pr1, aDim2pr2, aDim3, aDim3pr1, aDim3pr2, aDim4 As PointF
    Public aDim4pr1, aDim4pr2, aDim5, aDim5pr1, aDim5pr2, aDim6, aDim6pr1, aDim6pr2, aDim7, aDim7pr1 As PointF
    Public aDim7pr2, aDim8, aDim8pr1, aDim8pr2, aDim9, aDim9pr1, aDim9pr2, aDim10, aDim10pr1, aDim10pr2 As PointF
    Public aDim11, aDim11pr1, aDim11pr2, aDim12, aDim12pr1, aDim12pr2, aDim13, aDim13pr1, aDim13pr2, aDim14 As PointF
    Public aDim14pr1, aDim14pr2, aDim15, aDim15pr1, aDim15pr2, aDim16, aDim16pr1, aDim16pr2 As PointF
    Public lgndA1N1, lgndA1N2, lgndA1N3, lgndA1N4, lgndA2N1, lgndA2N2, lgndA2N3, lgndA2N4, lgndA3N1, lgndA3N2 As PointF
    Public lgndA3N3, lgndA3N4, lgndA4N1, lgndA4N2, lgndA4N3, lgndA4N4, lgndA5N1, lgndA5N2, lgndA5N3, lgndA5N4 As PointF
    Public sp, ep As PointF

    Public g As Graphics
    Public DimensionLine As New Pen(Color.Black, 1)
    Public DashedDimensionLine As New Pen(Color.Black, 1)
    Public LegendLine As New Pen(Color.Black, 1)
    Public redline As New Pen(Color.Red, 1)
    ' The zone colour setters dispose the brush they replace, so this one is not a system brush.
    Public BrushColor As Brush = New SolidBrush(Color.White)

    ' Zone colours, one per zone in every drawing, table and dialog.
    Public Color416 As Color = Color.FromArgb(255, 99, 71)
    Public Color516 As Color = Color.FromArgb(255, 165, 0)
    Public Color2 As Color = Color.FromArgb(255, 215, 0)
    Public Color3 As Color = Color.FromArgb(220, 20, 60)
    Public Color2e As Color = Color.FromArgb(255, 215, 0)
    Public Color2n As Color = Color.FromArgb(144, 238, 144)
    Public Color3e As Color = Color.FromArgb(64, 224, 208)
    Public Color3r As Color = Color.FromArgb(135, 206, 250)
    Public Color2pp As Color = Color.FromArgb(221, 160, 221)
    Public Color3pp As Color = Color.FromArgb(186, 85, 211)

    Public PcBxHeight, PcBxWidth As Integer
    Public dB As Single
    Public CCPressureArray As Single()
    ' 0 draws the MWFRS zones on screen, 1 for the report with wind along L, 2 with wind along B.
    Public writingreport As Integer

    ''' <summary>Moves p by d along the length of the building.</summary>
    Public Function MirrorNodeAlongl(p As PointF, d As Single) As PointF
        Return New PointF(p.X + d * Math.Cos(angle), p.Y - d * Math.Sin(angle))
    End Function

    ''' <summary>Moves p by d across the width of the building.</summary>
    Public Function MirrorNodeAlongb(p As PointF, d As Single) As PointF
        Return New PointF(p.X - d * Math.Cos(Math.PI / 2 - angle), p.Y - d * Math.Sin(Math.PI / 2 - angle))
    End Function

    ''' <summary>Raises p by the height d.</summary>
    Public Function MirrorNodeAlongh(p As PointF, d As Single) As PointF
        Return New PointF(p.X, p.Y - d)
    End Function

    ''' <summary>
    ''' Copies the building from MainDataVariables into the drawing geometry: L, B, the eave height
    ''' on the low side (hsw) and the far side (hfw), the ridge height hrt, the mean height and the
    ''' C&amp;C edge distance a.
    ''' </summary>
    Public Sub DefineDimensions()
        sngLength = MainDataVariables.L
        sngB = MainDataVariables.B
        sngHeight = MainDataVariables.h
        hsw = MainDataVariables.he
        strRoofType = MainDataVariables.RFType
        sngRoofAngle = MainDataVariables.RFAngle * Math.PI / 180
        Select Case strRoofType
            Case "Monoslope"
                hfw = hsw + sngB * Math.Tan(sngRoofAngle)
                hrt = hfw
            Case "Mansard"
                hfw = hsw
                hrt = hsw + sngB / 3 * Math.Tan(sngRoofAngle)
            Case "Gable", "Hip"
                hfw = hsw
                hrt = hsw + sngB / 2 * Math.Tan(sngRoofAngle)
            Case Else
                hsw = sngHeight
                hfw = hsw
                hrt = hsw
        End Select
        aha = EdgeDistance(sngLength, sngB, sngHeight)
    End Sub

    ''' <summary>
    ''' The C&amp;C edge distance a: 10% of the least horizontal dimension or 0.4h, whichever is
    ''' smaller, but not less than 4% of the least horizontal dimension or 3 ft.
    ''' </summary>
    Public Function EdgeDistance(length As Single, width As Single, height As Single) As Single
        Dim least As Single = Math.Min(length, width)
        Return Math.Max(Math.Min(0.1 * least, 0.4 * height), Math.Max(0.04 * least, 3))
    End Function

    ''' <summary>
    ''' Fits the oblique view of the building, with room for its dimensions, into PcBxWidth by
    ''' PcBxHeight pixels less 120 px at each side and 90 px at the top (where the C&amp;C form keeps
    ''' its details, legend and load-case toggle, and which its saved picture crops away): sets
    ''' xscale = yscale in pixels per ft and moves the origin of g so that every node lands inside.
    ''' </summary>
    Public Sub DefineScale()
        ' 6a at the sides and 3a above and below: room for the dimensions and their labels.
        Dim margin As Single = 6 * aha, rise As Single = 3 * aha
        Dim minX As Single = -sngB * Math.Sin(angle) - margin
        Dim maxX As Single = sngLength * Math.Cos(angle) + margin
        Dim minY As Single = -(sngLength * Math.Sin(angle) + sngB * Math.Cos(angle) + Math.Max(hrt, Math.Max(hfw, sngHeight))) - rise
        Dim maxY As Single = rise
        ' The building fits the window that wfDrawingCC crops for the report: 600 px wide from (120, 90),
        ' as tall as the canvas's proportions give it.
        Dim boxWidth As Single = Math.Min(PcBxWidth - 240, 600)
        Dim boxHeight As Single = Math.Min(PcBxHeight - 90, 600 * PcBxHeight / Math.Max(PcBxWidth, 1))
        If maxX > minX AndAlso maxY > minY AndAlso boxWidth > 0 AndAlso boxHeight > 0 Then
            xscale = Math.Min(boxWidth / (maxX - minX), boxHeight / (maxY - minY))
        Else
            xscale = 1
        End If
        yscale = xscale
        g.ResetTransform()
        g.TranslateTransform(120 + (boxWidth - (maxX - minX) * xscale) / 2 - minX * xscale, 90 + (boxHeight - (maxY - minY) * yscale) / 2 - minY * yscale)
    End Sub
End Module
