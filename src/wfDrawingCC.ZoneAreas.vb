Partial Public Class wfDrawingCC
    Inherits System.Windows.Forms.Form

    ''' <summary>The zone of the current edition: ASCE 7-16 names its roof zones apart (2e, 3r, 1p...).</summary>
    Private Function Zone(asce710 As Object, asce716 As Object) As Object
        Return If(MainDataVariables.Code = "ASCE 7-16", asce716, asce710)
    End Function

    ''' <summary>Sets BrushColor to the fill of zone Zn (1-5, or the 7-16 names 1p, 2e, 2n, 2r, 2p, 3e, 3r, 3p).</summary>
    Public Sub DefineCCAreaColors(Zn As Object)
        Dim c As Color
        Select Case CStr(Zn)
            Case "1" : c = Color.FromArgb(211, 211, 211)
            Case "1p" : c = Color.FromArgb(245, 245, 220)
            Case "2" : c = Color2
            Case "2e" : c = Color2e
            Case "2n" : c = Color2n
            Case "2r" : c = Color.FromArgb(255, 182, 193)
            Case "2p" : c = Color2pp
            Case "3" : c = Color3
            Case "3e" : c = Color3e
            Case "3r" : c = Color3r
            Case "3p" : c = Color3pp
            Case "4" : c = Color416
            Case Else : c = Color516
        End Select
        BrushColor.Dispose()
        BrushColor = New SolidBrush(c)
    End Sub

    ''' <summary>
    ''' The four-cornered roof zones of the current roof and edition, from the nodes of
    ''' DefineCCRoofNodes: the interior (1, 1'), the edge, rake, eave, ridge and hip strips (2) and the
    ''' rectangular corners (3). Widths follow the nodes: a (2a, 4a on a monoslope), 0.6h and 0.2h on
    ''' a 7-16 flat roof up to 60 ft. Corners are given around each zone.
    ''' </summary>
    Public Function GetCCRoofAreasOneandTwo() As IEnumerable(Of ZoneArea)
        DefineCCRoofNodes()
        Dim areas As New List(Of ZoneArea)
        ' Eave points a (hip: a plus the hip's offset) in from the ends, which DefineCCRoofNodes leaves out.
        Dim e1 As PointF = MirrorNodeAlongl(node2, aha), e2 As PointF = MirrorNodeAlongl(node2, sngLength - aha)
        Select Case strRoofType
            Case "Flat"
                If MainDataVariables.Code = "ASCE 7-16" AndAlso MainDataVariables.h <= 60 Then
                    areas.Add(New ZoneArea("2", node34, node38, node23, node22))
                    areas.Add(New ZoneArea("2", node24, node25, node41, node37))
                    areas.Add(New ZoneArea("2", node26, node22, node24, node30))
                    areas.Add(New ZoneArea("2", node23, node29, node33, node25))
                    areas.Add(New ZoneArea("2", node47, node46, node22, node48))
                    areas.Add(New ZoneArea("2", node49, node24, node51, node50))
                    areas.Add(New ZoneArea("2", node25, node54, node53, node52))
                    areas.Add(New ZoneArea("2", node57, node56, node55, node23))
                    areas.Add(New ZoneArea("1", node22, node23, node28, node27))
                    areas.Add(New ZoneArea("1", node31, node32, node25, node24))
                    areas.Add(New ZoneArea("1", node27, node42, node43, node31))
                    areas.Add(New ZoneArea("1", node45, node28, node32, node44))
                    areas.Add(New ZoneArea("1p", node42, node45, node44, node43))
                Else
                    areas.Add(New ZoneArea(1, node22, node23, node25, node24))
                    areas.Add(New ZoneArea(2, node34, node38, node39, node35))
                    areas.Add(New ZoneArea(2, node36, node40, node41, node37))
                    areas.Add(New ZoneArea(2, node26, node27, node31, node30))
                    areas.Add(New ZoneArea(2, node28, node29, node33, node32))
                End If
            Case "Monoslope"
                ' 2a at the low eave and the ends, 2a by 4a corners at the high eave.
                areas.Add(New ZoneArea(3, node2, node36, node27, node26))
                areas.Add(New ZoneArea(3, node37, node5, node29, node28))
                areas.Add(New ZoneArea(3, node30, node31, node34, node6))
                areas.Add(New ZoneArea(3, node32, node33, node7, node35))
                areas.Add(New ZoneArea(2, node36, node37, node23, node22))
                areas.Add(New ZoneArea(2, node26, node27, node24, node30))
                areas.Add(New ZoneArea(2, node28, node29, node33, node25))
                areas.Add(New ZoneArea(2, node31, node32, node35, node34))
                areas.Add(New ZoneArea(1, node22, node23, node25, node24))
            Case "Gable"
                areas.Add(New ZoneArea(Zone(3, "3e"), node2, e1, node22, node19))
                areas.Add(New ZoneArea(Zone(3, "3e"), e2, node5, node24, node23))
                areas.Add(New ZoneArea(Zone(3, "3e"), node21, node36, node39, node6))
                areas.Add(New ZoneArea(Zone(3, "3e"), node37, node38, node7, node40))
                areas.Add(New ZoneArea(Zone(2, "2n"), e1, e2, node23, node22))
                areas.Add(New ZoneArea(Zone(2, "2n"), node36, node37, node40, node39))
                areas.Add(New ZoneArea(Zone(2, "2e"), node19, node22, node26, node25))
                areas.Add(New ZoneArea(Zone(2, "2e"), node23, node24, node28, node27))
                areas.Add(New ZoneArea(Zone(2, "2e"), node32, node33, node36, node21))
                areas.Add(New ZoneArea(Zone(2, "2e"), node34, node35, node38, node37))
                areas.Add(New ZoneArea(1, node22, node23, node27, node26))
                areas.Add(New ZoneArea(1, node33, node34, node37, node36))
            Case "Mansard"
                areas.Add(New ZoneArea(Zone(3, "3e"), node2, e1, node26, node19))
                areas.Add(New ZoneArea(Zone(3, "3e"), e2, node5, node28, node27))
                areas.Add(New ZoneArea(Zone(3, "3e"), node21, node45, node48, node6))
                areas.Add(New ZoneArea(Zone(3, "3e"), node46, node47, node7, node49))
                areas.Add(New ZoneArea(Zone(2, "2n"), e1, e2, node27, node26))
                areas.Add(New ZoneArea(Zone(2, "2n"), node45, node46, node49, node48))
                areas.Add(New ZoneArea(Zone(2, "2e"), node19, node26, node29, node22))
                areas.Add(New ZoneArea(Zone(2, "2e"), node27, node28, node31, node30))
                areas.Add(New ZoneArea(Zone(2, "2e"), node25, node42, node45, node21))
                areas.Add(New ZoneArea(Zone(2, "2e"), node43, node44, node47, node46))
                areas.Add(New ZoneArea(Zone(2, "2p"), node23, node34, node37, node24))
                areas.Add(New ZoneArea(Zone(2, "2p"), node35, node36, node39, node38))
                areas.Add(New ZoneArea(1, node26, node27, node30, node29))
                areas.Add(New ZoneArea(1, node42, node43, node46, node45))
                areas.Add(New ZoneArea(Zone(1, "1p"), node34, node35, node38, node37))
            Case "Hip"
                Dim hipOffset As Single = aha * sngLength / (2 * sngB)
                e1 = MirrorNodeAlongl(node2, hipOffset + aha)
                e2 = MirrorNodeAlongl(node2, sngLength - hipOffset - aha)
                Dim b1 As PointF = MirrorNodeAlongl(node6, hipOffset + aha), b2 As PointF = MirrorNodeAlongl(node6, sngLength - hipOffset - aha)
                ' Front and back slopes: corners, eave strips, hip and ridge strips, interior.
                areas.Add(New ZoneArea(3, node2, e1, node30, node22))
                areas.Add(New ZoneArea(3, e2, node5, node23, node31))
                areas.Add(New ZoneArea(3, node24, node34, b1, node6))
                areas.Add(New ZoneArea(3, node35, node25, node7, b2))
                areas.Add(New ZoneArea(Zone(2, "2e"), e1, e2, node31, node30))
                areas.Add(New ZoneArea(Zone(2, "2e"), node34, node35, b2, b1))
                areas.Add(New ZoneArea(Zone(2, "2r"), node22, node30, node32, node9))
                areas.Add(New ZoneArea(Zone(2, "2r"), node31, node23, node12, node33))
                areas.Add(New ZoneArea(Zone(2, "2r"), node32, node33, node12, node9))
                areas.Add(New ZoneArea(Zone(2, "2r"), node9, node36, node34, node24))
                areas.Add(New ZoneArea(Zone(2, "2r"), node37, node12, node25, node35))
                areas.Add(New ZoneArea(Zone(2, "2r"), node9, node12, node37, node36))
                areas.Add(New ZoneArea(1, node30, node31, node33, node32))
                areas.Add(New ZoneArea(1, node34, node36, node37, node35))
                ' Hip ends: corners, end eave strip, hip strips and the inner triangle.
                areas.Add(New ZoneArea(3, node2, node22, node38, node19))
                areas.Add(New ZoneArea(3, node6, node21, node40, node24))
                areas.Add(New ZoneArea(3, node5, node26, node41, node23))
                areas.Add(New ZoneArea(3, node7, node25, node42, node27))
                areas.Add(New ZoneArea(Zone(2, "2e"), node19, node38, node40, node21))
                areas.Add(New ZoneArea(Zone(2, "2e"), node26, node27, node42, node41))
                areas.Add(New ZoneArea(Zone(2, "2r"), node22, node9, node39, node38))
                areas.Add(New ZoneArea(Zone(2, "2r"), node24, node40, node39, node9))
                areas.Add(New ZoneArea(Zone(2, "2r"), node23, node41, node43, node12))
                areas.Add(New ZoneArea(Zone(2, "2r"), node25, node12, node43, node42))
                areas.Add(New ZoneArea(1, node38, node39, node40, node40))
                areas.Add(New ZoneArea(1, node41, node42, node43, node43))
        End Select
        Return areas
    End Function

    ''' <summary>
    ''' The six-cornered roof zones: the L-shaped corners of a flat roof (legs 2a by a; 7-16 up to
    ''' 60 ft: 0.6h by 0.2h), the ridge ends and ridge strip of a gable and the break-line ends and
    ''' strips of a mansard, each running over the bend of the roof.
    ''' </summary>
    Public Function GetCCRoofAreaThree() As IEnumerable(Of SixZoneArea)
        Dim areas As New List(Of SixZoneArea)
        Select Case strRoofType
            Case "Flat"
                If MainDataVariables.Code = "ASCE 7-16" AndAlso MainDataVariables.h <= 60 Then
                    areas.Add(New SixZoneArea("3", node2, node34, node46, node47, node48, node26))
                    areas.Add(New SixZoneArea("3", node6, node30, node49, node50, node51, node37))
                    areas.Add(New SixZoneArea("3", node7, node41, node52, node53, node54, node33))
                    areas.Add(New SixZoneArea("3", node5, node29, node55, node56, node57, node38))
                Else
                    areas.Add(New SixZoneArea(3, node2, node34, node35, node22, node27, node26))
                    areas.Add(New SixZoneArea(3, node5, node29, node28, node23, node39, node38))
                    areas.Add(New SixZoneArea(3, node6, node30, node31, node24, node36, node37))
                    areas.Add(New SixZoneArea(3, node7, node41, node40, node25, node32, node33))
                End If
            Case "Gable"
                areas.Add(New SixZoneArea(Zone(3, "3r"), node25, node26, node29, node33, node32, node9))
                areas.Add(New SixZoneArea(Zone(3, "3r"), node27, node28, node31, node35, node34, node30))
                areas.Add(New SixZoneArea(Zone(2, "2r"), node26, node27, node30, node34, node33, node29))
            Case "Mansard"
                areas.Add(New SixZoneArea(Zone(3, "3r"), node22, node29, node32, node34, node23, node8))
                areas.Add(New SixZoneArea(Zone(3, "3r"), node30, node31, node11, node36, node35, node33))
                areas.Add(New SixZoneArea(Zone(2, "2r"), node29, node30, node33, node35, node34, node32))
                areas.Add(New SixZoneArea(Zone(3, "3r"), node24, node37, node40, node42, node25, node10))
                areas.Add(New SixZoneArea(Zone(3, "3r"), node38, node39, node13, node44, node43, node41))
                areas.Add(New SixZoneArea(Zone(2, "2r"), node37, node38, node41, node43, node42, node40))
        End Select
        Return areas
    End Function

    ''' <summary>
    ''' Sets the dimension from p as DefineBuildingDimensionNodes does: the extension line from 0.6 to
    ''' 1.0 of the offset d and the dimension line at 0.8 of it, d measured along the length
    ''' (alongl) or across the width.
    ''' </summary>
    Private Sub DimensionNodes(p As PointF, alongl As Boolean, d As Single, ByRef main As PointF, ByRef pr1 As PointF, ByRef pr2 As PointF)
        If alongl Then
            main = MirrorNodeAlongl(p, 0.8 * d) : pr1 = MirrorNodeAlongl(p, d) : pr2 = MirrorNodeAlongl(p, 0.6 * d)
        Else
            main = MirrorNodeAlongb(p, 0.8 * d) : pr1 = MirrorNodeAlongb(p, d) : pr2 = MirrorNodeAlongb(p, 0.6 * d)
        End If
    End Sub

    ''' <summary>
    ''' The dimension nodes aDim1 to aDim16 of the C&amp;C zones: a at the wall corners (1-4 on the end
    ''' wall, 5-8 on the long wall), then the roof widths DrawCCWallAreaDimensions labels (2a or 0.6h
    ''' and 0.2h on a flat roof, 2a and 4a on a monoslope, a beside the ridge of a gable and the breaks
    ''' of a mansard, a along the eave of a hip).
    ''' </summary>
    Public Sub DefineCCWallDimensionNodes()
        Dim d As Single = 1.5 * aha
        DimensionNodes(node1, True, -d, aDim1, aDim1pr1, aDim1pr2)
        DimensionNodes(node18, True, -d, aDim2, aDim2pr1, aDim2pr2)
        DimensionNodes(node20, True, -d, aDim3, aDim3pr1, aDim3pr2)
        DimensionNodes(node4, True, -d, aDim4, aDim4pr1, aDim4pr2)
        DimensionNodes(node1, False, -d, aDim5, aDim5pr1, aDim5pr2)
        DimensionNodes(node14, False, -d, aDim6, aDim6pr1, aDim6pr2)
        DimensionNodes(node16, False, -d, aDim7, aDim7pr1, aDim7pr2)
        DimensionNodes(node3, False, -d, aDim8, aDim8pr1, aDim8pr2)
        Select Case strRoofType
            Case "Flat", "Monoslope"
                DimensionNodes(node2, True, -d, aDim9, aDim9pr1, aDim9pr2)
                DimensionNodes(node26, True, -d, aDim10, aDim10pr1, aDim10pr2)
                DimensionNodes(node30, True, -d, aDim11, aDim11pr1, aDim11pr2)
                DimensionNodes(node6, True, -d, aDim12, aDim12pr1, aDim12pr2)
                If strRoofType = "Flat" Then
                    ' The 0.2h leg of the 7-16 corner zone, beyond the 0.6h strip.
                    DimensionNodes(node2, True, -2 * d, aDim13, aDim13pr1, aDim13pr2)
                    DimensionNodes(MirrorNodeAlongb(node2, 0.2 * hsw), True, -2 * d, aDim14, aDim14pr1, aDim14pr2)
                Else
                    DimensionNodes(node6, False, d, aDim13, aDim13pr1, aDim13pr2)
                    DimensionNodes(node34, False, d, aDim14, aDim14pr1, aDim14pr2)
                    DimensionNodes(node35, False, d, aDim15, aDim15pr1, aDim15pr2)
                    DimensionNodes(node7, False, d, aDim16, aDim16pr1, aDim16pr2)
                End If
            Case "Gable"
                DimensionNodes(node25, True, -d, aDim9, aDim9pr1, aDim9pr2)
                DimensionNodes(node9, True, -d, aDim10, aDim10pr1, aDim10pr2)
                DimensionNodes(node9, True, -d, aDim11, aDim11pr1, aDim11pr2)
                DimensionNodes(node32, True, -d, aDim12, aDim12pr1, aDim12pr2)
            Case "Mansard"
                DimensionNodes(node22, True, -d, aDim9, aDim9pr1, aDim9pr2)
                DimensionNodes(node8, True, -d, aDim10, aDim10pr1, aDim10pr2)
                DimensionNodes(node23, True, -d, aDim11, aDim11pr1, aDim11pr2)
                DimensionNodes(node24, True, -d, aDim12, aDim12pr1, aDim12pr2)
                DimensionNodes(node10, True, -d, aDim13, aDim13pr1, aDim13pr2)
                DimensionNodes(node25, True, -d, aDim14, aDim14pr1, aDim14pr2)
            Case "Hip"
                ' The a between the hip line and the interior, measured on the front eave's side.
                aDim9 = node22 : aDim10 = node30
                aDim9pr1 = MirrorNodeAlongb(node22, -(aha + d)) : aDim10pr1 = MirrorNodeAlongb(node30, -(aha + d))
        End Select
    End Sub
End Class
