Partial Public Class wfDrawingCC
    Inherits Form

    ''' <summary>
    ''' Reads only shared state (FiguresDrawingVariables dimensions and base nodes, plus
    ''' MainDataVariables.Code, h, B and L) and returns nothing; its whole result is the set of node
    ''' fields it overwrites. The base nodes and the values angle, aha, sngLength, sngB, hsw, hrt,
    ''' sngHeight and sngRoofAngle must be assigned before the call. Which node numbers get new
    ''' values depends on the branch, from node22 to node41 for a tall flat roof up to node57 for
    ''' the parapet layout, so nodes a branch does not touch keep whatever an earlier call left in
    ''' them.
    ''' </summary>
    Public Sub DefineCCRoofNodes()


        ' The "ASCE 7-10" case has an empty body, so control leaves the Select and falls into the
        ' legacy block below. "ASCE 7-16" jumps to the asce16 label. Any other string exits before
        ' a single node is written, so the figure keeps the node values it already had.
        Select Case MainDataVariables.Code
            Case "ASCE 7-10"

            Case "ASCE 7-16"
                ' The GoTo skips the whole legacy block. Code placed between End Select and the
                ' asce16 label only ever runs for ASCE 7-10.
                GoTo asce16
            Case Else
                ' Returning here means an unknown code produces no error; the nodes are simply
                ' left unchanged for the caller to draw.
                Exit Sub
        End Select

        '<!>Legacy Code
        'Here we define all the nodes in the roof figure even if there is no need for such nodes (<!> for ASCE 7-16)

        If FiguresDrawingVariables.strRoofType = "Flat" Then
            ' Flat roof: node22 is node19 moved aha along the length direction. With angle = 0,
            ' cos is 1 and sin is 0, so node22 = (node19.X + aha, node19.Y). With angle = 90°, the
            ' same step becomes a move of -aha in Y.
            FiguresDrawingVariables.node22.X = FiguresDrawingVariables.node19.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node22.Y = FiguresDrawingVariables.node19.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            ' node23 is chained from node22, so node22 must be assigned first. Adding sngLength -
            ' 2*aha puts node23 at sngLength - aha from node19: with sngLength = 100 and aha = 10
            ' that is 10 + 80 = 90, leaving aha at each end of the row.
            FiguresDrawingVariables.node23.X = FiguresDrawingVariables.node22.X + (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node23.Y = FiguresDrawingVariables.node22.Y - (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Sin(FiguresDrawingVariables.angle)

            ' node24 and node25 repeat the node22/node23 pattern from node21, giving a second row
            ' with the same aha inset at both ends.
            FiguresDrawingVariables.node24.X = FiguresDrawingVariables.node21.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node24.Y = FiguresDrawingVariables.node21.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node25.X = FiguresDrawingVariables.node24.X + (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node25.Y = FiguresDrawingVariables.node24.Y - (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Sin(FiguresDrawingVariables.angle)

            ' node26 is measured from the origin rather than from a base node. Because cos(π/2 −
            ' angle) = sin angle and sin(π/2 − angle) = cos angle, the step is 2*aha along (-sin
            ' angle, -cos angle), after which hsw is subtracted from Y. Example: angle = 0, aha =
            ' 10, hsw = 30 gives node26 = (0, -50).
            FiguresDrawingVariables.node26.X = -2 * FiguresDrawingVariables.aha * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node26.Y = -2 * FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw

            ' node27, node28 and node29 lie at aha, sngLength - aha and sngLength along the length
            ' direction from node26, forming a row parallel to the node19 row but 2*aha across.
            FiguresDrawingVariables.node27.X = FiguresDrawingVariables.node26.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node27.Y = FiguresDrawingVariables.node26.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node28.X = FiguresDrawingVariables.node26.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node28.Y = FiguresDrawingVariables.node26.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node29.X = FiguresDrawingVariables.node26.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node29.Y = FiguresDrawingVariables.node26.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node30 sits sngB - 2*aha along the width direction, 2*aha short of sngB, at the same
            ' hsw height. With sngB = 60 and aha = 10 it is 40 units across.
            FiguresDrawingVariables.node30.X = -(FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node30.Y = -(FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw

            ' node31 to node33 are offset from node30 by the same aha, sngLength - aha and
            ' sngLength steps used for node27 to node29, so the two rows match.
            FiguresDrawingVariables.node31.X = FiguresDrawingVariables.node30.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node31.Y = FiguresDrawingVariables.node30.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node32.X = FiguresDrawingVariables.node30.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node32.Y = FiguresDrawingVariables.node30.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node33.X = FiguresDrawingVariables.node30.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node33.Y = FiguresDrawingVariables.node30.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node34 steps 2*aha along the length direction from the origin. Its Y is
            ' -2*aha*sin(angle) - hsw, which is just -hsw when angle is 0.
            FiguresDrawingVariables.node34.X = 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node34.Y = -2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw

            ' node35 to node37 move from node34 by aha, sngB - aha and sngB along the width
            ' direction. Subtracting the cos(π/2 − angle) term gives the same (-sin, -cos)
            ' direction that node26 uses.
            FiguresDrawingVariables.node35.X = FiguresDrawingVariables.node34.X - FiguresDrawingVariables.aha * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node35.Y = FiguresDrawingVariables.node34.Y - FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node36.X = FiguresDrawingVariables.node34.X - (FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node36.Y = FiguresDrawingVariables.node34.Y - (FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node37.X = FiguresDrawingVariables.node34.X - FiguresDrawingVariables.sngB * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node37.Y = FiguresDrawingVariables.node34.Y - FiguresDrawingVariables.sngB * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

            ' node38 is placed like node34 but sngLength - 2*aha along the length. node39 to
            ' node41 then repeat the width steps, so node34..37 and node38..41 form two cross rows
            ' 2*aha in from each end of sngLength.
            FiguresDrawingVariables.node38.X = (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node38.Y = -(FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Sin(FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw

            FiguresDrawingVariables.node39.X = FiguresDrawingVariables.node38.X - FiguresDrawingVariables.aha * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node39.Y = FiguresDrawingVariables.node38.Y - FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node40.X = FiguresDrawingVariables.node38.X - (FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node40.Y = FiguresDrawingVariables.node38.Y - (FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node41.X = FiguresDrawingVariables.node38.X - FiguresDrawingVariables.sngB * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node41.Y = FiguresDrawingVariables.node38.Y - FiguresDrawingVariables.sngB * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

        ElseIf FiguresDrawingVariables.strRoofType = "Monoslope" Then

            ' Monoslope: besides the 2*aha width step and hsw, Y subtracts
            ' 2*aha*tan(sngRoofAngle), so height grows with distance across the roof. Example:
            ' angle = 0, aha = 10, hsw = 30, roof angle 45° (tan = 1) gives Y = -20 - 30 - 20 =
            ' -70.
            FiguresDrawingVariables.node26.X = -2 * FiguresDrawingVariables.aha * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node26.Y = -2 * FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw - (2 * FiguresDrawingVariables.aha * Math.Tan(FiguresDrawingVariables.sngRoofAngle))

            ' node30 uses the same rule with distance sngB - 2*aha, so its slope rise is larger.
            ' With sngB = 60, aha = 10 and the numbers above, Y = -40 - 30 - 40 = -110.
            ' sngRoofAngle goes through Math.Tan, so it is taken in radians.
            FiguresDrawingVariables.node30.X = -(FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node30.Y = -(FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw - (FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Tan(FiguresDrawingVariables.sngRoofAngle)

            ' Monoslope rows use 2*aha steps where the flat roof used aha. node22 is 2*aha from
            ' node19, and node23 adds sngLength - 4*aha, ending 2*aha before sngLength: with
            ' sngLength = 100 and aha = 10 that is 20 and then 80.
            FiguresDrawingVariables.node22.X = FiguresDrawingVariables.node19.X + 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node22.Y = FiguresDrawingVariables.node19.Y - 2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node23.X = FiguresDrawingVariables.node22.X + (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node23.Y = FiguresDrawingVariables.node22.Y - (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            ' node27 to node29 are built from node26, so node26, including its slope term, must be
            ' assigned above. They lie at 2*aha, sngLength - 2*aha and sngLength along the length.
            FiguresDrawingVariables.node27.X = FiguresDrawingVariables.node26.X + 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node27.Y = FiguresDrawingVariables.node26.Y - 2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node28.X = FiguresDrawingVariables.node26.X + (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node28.Y = FiguresDrawingVariables.node26.Y - (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node29.X = FiguresDrawingVariables.node26.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node29.Y = FiguresDrawingVariables.node26.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node24, node31, node32, node25 and node33 are all measured from node30, at 2*aha,
            ' 4*aha, sngLength - 4*aha, sngLength - 2*aha and sngLength. With sngLength = 100 and
            ' aha = 10 these are 20, 40, 60, 80 and 100. Their numbering is out of order, but each
            ' depends only on node30.
            FiguresDrawingVariables.node24.X = FiguresDrawingVariables.node30.X + 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node24.Y = FiguresDrawingVariables.node30.Y - 2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node31.X = FiguresDrawingVariables.node30.X + 4 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node31.Y = FiguresDrawingVariables.node30.Y - 4 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node32.X = FiguresDrawingVariables.node30.X + (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node32.Y = FiguresDrawingVariables.node30.Y - (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node25.X = FiguresDrawingVariables.node30.X + (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node25.Y = FiguresDrawingVariables.node30.Y - (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node33.X = FiguresDrawingVariables.node30.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node33.Y = FiguresDrawingVariables.node30.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node34 and node35 come from base node6 at 4*aha and sngLength - 4*aha. node6 must
            ' therefore hold its final position before this call.
            FiguresDrawingVariables.node34.X = FiguresDrawingVariables.node6.X + 4 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node34.Y = FiguresDrawingVariables.node6.Y - 4 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node35.X = FiguresDrawingVariables.node6.X + (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node35.Y = FiguresDrawingVariables.node6.Y - (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            ' node36 and node37 come from base node2 at 2*aha and sngLength - 2*aha, matching the
            ' 2*aha inset of the node22/node23 row.
            FiguresDrawingVariables.node36.X = FiguresDrawingVariables.node2.X + 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node36.Y = FiguresDrawingVariables.node2.Y - 2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node37.X = FiguresDrawingVariables.node2.X + (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node37.Y = FiguresDrawingVariables.node2.Y - (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

        ElseIf FiguresDrawingVariables.strRoofType = "Gable" Then

            ' Gable: node22, node23 and node24 are each computed directly from node19 rather than
            ' chained, at aha, sngLength - aha and sngLength along the length direction.
            FiguresDrawingVariables.node22.X = FiguresDrawingVariables.node19.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node22.Y = FiguresDrawingVariables.node19.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node23.X = FiguresDrawingVariables.node19.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node23.Y = FiguresDrawingVariables.node19.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node24.X = FiguresDrawingVariables.node19.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node24.Y = FiguresDrawingVariables.node19.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node25 is sngB/2 - aha across, and its rise multiplies the same distance by
            ' tan(sngRoofAngle), added to the cos(angle) term before hsw is subtracted. Example:
            ' sngB = 60, aha = 6, angle = 0, roof angle 45° gives X = 0 and Y = -24*(1 + 1) - hsw
            ' = -48 - hsw.
            FiguresDrawingVariables.node25.X = -(FiguresDrawingVariables.sngB / 2 - FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node25.Y = -(FiguresDrawingVariables.sngB / 2 - FiguresDrawingVariables.aha) * (Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) + Math.Tan(FiguresDrawingVariables.sngRoofAngle)) - FiguresDrawingVariables.hsw

            ' node26 to node28 step from node25 by aha, sngLength - aha and sngLength, so node25
            ' must be computed first.
            FiguresDrawingVariables.node26.X = FiguresDrawingVariables.node25.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node26.Y = FiguresDrawingVariables.node25.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node27.X = FiguresDrawingVariables.node25.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node27.Y = FiguresDrawingVariables.node25.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node28.X = FiguresDrawingVariables.node25.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node28.Y = FiguresDrawingVariables.node25.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node29 to node31 use base node9 with the same three length offsets.
            FiguresDrawingVariables.node29.X = FiguresDrawingVariables.node9.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node29.Y = FiguresDrawingVariables.node9.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node30.X = FiguresDrawingVariables.node9.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node30.Y = FiguresDrawingVariables.node9.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node31.X = FiguresDrawingVariables.node9.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node31.Y = FiguresDrawingVariables.node9.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node32 is 2*aha further across than node25, at sngB/2 + aha. Its rise term still
            ' uses sngB/2 - aha, so node25 and node32 get the same roof height. Example: sngB =
            ' 60, aha = 6 puts them 24 and 36 across, both with rise 24*tan(sngRoofAngle).
            FiguresDrawingVariables.node32.X = FiguresDrawingVariables.node25.X - 2 * FiguresDrawingVariables.aha * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node32.Y = -(FiguresDrawingVariables.sngB / 2 + FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - (FiguresDrawingVariables.sngB / 2 - FiguresDrawingVariables.aha) * Math.Tan(FiguresDrawingVariables.sngRoofAngle) - FiguresDrawingVariables.hsw

            ' node33 to node35 form the same three-point row from node32 that node26 to node28
            ' form from node25.
            FiguresDrawingVariables.node33.X = FiguresDrawingVariables.node32.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node33.Y = FiguresDrawingVariables.node32.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node34.X = FiguresDrawingVariables.node32.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node34.Y = FiguresDrawingVariables.node32.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node35.X = FiguresDrawingVariables.node32.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node35.Y = FiguresDrawingVariables.node32.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node36 to node38 repeat the row pattern from base node21.
            FiguresDrawingVariables.node36.X = FiguresDrawingVariables.node21.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node36.Y = FiguresDrawingVariables.node21.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node37.X = FiguresDrawingVariables.node21.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node37.Y = FiguresDrawingVariables.node21.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node38.X = FiguresDrawingVariables.node21.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node38.Y = FiguresDrawingVariables.node21.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' Only two points are taken from node6 (aha and sngLength - aha); no node is placed at
            ' the full sngLength on this row.
            FiguresDrawingVariables.node39.X = FiguresDrawingVariables.node6.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node39.Y = FiguresDrawingVariables.node6.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node40.X = FiguresDrawingVariables.node6.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node40.Y = FiguresDrawingVariables.node6.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

        ElseIf FiguresDrawingVariables.strRoofType = "Mansard" Then

            ' Mansard: node22 is sngB/3 - aha across, rising by that same distance times
            ' tan(sngRoofAngle) above hsw. Example: sngB = 90, aha = 5, angle = 0, tan = 1 gives X
            ' = 0 and Y = -25 - 25 - hsw.
            FiguresDrawingVariables.node22.X = -(FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node22.Y = -(FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * (Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) + Math.Tan(FiguresDrawingVariables.sngRoofAngle)) - FiguresDrawingVariables.hsw

            ' node23 (sngB/3 + aha across) and node24 (2*sngB/3 - aha across) take their height
            ' from hrt with no slope term, so both sit on the same level.
            FiguresDrawingVariables.node23.X = -(FiguresDrawingVariables.sngB / 3 + FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node23.Y = -(FiguresDrawingVariables.sngB / 3 + FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hrt

            FiguresDrawingVariables.node24.X = -(2 * FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node24.Y = -(2 * FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hrt

            ' node25 is 2*sngB/3 + aha across, but its rise term uses sngB/3 - aha, the same as
            ' node22, so node22 and node25 end at equal height. With sngB = 90 and aha = 5, node25
            ' is 65 across with a rise of 25.
            FiguresDrawingVariables.node25.X = -(2 * FiguresDrawingVariables.sngB / 3 + FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node25.Y = -(2 * FiguresDrawingVariables.sngB / 3 + FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - (FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * Math.Tan(FiguresDrawingVariables.sngRoofAngle) - FiguresDrawingVariables.hsw

            ' From here every node comes from MirrorNodeAlongl given a base node and a distance.
            ' node22 to node25 are arguments, so they must be assigned above. Rows from node19,
            ' node22, node23, node24, node25 and node21 each get three calls, with aha, sngLength
            ' - aha and sngLength.
            FiguresDrawingVariables.node26 = MirrorNodeAlongl(FiguresDrawingVariables.node19, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node27 = MirrorNodeAlongl(FiguresDrawingVariables.node19, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node28 = MirrorNodeAlongl(FiguresDrawingVariables.node19, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node29 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node30 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node31 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.sngLength)

            ' The rows from node8 and node10 get only the aha and sngLength - aha calls, so no
            ' point is made at the full sngLength for them.
            FiguresDrawingVariables.node32 = MirrorNodeAlongl(FiguresDrawingVariables.node8, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node33 = MirrorNodeAlongl(FiguresDrawingVariables.node8, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)

            FiguresDrawingVariables.node34 = MirrorNodeAlongl(FiguresDrawingVariables.node23, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node35 = MirrorNodeAlongl(FiguresDrawingVariables.node23, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node36 = MirrorNodeAlongl(FiguresDrawingVariables.node23, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node37 = MirrorNodeAlongl(FiguresDrawingVariables.node24, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node38 = MirrorNodeAlongl(FiguresDrawingVariables.node24, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node39 = MirrorNodeAlongl(FiguresDrawingVariables.node24, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node40 = MirrorNodeAlongl(FiguresDrawingVariables.node10, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node41 = MirrorNodeAlongl(FiguresDrawingVariables.node10, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)

            FiguresDrawingVariables.node42 = MirrorNodeAlongl(FiguresDrawingVariables.node25, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node43 = MirrorNodeAlongl(FiguresDrawingVariables.node25, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node44 = MirrorNodeAlongl(FiguresDrawingVariables.node25, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node45 = MirrorNodeAlongl(FiguresDrawingVariables.node21, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node46 = MirrorNodeAlongl(FiguresDrawingVariables.node21, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node47 = MirrorNodeAlongl(FiguresDrawingVariables.node21, FiguresDrawingVariables.sngLength)

            ' node48 and node49 are the last two-point row, from base node6. This is the highest
            ' node number the mansard branch writes.
            FiguresDrawingVariables.node48 = MirrorNodeAlongl(FiguresDrawingVariables.node6, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node49 = MirrorNodeAlongl(FiguresDrawingVariables.node6, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)

        ElseIf FiguresDrawingVariables.strRoofType = "Hip" Then

            ' sngQuarterLength (sngLength / 4) feeds node8, node22 and node24 below. Example:
            ' sngLength = 100 gives 25.
            Dim sngQuarterLength = FiguresDrawingVariables.sngLength / 4

            ' node26 to node29 need only base nodes and the helper, so they can come first. node28
            ' and node29 are the sngLength - aha and aha points from node6.
            FiguresDrawingVariables.node26 = MirrorNodeAlongl(FiguresDrawingVariables.node19, FiguresDrawingVariables.sngLength)
            FiguresDrawingVariables.node27 = MirrorNodeAlongl(FiguresDrawingVariables.node21, FiguresDrawingVariables.sngLength)
            FiguresDrawingVariables.node28 = MirrorNodeAlongl(FiguresDrawingVariables.node6, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node29 = MirrorNodeAlongl(FiguresDrawingVariables.node6, FiguresDrawingVariables.aha)

            ' Hip roofs overwrite node8 itself, placing it sngB/4 across, sngQuarterLength/2
            ' (sngLength/8) along and sngHeight up. Code that reads node8 after this call sees
            ' this point. Example: sngLength = 100, angle = 0 gives X = 12.5.
            FiguresDrawingVariables.node8.X = -FiguresDrawingVariables.sngB / 4 * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle) + sngQuarterLength / 2 * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node8.Y = -FiguresDrawingVariables.sngB / 4 * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.sngHeight - Math.Sin(FiguresDrawingVariables.angle) * sngQuarterLength / 2

            ' node22 is aha across, plus 2*aha*sngQuarterLength/sngB along the length, which
            ' equals aha*sngLength/(2*sngB). Its rise is aha*tan(sngRoofAngle) above hsw. Example:
            ' sngLength = 100, sngB = 50, aha = 5 gives a length step of 2*5*25/50 = 5.
            FiguresDrawingVariables.node22.X = -FiguresDrawingVariables.aha * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle) + Math.Cos(FiguresDrawingVariables.angle) * (2 * FiguresDrawingVariables.aha * sngQuarterLength / FiguresDrawingVariables.sngB)
            FiguresDrawingVariables.node22.Y = -FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw - (FiguresDrawingVariables.aha * Math.Tan(FiguresDrawingVariables.sngRoofAngle)) - (2 * FiguresDrawingVariables.aha * sngQuarterLength / FiguresDrawingVariables.sngB) * Math.Sin(FiguresDrawingVariables.angle)

            ' node24 is sngB - aha across, with the same length step as node22
            ' (sngQuarterLength*aha/(sngB/2)). Its rise is aha times the slope (hrt -
            ' hsw)/(sngB/2) instead of a tangent. Example: hrt - hsw = 10, sngB = 50 gives slope
            ' 0.4, so aha = 5 rises 2.
            FiguresDrawingVariables.node24.X = -(FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle) + sngQuarterLength * Math.Cos(FiguresDrawingVariables.angle) * FiguresDrawingVariables.aha / (FiguresDrawingVariables.sngB / 2)
            FiguresDrawingVariables.node24.Y = -(FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw - FiguresDrawingVariables.aha * (FiguresDrawingVariables.hrt - FiguresDrawingVariables.hsw) / (FiguresDrawingVariables.sngB / 2) - (sngQuarterLength * Math.Sin(FiguresDrawingVariables.angle) * FiguresDrawingVariables.aha / (FiguresDrawingVariables.sngB / 2))

            ' node38 comes from node22 and is then the input for node40 and node41, so it must
            ' stay ahead of them.
            FiguresDrawingVariables.node38 = MirrorNodeAlongb(FiguresDrawingVariables.node22, FiguresDrawingVariables.aha)

            ' dcoslope is the slope of the line from the point sngB/2 across at height hsw (the
            ' point node9Base holds) to node9. If node9.X equals that point's X, the Double
            ' division yields an infinite or NaN slope rather than raising an error.
            Dim dcoslope = (FiguresDrawingVariables.node9.Y - (-FiguresDrawingVariables.sngB / 2 * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw)) / (FiguresDrawingVariables.node9.X + FiguresDrawingVariables.sngB / 2 * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle))
            ' dcoslope2 is the slope of the line through node2 and node9. It pairs with dcoslope
            ' in the node39 intersection below.
            Dim dcoslope2 As Double = (FiguresDrawingVariables.node9.Y - FiguresDrawingVariables.node2.Y) / (FiguresDrawingVariables.node9.X - FiguresDrawingVariables.node2.X)

            ' node9Base holds the same base point that appears inside dcoslope, as a PointF so it
            ' can be passed to the helper.
            Dim node9Base As New PointF(-FiguresDrawingVariables.sngB / 2 * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle), -FiguresDrawingVariables.sngB / 2 * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw)

            ' node7Base is used only by the node43 intersection when sngRoofAngle is 40° or less.
            Dim node7Base As PointF = MirrorNodeAlongl(node9Base, FiguresDrawingVariables.sngLength)

            ' node39 is where the line through node9 with slope dcoslope meets the line through
            ' node19 with slope dcoslope2. Setting m1(x − x9) + y9 = m2(x − x19) + y19 and solving
            ' for x gives this expression. Equal slopes make the denominator zero.
            FiguresDrawingVariables.node39.X = (dcoslope * FiguresDrawingVariables.node9.X - dcoslope2 * FiguresDrawingVariables.node19.X + FiguresDrawingVariables.node19.Y - FiguresDrawingVariables.node9.Y) / (dcoslope - dcoslope2)
            ' Y comes from substituting the solved X into the first line, the one through node9
            ' with slope dcoslope.
            FiguresDrawingVariables.node39.Y = (FiguresDrawingVariables.node39.X - FiguresDrawingVariables.node9.X) * dcoslope + FiguresDrawingVariables.node9.Y

            ' node40 comes from node38 at sngB - 4*aha. Example: sngB = 50, aha = 5 gives 30.
            FiguresDrawingVariables.node40 = MirrorNodeAlongb(FiguresDrawingVariables.node38, FiguresDrawingVariables.sngB - (4 * FiguresDrawingVariables.aha))

            ' node23 and node25 come from node22 and node24 at distance sngLength -
            ' aha*sngLength/sngB (the 2s cancel). Example: sngLength = 100, sngB = 50, aha = 5
            ' gives 100 - 10 = 90.
            FiguresDrawingVariables.node23 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * FiguresDrawingVariables.sngB)))
            FiguresDrawingVariables.node25 = MirrorNodeAlongl(FiguresDrawingVariables.node24, FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * FiguresDrawingVariables.sngB)))

            ' node30 is the aha point from node22. It is the start for node32 and node34 below.
            FiguresDrawingVariables.node30 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.aha)

            ' node31 takes one more aha off the node23 distance, and its ratio uses
            ' MainDataVariables.B rather than sngB. Example, with B = 50: 100 - 10 - 5 = 85.
            FiguresDrawingVariables.node31 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * MainDataVariables.B)) - FiguresDrawingVariables.aha)

            ' offcst chooses the direction of the node32 offset: -0.8 when MainDataVariables.B is
            ' at least L (equal sizes included), +0.8 otherwise.
            Dim offcst As Double
            If MainDataVariables.B >= (MainDataVariables.L) Then
                offcst = -0.8
            Else
                offcst = 0.8
            End If


            ' node32 is offset from node30 along the slope of node9→node2, by 0.8 of the
            ' node22-to-node9 distance with the sign of offcst. Example: a separation of 3 and 4
            ' gives a distance of 5, so the offset is -4 or +4.
            FiguresDrawingVariables.node32 = getoffsetpoint(FiguresDrawingVariables.node30, slope(FiguresDrawingVariables.node9, FiguresDrawingVariables.node2), Math.Sqrt((FiguresDrawingVariables.node22.X - FiguresDrawingVariables.node9.X) ^ 2 + (FiguresDrawingVariables.node22.Y - FiguresDrawingVariables.node9.Y) ^ 2) * offcst)
            ' node33 is computed from the slopes of node12→node9 and node12→node5 together with
            ' node32 and node31, so both of those must be assigned above this line.
            FiguresDrawingVariables.node33 = IntersectionPoint(slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node9), slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node5), FiguresDrawingVariables.node32, FiguresDrawingVariables.node31)
            ' node34 and node35 come from node30 and node31 at sngB - 2*aha. node35 then feeds
            ' node37.
            FiguresDrawingVariables.node34 = MirrorNodeAlongb(FiguresDrawingVariables.node30, FiguresDrawingVariables.sngB - (2 * FiguresDrawingVariables.aha))
            FiguresDrawingVariables.node35 = MirrorNodeAlongb(FiguresDrawingVariables.node31, FiguresDrawingVariables.sngB - (2 * FiguresDrawingVariables.aha))

            ' node36 uses the node9→node6 slope written out inline and a fixed +0.8 factor with no
            ' offcst sign switch. The distance is node24 to node9. A vertical node9→node6 line
            ' gives an infinite Double slope.
            FiguresDrawingVariables.node36 = getoffsetpoint(FiguresDrawingVariables.node34, (FiguresDrawingVariables.node9.Y - FiguresDrawingVariables.node6.Y) / (FiguresDrawingVariables.node9.X - FiguresDrawingVariables.node6.X), Math.Sqrt((FiguresDrawingVariables.node24.X - FiguresDrawingVariables.node9.X) ^ 2 + (FiguresDrawingVariables.node24.Y - FiguresDrawingVariables.node9.Y) ^ 2) * 0.8)
            ' node37 combines the node12→node9 and node12→node7 slopes with node36 and node35, so
            ' both must be assigned before it.
            FiguresDrawingVariables.node37 = IntersectionPoint(slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node9), slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node7), FiguresDrawingVariables.node36, FiguresDrawingVariables.node35)

            ' node41 and node42 use a factor of 2.2 instead of 2, giving sngLength -
            ' 1.1*aha*sngLength/sngB. Example: sngLength = 100, sngB = 50, aha = 5 gives 89,
            ' against 90 for node23.
            FiguresDrawingVariables.node41 = MirrorNodeAlongl(FiguresDrawingVariables.node38, FiguresDrawingVariables.sngLength - (2.2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * FiguresDrawingVariables.sngB)))
            FiguresDrawingVariables.node42 = MirrorNodeAlongl(FiguresDrawingVariables.node40, FiguresDrawingVariables.sngLength - (2.2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * FiguresDrawingVariables.sngB)))

            ' The angle is compared in radians: 40π/180 is about 0.698. Above it, node43 is just a
            ' copy of node12; PointF is a structure, so later changes to node12 do not carry over.
            If FiguresDrawingVariables.sngRoofAngle > (40 * Math.PI / 180) Then
                FiguresDrawingVariables.node43 = FiguresDrawingVariables.node12
            Else
                ' At 40° or less, node43 uses the node12→node7 and node12→node7Base slopes with
                ' node42 and node12, so node42 must be computed above.
                FiguresDrawingVariables.node43 = IntersectionPoint(slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node7), slope(FiguresDrawingVariables.node12, node7Base), FiguresDrawingVariables.node42, FiguresDrawingVariables.node12)
            End If

        End If
        ' Ends the ASCE 7-10 path so it does not run on into the 7-16 block under the label.
        Exit Sub
''''''''''''''''''''''''''''''''''''ASCE 7-16
asce16:
        ' ASCE 7-16 entry, reached only through the GoTo. An unmatched roof type falls through
        ' every ElseIf and leaves all nodes unchanged.
        If FiguresDrawingVariables.strRoofType = "Flat" Then

            ' Only h strictly above 60 keeps the legacy flat layout. h = 60 or less takes the
            ' parapet branch.
            If MainDataVariables.h > 60 Then

                ' These flat-roof formulas are the same as in the ASCE 7-10 flat branch, so a
                ' change to one needs the matching change in the other for tall flat roofs to draw
                ' the same under both codes.
                FiguresDrawingVariables.node22.X = FiguresDrawingVariables.node19.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node22.Y = FiguresDrawingVariables.node19.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node23.X = FiguresDrawingVariables.node22.X + (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node23.Y = FiguresDrawingVariables.node22.Y - (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Sin(FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node24.X = FiguresDrawingVariables.node21.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node24.Y = FiguresDrawingVariables.node21.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node25.X = FiguresDrawingVariables.node24.X + (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node25.Y = FiguresDrawingVariables.node24.Y - (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Sin(FiguresDrawingVariables.angle)

                ' As in the legacy path, node26 starts from the origin: 2*aha across at height
                ' hsw. Example: aha = 8, angle = 0, hsw = 20 gives (0, -36).
                FiguresDrawingVariables.node26.X = -2 * FiguresDrawingVariables.aha * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node26.Y = -2 * FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw

                FiguresDrawingVariables.node27.X = FiguresDrawingVariables.node26.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node27.Y = FiguresDrawingVariables.node26.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node28.X = FiguresDrawingVariables.node26.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node28.Y = FiguresDrawingVariables.node26.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node29.X = FiguresDrawingVariables.node26.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node29.Y = FiguresDrawingVariables.node26.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node30.X = -(FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node30.Y = -(FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw

                FiguresDrawingVariables.node31.X = FiguresDrawingVariables.node30.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node31.Y = FiguresDrawingVariables.node30.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node32.X = FiguresDrawingVariables.node30.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node32.Y = FiguresDrawingVariables.node30.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node33.X = FiguresDrawingVariables.node30.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node33.Y = FiguresDrawingVariables.node30.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

                ' node34 starts 2*aha along the length from the origin. With aha = 8 and angle = 0
                ' it is (16, -hsw). node35 to node37 build the cross row from it.
                FiguresDrawingVariables.node34.X = 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node34.Y = -2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw

                FiguresDrawingVariables.node35.X = FiguresDrawingVariables.node34.X - FiguresDrawingVariables.aha * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node35.Y = FiguresDrawingVariables.node34.Y - FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node36.X = FiguresDrawingVariables.node34.X - (FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node36.Y = FiguresDrawingVariables.node34.Y - (FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node37.X = FiguresDrawingVariables.node34.X - FiguresDrawingVariables.sngB * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node37.Y = FiguresDrawingVariables.node34.Y - FiguresDrawingVariables.sngB * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

                ' node38 mirrors node34 at the other end, sngLength - 2*aha along. With sngLength
                ' = 100 and aha = 8 it is 84 along.
                FiguresDrawingVariables.node38.X = (FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Cos(FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node38.Y = -(FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha)) * Math.Sin(FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw

                FiguresDrawingVariables.node39.X = FiguresDrawingVariables.node38.X - FiguresDrawingVariables.aha * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node39.Y = FiguresDrawingVariables.node38.Y - FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node40.X = FiguresDrawingVariables.node38.X - (FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node40.Y = FiguresDrawingVariables.node38.Y - (FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

                FiguresDrawingVariables.node41.X = FiguresDrawingVariables.node38.X - FiguresDrawingVariables.sngB * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle)
                FiguresDrawingVariables.node41.Y = FiguresDrawingVariables.node38.Y - FiguresDrawingVariables.sngB * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle)

            Else

                ' The parapet-branch inset is 0.6 of hsw. Example: hsw = 20 gives parapet = 12,
                ' and parapet/3 = 4 for the inner points below.
                Dim parapet = 0.6 * FiguresDrawingVariables.hsw

                ' Around corner node2, the offset is +parapet for both helpers. node26 and node34
                ' are the inputs to node22, so they must precede it.
                FiguresDrawingVariables.node26 = MirrorNodeAlongb(FiguresDrawingVariables.node2, parapet)
                FiguresDrawingVariables.node34 = MirrorNodeAlongl(FiguresDrawingVariables.node2, parapet)

                ' node22 combines the node2→node5 and node2→node6 slopes with node26 and node34,
                ' giving the inset point for the node2 corner.
                FiguresDrawingVariables.node22 = IntersectionPoint(slope(FiguresDrawingVariables.node2, FiguresDrawingVariables.node5), slope(FiguresDrawingVariables.node2, FiguresDrawingVariables.node6), FiguresDrawingVariables.node26, FiguresDrawingVariables.node34)

                ' Corner node6 uses -parapet with MirrorNodeAlongb and +parapet with
                ' MirrorNodeAlongl. These signs differ per corner, so copying a corner block needs
                ' its signs checked.
                FiguresDrawingVariables.node30 = MirrorNodeAlongb(FiguresDrawingVariables.node6, -parapet)
                FiguresDrawingVariables.node37 = MirrorNodeAlongl(FiguresDrawingVariables.node6, parapet)

                ' node24 is built from node30 and node37, just above. The slope arguments here are
                ' node2→node5 and node6→node2.
                FiguresDrawingVariables.node24 = IntersectionPoint(slope(FiguresDrawingVariables.node2, FiguresDrawingVariables.node5), slope(FiguresDrawingVariables.node6, FiguresDrawingVariables.node2), FiguresDrawingVariables.node30, FiguresDrawingVariables.node37)

                ' Corner node7 uses -parapet with both helpers.
                FiguresDrawingVariables.node33 = MirrorNodeAlongb(FiguresDrawingVariables.node7, -parapet)
                FiguresDrawingVariables.node41 = MirrorNodeAlongl(FiguresDrawingVariables.node7, -parapet)

                ' node25 takes the slopes node5→node2 and node6→node2 with node33 and node41.
                FiguresDrawingVariables.node25 = IntersectionPoint(slope(FiguresDrawingVariables.node5, FiguresDrawingVariables.node2), slope(FiguresDrawingVariables.node6, FiguresDrawingVariables.node2), FiguresDrawingVariables.node33, FiguresDrawingVariables.node41)


                ' Corner node5 uses +parapet with MirrorNodeAlongb and -parapet with
                ' MirrorNodeAlongl. node29 and node38 feed node23.
                FiguresDrawingVariables.node29 = MirrorNodeAlongb(FiguresDrawingVariables.node5, parapet)
                FiguresDrawingVariables.node38 = MirrorNodeAlongl(FiguresDrawingVariables.node5, -parapet)

                ' node23 closes the first ring of four inset corner points (node22, node24,
                ' node25, node23).
                FiguresDrawingVariables.node23 = IntersectionPoint(slope(FiguresDrawingVariables.node5, FiguresDrawingVariables.node2), slope(FiguresDrawingVariables.node2, FiguresDrawingVariables.node6), FiguresDrawingVariables.node29, FiguresDrawingVariables.node38)

                ' The second ring steps in again by parapet from each first-ring point, using the
                ' same signs as that point's corner. node22 must already be final here.
                FiguresDrawingVariables.node27 = MirrorNodeAlongb(FiguresDrawingVariables.node22, parapet)
                FiguresDrawingVariables.node35 = MirrorNodeAlongl(FiguresDrawingVariables.node22, parapet)

                FiguresDrawingVariables.node42 = IntersectionPoint(slope(FiguresDrawingVariables.node2, FiguresDrawingVariables.node5), slope(FiguresDrawingVariables.node2, FiguresDrawingVariables.node6), FiguresDrawingVariables.node27, FiguresDrawingVariables.node35)

                ' node31 and node36 are built from node24 with the node6-corner sign pattern
                ' (-parapet, +parapet).
                FiguresDrawingVariables.node31 = MirrorNodeAlongb(FiguresDrawingVariables.node24, -parapet)
                FiguresDrawingVariables.node36 = MirrorNodeAlongl(FiguresDrawingVariables.node24, parapet)


                ' node43 is the second-ring point for the node6 corner, from node31 and node36.
                FiguresDrawingVariables.node43 = IntersectionPoint(slope(FiguresDrawingVariables.node2, FiguresDrawingVariables.node5), slope(FiguresDrawingVariables.node6, FiguresDrawingVariables.node2), FiguresDrawingVariables.node31, FiguresDrawingVariables.node36)

                ' node32 and node40 are built from node25 with the node7-corner pattern (both
                ' negative).
                FiguresDrawingVariables.node32 = MirrorNodeAlongb(FiguresDrawingVariables.node25, -parapet)
                FiguresDrawingVariables.node40 = MirrorNodeAlongl(FiguresDrawingVariables.node25, -parapet)

                ' node44 is the second-ring point for the node7 corner.
                FiguresDrawingVariables.node44 = IntersectionPoint(slope(FiguresDrawingVariables.node5, FiguresDrawingVariables.node2), slope(FiguresDrawingVariables.node6, FiguresDrawingVariables.node2), FiguresDrawingVariables.node32, FiguresDrawingVariables.node40)


                ' node28 and node39 are built from node23 with the node5-corner pattern. node45
                ' then completes the second ring.
                FiguresDrawingVariables.node28 = MirrorNodeAlongb(FiguresDrawingVariables.node23, parapet)
                FiguresDrawingVariables.node39 = MirrorNodeAlongl(FiguresDrawingVariables.node23, -parapet)

                FiguresDrawingVariables.node45 = IntersectionPoint(slope(FiguresDrawingVariables.node5, FiguresDrawingVariables.node2), slope(FiguresDrawingVariables.node2, FiguresDrawingVariables.node6), FiguresDrawingVariables.node28, FiguresDrawingVariables.node39)

                ' node46 and node48 step parapet/3 from node34 and node26. With parapet = 12 that
                ' is 4, a smaller step than the rings above.
                FiguresDrawingVariables.node46 = MirrorNodeAlongb(FiguresDrawingVariables.node34, parapet / 3)
                FiguresDrawingVariables.node48 = MirrorNodeAlongl(FiguresDrawingVariables.node26, parapet / 3)

                ' node47 is found from node46 and node48 with the node5→node2 and node6→node2
                ' slopes, so both must be set first.
                FiguresDrawingVariables.node47 = IntersectionPoint(slope(FiguresDrawingVariables.node5, FiguresDrawingVariables.node2), slope(FiguresDrawingVariables.node6, FiguresDrawingVariables.node2), FiguresDrawingVariables.node46, FiguresDrawingVariables.node48)

                ' node49 is node48 moved sngB - 2*parapet. Example: sngB = 60, parapet = 12 gives
                ' 36.
                FiguresDrawingVariables.node49 = MirrorNodeAlongb(FiguresDrawingVariables.node48, FiguresDrawingVariables.sngB - (2 * parapet))

                ' node50 and node51 move node47 and node46 by sngB - 2*parapet/3. Example: 60 - 8
                ' = 52. They feed node52 and node53.
                FiguresDrawingVariables.node50 = MirrorNodeAlongb(FiguresDrawingVariables.node47, FiguresDrawingVariables.sngB - (2 * parapet / 3))
                FiguresDrawingVariables.node51 = MirrorNodeAlongb(FiguresDrawingVariables.node46, FiguresDrawingVariables.sngB - (2 * parapet / 3))

                ' Along the length, node52 and node57 use sngLength - 2*parapet while node53 to
                ' node56 use sngLength - 2*parapet/3. With sngLength = 100 and parapet = 12 these
                ' are 76 and 92.
                FiguresDrawingVariables.node52 = MirrorNodeAlongl(FiguresDrawingVariables.node51, FiguresDrawingVariables.sngLength - (2 * parapet))
                FiguresDrawingVariables.node53 = MirrorNodeAlongl(FiguresDrawingVariables.node50, FiguresDrawingVariables.sngLength - (2 * parapet / 3))
                FiguresDrawingVariables.node54 = MirrorNodeAlongl(FiguresDrawingVariables.node49, FiguresDrawingVariables.sngLength - (2 * parapet / 3))

                ' node55 to node57 take node48, node47 and node46 across the length. This is the
                ' highest node number the method writes.
                FiguresDrawingVariables.node55 = MirrorNodeAlongl(FiguresDrawingVariables.node48, FiguresDrawingVariables.sngLength - (2 * parapet / 3))
                FiguresDrawingVariables.node56 = MirrorNodeAlongl(FiguresDrawingVariables.node47, FiguresDrawingVariables.sngLength - (2 * parapet / 3))
                FiguresDrawingVariables.node57 = MirrorNodeAlongl(FiguresDrawingVariables.node46, FiguresDrawingVariables.sngLength - (2 * parapet))

            End If

        ElseIf FiguresDrawingVariables.strRoofType = "Monoslope" Then

            ' The ASCE 7-16 monoslope uses the same formulas as the 7-10 monoslope branch.
            ' Example: sngB = 80, aha = 5 gives node30 a width distance of 70, with a rise of
            ' 70*tan(sngRoofAngle).
            FiguresDrawingVariables.node26.X = -2 * FiguresDrawingVariables.aha * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node26.Y = -2 * FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw - (2 * FiguresDrawingVariables.aha * Math.Tan(FiguresDrawingVariables.sngRoofAngle))

            FiguresDrawingVariables.node30.X = -(FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node30.Y = -(FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw - (FiguresDrawingVariables.sngB - 2 * FiguresDrawingVariables.aha) * Math.Tan(FiguresDrawingVariables.sngRoofAngle)

            ' node22/node23 again use 2*aha insets. With sngLength = 80 and aha = 5, node22 is 10
            ' from node19 and node23 adds 60, ending at 70.
            FiguresDrawingVariables.node22.X = FiguresDrawingVariables.node19.X + 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node22.Y = FiguresDrawingVariables.node19.Y - 2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node23.X = FiguresDrawingVariables.node22.X + (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node23.Y = FiguresDrawingVariables.node22.Y - (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node27.X = FiguresDrawingVariables.node26.X + 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node27.Y = FiguresDrawingVariables.node26.Y - 2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node28.X = FiguresDrawingVariables.node26.X + (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node28.Y = FiguresDrawingVariables.node26.Y - (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node29.X = FiguresDrawingVariables.node26.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node29.Y = FiguresDrawingVariables.node26.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' All five nodes in this group are offsets of node30 (10, 20, 60, 70 and 80 along for
            ' sngLength = 80, aha = 5), so node30 must be computed above them.
            FiguresDrawingVariables.node24.X = FiguresDrawingVariables.node30.X + 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node24.Y = FiguresDrawingVariables.node30.Y - 2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node31.X = FiguresDrawingVariables.node30.X + 4 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node31.Y = FiguresDrawingVariables.node30.Y - 4 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node32.X = FiguresDrawingVariables.node30.X + (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node32.Y = FiguresDrawingVariables.node30.Y - (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node25.X = FiguresDrawingVariables.node30.X + (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node25.Y = FiguresDrawingVariables.node30.Y - (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node33.X = FiguresDrawingVariables.node30.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node33.Y = FiguresDrawingVariables.node30.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node34/node35 depend on base node6 and node36/node37 on base node2; neither pair
            ' reads any node computed in this branch.
            FiguresDrawingVariables.node34.X = FiguresDrawingVariables.node6.X + 4 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node34.Y = FiguresDrawingVariables.node6.Y - 4 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node35.X = FiguresDrawingVariables.node6.X + (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node35.Y = FiguresDrawingVariables.node6.Y - (FiguresDrawingVariables.sngLength - 4 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node36.X = FiguresDrawingVariables.node2.X + 2 * FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node36.Y = FiguresDrawingVariables.node2.Y - 2 * FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node37.X = FiguresDrawingVariables.node2.X + (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node37.Y = FiguresDrawingVariables.node2.Y - (FiguresDrawingVariables.sngLength - 2 * FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

        ElseIf FiguresDrawingVariables.strRoofType = "Gable" Then

            ' The ASCE 7-16 gable block repeats the ASCE 7-10 gable formulas. node22 to node24
            ' come from node19 at aha, sngLength - aha and sngLength.
            FiguresDrawingVariables.node22.X = FiguresDrawingVariables.node19.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node22.Y = FiguresDrawingVariables.node19.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node23.X = FiguresDrawingVariables.node19.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node23.Y = FiguresDrawingVariables.node19.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node24.X = FiguresDrawingVariables.node19.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node24.Y = FiguresDrawingVariables.node19.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' With sngB = 40, aha = 4, angle = 0 and tan = 0.5, node25 is at X = 0 and Y = -16*(1
            ' + 0.5) - hsw = -24 - hsw.
            FiguresDrawingVariables.node25.X = -(FiguresDrawingVariables.sngB / 2 - FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node25.Y = -(FiguresDrawingVariables.sngB / 2 - FiguresDrawingVariables.aha) * (Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) + Math.Tan(FiguresDrawingVariables.sngRoofAngle)) - FiguresDrawingVariables.hsw

            FiguresDrawingVariables.node26.X = FiguresDrawingVariables.node25.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node26.Y = FiguresDrawingVariables.node25.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node27.X = FiguresDrawingVariables.node25.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node27.Y = FiguresDrawingVariables.node25.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node28.X = FiguresDrawingVariables.node25.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node28.Y = FiguresDrawingVariables.node25.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node29.X = FiguresDrawingVariables.node9.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node29.Y = FiguresDrawingVariables.node9.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node30.X = FiguresDrawingVariables.node9.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node30.Y = FiguresDrawingVariables.node9.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node31.X = FiguresDrawingVariables.node9.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node31.Y = FiguresDrawingVariables.node9.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' node32 is at sngB/2 + aha = 24 across in that example, with the same rise 16*0.5 = 8
            ' as node25, so the two points sit at matching roof height.
            FiguresDrawingVariables.node32.X = FiguresDrawingVariables.node25.X - 2 * FiguresDrawingVariables.aha * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node32.Y = -(FiguresDrawingVariables.sngB / 2 + FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - (FiguresDrawingVariables.sngB / 2 - FiguresDrawingVariables.aha) * Math.Tan(FiguresDrawingVariables.sngRoofAngle) - FiguresDrawingVariables.hsw

            FiguresDrawingVariables.node33.X = FiguresDrawingVariables.node32.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node33.Y = FiguresDrawingVariables.node32.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node34.X = FiguresDrawingVariables.node32.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node34.Y = FiguresDrawingVariables.node32.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node35.X = FiguresDrawingVariables.node32.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node35.Y = FiguresDrawingVariables.node32.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node36.X = FiguresDrawingVariables.node21.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node36.Y = FiguresDrawingVariables.node21.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node37.X = FiguresDrawingVariables.node21.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node37.Y = FiguresDrawingVariables.node21.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node38.X = FiguresDrawingVariables.node21.X + FiguresDrawingVariables.sngLength * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node38.Y = FiguresDrawingVariables.node21.Y - FiguresDrawingVariables.sngLength * Math.Sin(FiguresDrawingVariables.angle)

            ' As in the 7-10 gable, only the aha and sngLength - aha points come from node6.
            FiguresDrawingVariables.node39.X = FiguresDrawingVariables.node6.X + FiguresDrawingVariables.aha * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node39.Y = FiguresDrawingVariables.node6.Y - FiguresDrawingVariables.aha * Math.Sin(FiguresDrawingVariables.angle)

            FiguresDrawingVariables.node40.X = FiguresDrawingVariables.node6.X + (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node40.Y = FiguresDrawingVariables.node6.Y - (FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha) * Math.Sin(FiguresDrawingVariables.angle)

        ElseIf FiguresDrawingVariables.strRoofType = "Mansard" Then

            ' The ASCE 7-16 mansard repeats the 7-10 formulas. With sngB = 60 and aha = 4, node22
            ' is 16 across and rises 16*tan(sngRoofAngle) above hsw.
            FiguresDrawingVariables.node22.X = -(FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node22.Y = -(FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * (Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) + Math.Tan(FiguresDrawingVariables.sngRoofAngle)) - FiguresDrawingVariables.hsw

            ' node23 (24 across) and node24 (36 across) sit at height hrt in that example, with no
            ' slope term.
            FiguresDrawingVariables.node23.X = -(FiguresDrawingVariables.sngB / 3 + FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node23.Y = -(FiguresDrawingVariables.sngB / 3 + FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hrt

            FiguresDrawingVariables.node24.X = -(2 * FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node24.Y = -(2 * FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hrt

            ' node25 is 44 across in that example but uses rise (sngB/3 - aha) = 16, the same as
            ' node22.
            FiguresDrawingVariables.node25.X = -(2 * FiguresDrawingVariables.sngB / 3 + FiguresDrawingVariables.aha) * Math.Cos((Math.PI / 2) - FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node25.Y = -(2 * FiguresDrawingVariables.sngB / 3 + FiguresDrawingVariables.aha) * Math.Sin((Math.PI / 2) - FiguresDrawingVariables.angle) - (FiguresDrawingVariables.sngB / 3 - FiguresDrawingVariables.aha) * Math.Tan(FiguresDrawingVariables.sngRoofAngle) - FiguresDrawingVariables.hsw

            ' The helper calls must follow node22 to node25, which are passed in as base nodes.
            FiguresDrawingVariables.node26 = MirrorNodeAlongl(FiguresDrawingVariables.node19, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node27 = MirrorNodeAlongl(FiguresDrawingVariables.node19, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node28 = MirrorNodeAlongl(FiguresDrawingVariables.node19, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node29 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node30 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node31 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node32 = MirrorNodeAlongl(FiguresDrawingVariables.node8, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node33 = MirrorNodeAlongl(FiguresDrawingVariables.node8, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)

            FiguresDrawingVariables.node34 = MirrorNodeAlongl(FiguresDrawingVariables.node23, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node35 = MirrorNodeAlongl(FiguresDrawingVariables.node23, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node36 = MirrorNodeAlongl(FiguresDrawingVariables.node23, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node37 = MirrorNodeAlongl(FiguresDrawingVariables.node24, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node38 = MirrorNodeAlongl(FiguresDrawingVariables.node24, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node39 = MirrorNodeAlongl(FiguresDrawingVariables.node24, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node40 = MirrorNodeAlongl(FiguresDrawingVariables.node10, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node41 = MirrorNodeAlongl(FiguresDrawingVariables.node10, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)

            FiguresDrawingVariables.node42 = MirrorNodeAlongl(FiguresDrawingVariables.node25, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node43 = MirrorNodeAlongl(FiguresDrawingVariables.node25, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node44 = MirrorNodeAlongl(FiguresDrawingVariables.node25, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node45 = MirrorNodeAlongl(FiguresDrawingVariables.node21, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node46 = MirrorNodeAlongl(FiguresDrawingVariables.node21, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node47 = MirrorNodeAlongl(FiguresDrawingVariables.node21, FiguresDrawingVariables.sngLength)

            FiguresDrawingVariables.node48 = MirrorNodeAlongl(FiguresDrawingVariables.node6, FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node49 = MirrorNodeAlongl(FiguresDrawingVariables.node6, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)

        ElseIf FiguresDrawingVariables.strRoofType = "Hip" Then

            ' The ASCE 7-16 hip block repeats the 7-10 hip formulas line for line, including the
            ' node8 overwrite and the 40° switch for node43.
            Dim sngQuarterLength = FiguresDrawingVariables.sngLength / 4

            FiguresDrawingVariables.node26 = MirrorNodeAlongl(FiguresDrawingVariables.node19, FiguresDrawingVariables.sngLength)
            FiguresDrawingVariables.node27 = MirrorNodeAlongl(FiguresDrawingVariables.node21, FiguresDrawingVariables.sngLength)
            FiguresDrawingVariables.node28 = MirrorNodeAlongl(FiguresDrawingVariables.node6, FiguresDrawingVariables.sngLength - FiguresDrawingVariables.aha)
            FiguresDrawingVariables.node29 = MirrorNodeAlongl(FiguresDrawingVariables.node6, FiguresDrawingVariables.aha)

            ' With sngB = 40, sngLength = 80 and angle = 0, node8.X = 0 + 10*1 = 10 and node8.Y =
            ' -10 - sngHeight.
            FiguresDrawingVariables.node8.X = -FiguresDrawingVariables.sngB / 4 * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle) + sngQuarterLength / 2 * Math.Cos(FiguresDrawingVariables.angle)
            FiguresDrawingVariables.node8.Y = -FiguresDrawingVariables.sngB / 4 * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.sngHeight - Math.Sin(FiguresDrawingVariables.angle) * sngQuarterLength / 2

            ' For sngLength = 80, sngB = 40, aha = 4, node22's length step is 2*4*20/40 = 4.
            FiguresDrawingVariables.node22.X = -FiguresDrawingVariables.aha * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle) + Math.Cos(FiguresDrawingVariables.angle) * (2 * FiguresDrawingVariables.aha * sngQuarterLength / FiguresDrawingVariables.sngB)
            FiguresDrawingVariables.node22.Y = -FiguresDrawingVariables.aha * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw - (FiguresDrawingVariables.aha * Math.Tan(FiguresDrawingVariables.sngRoofAngle)) - (2 * FiguresDrawingVariables.aha * sngQuarterLength / FiguresDrawingVariables.sngB) * Math.Sin(FiguresDrawingVariables.angle)

            ' With the same numbers, node24 is 36 across, and hrt - hsw = 8 gives a rise of 4*8/20
            ' = 1.6.
            FiguresDrawingVariables.node24.X = -(FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle) + sngQuarterLength * Math.Cos(FiguresDrawingVariables.angle) * FiguresDrawingVariables.aha / (FiguresDrawingVariables.sngB / 2)
            FiguresDrawingVariables.node24.Y = -(FiguresDrawingVariables.sngB - FiguresDrawingVariables.aha) * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw - FiguresDrawingVariables.aha * (FiguresDrawingVariables.hrt - FiguresDrawingVariables.hsw) / (FiguresDrawingVariables.sngB / 2) - (sngQuarterLength * Math.Sin(FiguresDrawingVariables.angle) * FiguresDrawingVariables.aha / (FiguresDrawingVariables.sngB / 2))

            FiguresDrawingVariables.node38 = MirrorNodeAlongb(FiguresDrawingVariables.node22, FiguresDrawingVariables.aha)

            ' dcoslope and dcoslope2 are recomputed here from the current node9 and node2. The
            ' 7-10 values were locals of the other branch and are not reused.
            Dim dcoslope = (FiguresDrawingVariables.node9.Y - (-FiguresDrawingVariables.sngB / 2 * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw)) / (FiguresDrawingVariables.node9.X + FiguresDrawingVariables.sngB / 2 * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle))
            Dim dcoslope2 As Double = (FiguresDrawingVariables.node9.Y - FiguresDrawingVariables.node2.Y) / (FiguresDrawingVariables.node9.X - FiguresDrawingVariables.node2.X)

            Dim node9Base As New PointF(-FiguresDrawingVariables.sngB / 2 * Math.Cos(Math.PI / 2 - FiguresDrawingVariables.angle), -FiguresDrawingVariables.sngB / 2 * Math.Sin(Math.PI / 2 - FiguresDrawingVariables.angle) - FiguresDrawingVariables.hsw)

            Dim node7Base As PointF = MirrorNodeAlongl(node9Base, FiguresDrawingVariables.sngLength)

            ' node39 is the same two-line intersection as in the 7-10 hip block, with the same
            ' zero denominator when the slopes are equal.
            FiguresDrawingVariables.node39.X = (dcoslope * FiguresDrawingVariables.node9.X - dcoslope2 * FiguresDrawingVariables.node19.X + FiguresDrawingVariables.node19.Y - FiguresDrawingVariables.node9.Y) / (dcoslope - dcoslope2)
            FiguresDrawingVariables.node39.Y = (FiguresDrawingVariables.node39.X - FiguresDrawingVariables.node9.X) * dcoslope + FiguresDrawingVariables.node9.Y

            FiguresDrawingVariables.node40 = MirrorNodeAlongb(FiguresDrawingVariables.node38, FiguresDrawingVariables.sngB - (4 * FiguresDrawingVariables.aha))

            ' With sngLength = 80, sngB = 40 and aha = 4, node23 and node25 are 80 - 8 = 72 along
            ' from node22 and node24.
            FiguresDrawingVariables.node23 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * FiguresDrawingVariables.sngB)))
            FiguresDrawingVariables.node25 = MirrorNodeAlongl(FiguresDrawingVariables.node24, FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * FiguresDrawingVariables.sngB)))

            FiguresDrawingVariables.node30 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.aha)

            ' node31's distance again takes one more aha off and uses MainDataVariables.B in the
            ' ratio. With B = 40 that is 80 - 8 - 4 = 68.
            FiguresDrawingVariables.node31 = MirrorNodeAlongl(FiguresDrawingVariables.node22, FiguresDrawingVariables.sngLength - (2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * MainDataVariables.B)) - FiguresDrawingVariables.aha)

            ' Same sign rule as the 7-10 block: -0.8 when B is at least L, otherwise 0.8.
            Dim offcst As Double
            If MainDataVariables.B >= (MainDataVariables.L) Then
                offcst = -0.8
            Else
                offcst = 0.8
            End If

            ' node32 moves from node30 along the node9→node2 slope by offcst times the
            ' node22-to-node9 distance. node33 then needs node32 and node31.
            FiguresDrawingVariables.node32 = getoffsetpoint(FiguresDrawingVariables.node30, slope(FiguresDrawingVariables.node9, FiguresDrawingVariables.node2), Math.Sqrt((FiguresDrawingVariables.node22.X - FiguresDrawingVariables.node9.X) ^ 2 + (FiguresDrawingVariables.node22.Y - FiguresDrawingVariables.node9.Y) ^ 2) * offcst)
            FiguresDrawingVariables.node33 = IntersectionPoint(slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node9), slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node5), FiguresDrawingVariables.node32, FiguresDrawingVariables.node31)
            FiguresDrawingVariables.node34 = MirrorNodeAlongb(FiguresDrawingVariables.node30, FiguresDrawingVariables.sngB - (2 * FiguresDrawingVariables.aha))
            FiguresDrawingVariables.node35 = MirrorNodeAlongb(FiguresDrawingVariables.node31, FiguresDrawingVariables.sngB - (2 * FiguresDrawingVariables.aha))

            ' node36 keeps the fixed +0.8 factor over the node24-to-node9 distance, whatever
            ' offcst is.
            FiguresDrawingVariables.node36 = getoffsetpoint(FiguresDrawingVariables.node34, (FiguresDrawingVariables.node9.Y - FiguresDrawingVariables.node6.Y) / (FiguresDrawingVariables.node9.X - FiguresDrawingVariables.node6.X), Math.Sqrt((FiguresDrawingVariables.node24.X - FiguresDrawingVariables.node9.X) ^ 2 + (FiguresDrawingVariables.node24.Y - FiguresDrawingVariables.node9.Y) ^ 2) * 0.8)
            FiguresDrawingVariables.node37 = IntersectionPoint(slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node9), slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node7), FiguresDrawingVariables.node36, FiguresDrawingVariables.node35)

            ' The 2.2 factor gives 80 - 1.1*4*80/40 = 71.2 for node41 and node42, just short of
            ' node23's 72.
            FiguresDrawingVariables.node41 = MirrorNodeAlongl(FiguresDrawingVariables.node38, FiguresDrawingVariables.sngLength - (2.2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * FiguresDrawingVariables.sngB)))
            FiguresDrawingVariables.node42 = MirrorNodeAlongl(FiguresDrawingVariables.node40, FiguresDrawingVariables.sngLength - (2.2 * FiguresDrawingVariables.aha * FiguresDrawingVariables.sngLength / (2 * FiguresDrawingVariables.sngB)))

            ' Above 40° node43 takes node12's value. Otherwise it needs node42, node12 and
            ' node7Base from above.
            If FiguresDrawingVariables.sngRoofAngle > (40 * Math.PI / 180) Then
                FiguresDrawingVariables.node43 = FiguresDrawingVariables.node12
            Else
                FiguresDrawingVariables.node43 = IntersectionPoint(slope(FiguresDrawingVariables.node12, FiguresDrawingVariables.node7), slope(FiguresDrawingVariables.node12, node7Base), FiguresDrawingVariables.node42, FiguresDrawingVariables.node12)
            End If

        End If

    End Sub


End Class
