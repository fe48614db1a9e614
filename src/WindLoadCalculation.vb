''' <summary>
''' The calculation behind wfMain's Calculate button: reads the inputs, works out the topographic
''' factors, brackets the inputs on the database's key lists (DataChecker.DataBaseCheck), takes
''' every result from the interpolated tables (cWAInterpolatedPressure) and shows them
''' (LabelsSampleOutput.LabelsOutputAll). Where the code names a quantity but not its formula the
''' comment at the routine says where the formula comes from.
''' </summary>
Public Module WindLoadCalculation
    ' Figure 27.4-1 (MWFRS external pressure coefficients) behind the wall table's columns
    ' -half, -1, -2 (L/B = 0.5, 1, 2): windward Cp = 0.8, leeward Cp = -0.5, -0.5, -0.3, side wall
    ' Cp = -0.7. The tabulated net wall pressure is p_h = q_h G (0.8 + |Cp leeward|), so the
    ' leeward and side pressures are the factors |Cp| / (0.8 + |Cp leeward|) times p_h, as
    ' pdfReportText.MWFRSCalculations.vb prints them (P_Leeward = factor * P_hNet). Between
    ' L/B = 1 and 2 they are interpolated as that report text says.
    Private ReadOnly LeewardFactorByLB As Single() = {0.5 / 1.3, 0.5 / 1.3, 0.3 / 1.1}
    Private ReadOnly SideFactorByLB As Single() = {0.7 / 1.3, 0.7 / 1.3, 0.7 / 1.1}
    ' Gust factor of a rigid building (Section 26.9) and the internal pressure coefficient of an
    ' enclosed building, GCpi = +/-0.18 (Table 26.11-1).
    Private Const G As Single = 0.85F
    Private Const GCpi As Single = 0.18F
    ' C&C: row 0 of the tables (Cases 1) is Load Case 1, the negative pressures, and row 1 the
    ' positive ones: Overhang_Gable_CC.Designer.vb puts arrCCPCase1 beside "Zone 4 (-)" and
    ' arrCCPCase2 beside "Zone 4 (+)".
    Private Const NegativeCase As Integer = 0
    Private Const PositiveCase As Integer = 1

    ''' <summary>
    ''' Runs the whole calculation for the inputs in wfMain and fills its result labels.
    ''' </summary>
    Public Sub Calculate()
        ReadInput.ReadAll()
        CalculateMeanRoofHeight()
        blnThereIsParapet = wfMain.ChckBxParapetHeight.Checked
        blnThereIsSSW = wfMain.ChckBxOverhang.Checked
        CalculateKzt()
        DataChecker.DataBaseCheck()
        CalculateMWFRS()
        CalculateCC()
        FiguresDrawingVariables.strRoofType = RFType
        LabelsSampleOutput.LabelsOutputAll()
    End Sub

    ''' <summary>
    ''' Kzt of walls, roof, parapet and overhang: typed in, or Kzt = (1 + K1 K2 K3)^2 of Figure
    ''' 26.8-1 with K1 = K1/(H/Lh) * H/Lh, K2 = 1 - |x|/(mu Lh), K3 = 1/e^(gamma z/Lh), exactly as
    ''' WriteKztCalcs (pdfReportText.FactorsAndLevels.vb) prints them: walls at z = 0.33h, roof at
    ''' z = h and the parapet at z = hp. The overhang takes the roof's.
    ''' </summary>
    Private Sub CalculateKzt()
        If wfMain.ChckBxKztUserDefined.Checked Then
            KztWall = CSng(Val(wfMain.TxtBxKztWall.Text))
            KztRoof = CSng(Val(wfMain.TxtBxKztRoof.Text))
            KztParapet = CSng(Val(wfMain.TxtBxKztParapet.Text))
        Else
            Dim factors As Single() = ExtractData.ExtractKztVariables()
            K1Table = factors(0)
            row = factors(1)
            mu = factors(2)
            KztHLhRatio = KztH / KztLh
            K1 = K1Table * KztHLhRatio
            K2 = 1 - Math.Abs(Kztx) / (mu * KztLh)
            KztzWall = 0.33F * h
            KztzRoof = h
            K3Wall = CSng(1 / Math.Exp(row * KztzWall / KztLh))
            K3Roof = CSng(1 / Math.Exp(row * KztzRoof / KztLh))
            K3Parapet = CSng(1 / Math.Exp(row * Parapetheight / KztLh))
            KztWall = (1 + K1 * K2 * K3Wall) ^ 2
            KztRoof = (1 + K1 * K2 * K3Roof) ^ 2
            KztParapet = (1 + K1 * K2 * K3Parapet) ^ 2
        End If
        KztOverhang = KztRoof
    End Sub

    ''' <summary>
    ''' MWFRS by the tabulated method (Table 27.6-1/27.6-2 of 7-10, 27.5-1/27.5-2 of 7-16).
    ''' </summary>
    Private Sub CalculateMWFRS()
        Dim atH As cWAInterpolatedPressure = AtHeight(h, hLower, hUpper)
        ' Walls: rows p_h and p_0, columns L/B = 0.5, 1, 2, times Kzt at 0.33h. Index 0 of the
        ' L/B arrays is the longitudinal direction, index 1 (B/L) the transverse ("R") one.
        Dim walls As Single(,) = atH.GetWallPressureArray()
        Dim ph As Single() = MathHelpers.FactorizeArray(MathHelpers.RowFromMatrix(0, walls), KztWall, 1, 1)
        Dim p0 As Single() = MathHelpers.FactorizeArray(MathHelpers.RowFromMatrix(1, walls), KztWall, 1, 1)
        MWFRSPLeewardFactor = {AtLBRatio(LeewardFactorByLB, 0), AtLBRatio(LeewardFactorByLB, 1)}
        MWFRSPSideFactor = {AtLBRatio(SideFactorByLB, 0), AtLBRatio(SideFactorByLB, 1)}
        ' q_h G from the L/B = 1 column, p_h = q_h G (0.8 + 0.5).
        Dim qhG As Single = walls(0, 1) / 1.3F
        MWFRSPhNet = AtLBRatio(ph, 0)
        MWFRSP0Net = AtLBRatio(p0, 0)
        MWFRSPLeeward = MWFRSPLeewardFactor(0) * MWFRSPhNet
        MWFRSPSide = MWFRSPSideFactor(0) * MWFRSPhNet
        MWFRSPhWindward = MWFRSPhNet - MWFRSPLeeward
        MWFRSP0Windward = MWFRSP0Net - MWFRSPLeeward
        ' Internal pressure q_h (GCpi), shown as +/-.
        MWFRSPInternal = qhG * KztWall * GCpi / G
        MWFRSPhNetR = AtLBRatio(ph, 1)
        MWFRSP0NetR = AtLBRatio(p0, 1)
        MWFRSPLeewardR = MWFRSPLeewardFactor(1) * MWFRSPhNetR
        MWFRSPSideR = MWFRSPSideFactor(1) * MWFRSPhNetR
        MWFRSPhWindwardR = MWFRSPhNetR - MWFRSPLeewardR
        MWFRSP0WindwardR = MWFRSP0NetR - MWFRSPLeewardR
        MWFRSPInternalR = MWFRSPInternal

        ' Roof: the exposure C table times the exposure adjustment factor and Kzt at h.
        Dim roof As Single(,) = atH.GetRoofPressureArray()
        EAF = atH.GetEAFValue()
        arrMWFRSPRfCase1 = MathHelpers.FactorizeArray(MathHelpers.RowFromMatrix(0, roof), EAF, KztRoof, 1)
        arrMWFRSPRfCase2 = MathHelpers.FactorizeArray(MathHelpers.RowFromMatrix(1, roof), EAF, KztRoof, 1)

        ' Parapet: 2.25 times the wall pressure p_h for L/B = 1 at the top of the parapet (the
        ' tabulated method's parapet rule; hence the L/B of 1 beside it), split between the
        ' windward and leeward parapet as their GCpn = +1.5 and -1.0 (Section 27.4.5).
        Dim parapetWalls As Single(,) = AtParapetHeight(Function(p) p.GetWallPressureArray())
        MWFRSPParapetTotal = 2.25F * parapetWalls(0, 1) * KztParapet
        MWFRSPParapetWindward = MWFRSPParapetTotal * 1.5F / 2.5F
        MWFRSPParapetLeeward = -MWFRSPParapetTotal * 1.0F / 2.5F

        ' Overhang: the roof pressure of its zone combined with the positive pressure on the
        ' soffit, Cp = 0.8 (Section 27.4.4), both load cases.
        Dim soffit As Single = 0.8F * qhG * KztOverhang
        MWFRSPOverhangZ1 = {arrMWFRSPRfCase1(0) - soffit, arrMWFRSPRfCase2(0) - soffit}
        MWFRSPOverhangZ3 = {arrMWFRSPRfCase1(2) - soffit, arrMWFRSPRfCase2(2) - soffit}
    End Sub

    ''' <summary>
    ''' Components and cladding. ASCE 7-10, and under 7-16 Monoslope and Flat with h over 60, use
    ''' the five zones 1-5 (Chapter 30 Part 4: exposure C table times EAF and Kzt; the table of
    ''' CC_Part4 above 60 ft); the other 7-16 roofs use Chapter 30 Part 2 (p_net30 times lambda and
    ''' Kzt) with the zones of CCPart2RoofZoneAreas followed by walls 4 and 5, the orders
    ''' LabelsSampleOutput reads.
    ''' </summary>
    Private Sub CalculateCC()
        Dim fiveZones As Boolean = Code = "ASCE 7-10" OrElse RFType = "Monoslope" OrElse (RFType = "Flat" AndAlso h > 60)
        Dim zones As String() = CCZoneNames(fiveZones)
        Dim wallZones As Integer = CCPart2WallZoneAreas.Length

        Dim cc As Single()() = CCPressures(fiveZones, AtHeight(h, hLower, hUpper), KztRoof, KztWall)
        arrCCPCase1 = cc(0)
        arrCCPCase2 = cc(1)

        ' Parapet (Section 30.9): load case A puts the positive wall pressure (zones 4, 5) on the
        ' windward parapet's front and the negative roof edge pressure (zones 2, 3) on its back;
        ' load case B the positive and negative wall pressures on the leeward parapet. All at the
        ' top of the parapet with its Kzt. CCPParapetC1 is the negative roof row, zone by zone.
        Dim pp As Single()() = AtParapetHeight(Function(p) CCPressures(fiveZones, p, KztParapet, KztParapet))
        Dim neg As Single() = pp(NegativeCase), pos As Single() = pp(PositiveCase)
        CCPParapetCAWindward = {pos(Zone(zones, "4")), pos(Zone(zones, "5"))}
        CCPParapetCALeeward = {neg(Zone(zones, "2")), neg(Zone(zones, "3"))}
        CCPParapetCBWindward = {pos(Zone(zones, "4")), pos(Zone(zones, "5"))}
        CCPParapetCBLeeward = {neg(Zone(zones, "4")), neg(Zone(zones, "5"))}
        CCPParapetC1 = neg.Take(zones.Length - wallZones).ToArray()

        ' Overhang, as the overhang windows of the code take it from the C&C rows
        ' (Overhang_Gable_CC.vb): roof zones 2 and 3, zone 3 times 1.15; the soffit takes the
        ' wall zones 4 and 5.
        CCPOverhangPovhZ2 = {arrCCPCase1(Zone(zones, "2")), arrCCPCase2(Zone(zones, "2"))}
        CCPOverhangPovhZ3 = {1.15F * arrCCPCase1(Zone(zones, "3")), 1.15F * arrCCPCase2(Zone(zones, "3"))}
        CCPOverhangPsZ4 = {arrCCPCase1(Zone(zones, "4")), arrCCPCase2(Zone(zones, "4"))}
        CCPOverhangPsZ5 = {arrCCPCase1(Zone(zones, "5")), arrCCPCase2(Zone(zones, "5"))}
    End Sub

    ''' <summary>The C&amp;C zone names in the order of the result arrays.</summary>
    Private Function CCZoneNames(fiveZones As Boolean) As String()
        If fiveZones Then Return {"1", "2", "3", "4", "5"}
        Return CCPart2RoofZoneAreas.Concat(CCPart2WallZoneAreas.Select(Function(z) CStr(z))).ToArray()
    End Function

    ''' <summary>Index of a zone; zones 2 and 3 fall back to 2e and 3e where the roof splits them.</summary>
    Private Function Zone(zones As String(), name As String) As Integer
        Dim i As Integer = Array.IndexOf(zones, name)
        If i < 0 Then i = Array.IndexOf(zones, name & "e")
        Return i
    End Function

    ''' <summary>
    ''' Both load cases of the C&amp;C pressures at the height of p, roof zones times kztRoofZones
    ''' and wall zones times kztWallZones.
    ''' </summary>
    Private Function CCPressures(fiveZones As Boolean, p As cWAInterpolatedPressure, kztRoofZones As Single, kztWallZones As Single) As Single()()
        Dim table As Single(,)
        Dim factor As Single
        Dim wallZones As Integer
        If fiveZones Then
            table = If(p.Height <= 60, p.GetCCPressureArray(), p.GetCCPart4Array())
            factor = p.GetEAFValue()
            wallZones = 2
        Else
            factor = p.GetLambdaValue()
            Dim part2 As New cWAInterpolatedPressure(p.Height, p.HeightLower, p.HeightUpper, RFAngle, RFAngleLowerExtra, RFAngleUpperExtra,
                                                     V, VLowerExtra, VUpperExtra, EWA, WALower, WAUpper)
            Dim roof As Single(,) = part2.GetCCPart2Array()
            Dim walls As Single(,) = part2.GetCCPart2WallArray()
            wallZones = walls.GetLength(1)
            ReDim table(1, roof.GetLength(1) + wallZones - 1)
            For r = 0 To 1
                For c = 0 To table.GetLength(1) - 1
                    table(r, c) = If(c < roof.GetLength(1), roof(r, c), walls(r, c - roof.GetLength(1)))
                Next
            Next
        End If
        Dim n As Integer = table.GetLength(1)
        Dim factors As Single() = Enumerable.Repeat(factor, n).ToArray()
        Dim kzt As Single() = Enumerable.Range(0, n).Select(Function(c) If(c < n - wallZones, kztRoofZones, kztWallZones)).ToArray()
        Return {MathHelpers.FactorizeArraybyArray(MathHelpers.RowFromMatrix(0, table), factors, kzt),
                MathHelpers.FactorizeArraybyArray(MathHelpers.RowFromMatrix(1, table), factors, kzt)}
    End Function

    Private Function AtHeight(height As Single, lower As Single, upper As Single) As cWAInterpolatedPressure
        Return New cWAInterpolatedPressure(height, lower, upper, RFAngle, RFAngleLower, RFAngleUpper,
                                           V, VLower, VUpper, EWA, WALower, WAUpper)
    End Function

    ''' <summary>
    ''' Evaluates at the parapet height. The Get methods branch on inthExists, so the parapet
    ''' height's own flag from DataBaseCheck stands in for it meanwhile.
    ''' </summary>
    Private Function AtParapetHeight(Of T)(getter As Func(Of cWAInterpolatedPressure, T)) As T
        Dim heightFlag As Integer = inthExists
        inthExists = intParapetHeightExists
        Try
            Return getter(AtHeight(Parapetheight, ParapetheightLower, ParapetheightUpper))
        Finally
            inthExists = heightFlag
        End Try
    End Function

    ''' <summary>
    ''' A value given at L/B = 0.5, 1 and 2 (arrLBDBAvailableValues), taken at LBRatioArr(i) between
    ''' the bounds DataBaseCheck found (LBRatioLowerArr/UpperArr); outside them the end value.
    ''' </summary>
    Private Function AtLBRatio(byLB As Single(), i As Integer) As Single
        Dim lower As Integer = Array.IndexOf(arrLBDBAvailableValues, LBRatioLowerArr(i))
        Dim upper As Integer = Array.IndexOf(arrLBDBAvailableValues, LBRatioUpperArr(i))
        If lower = upper Then Return byLB(lower)
        Return MathHelpers.LinearInterpolate(LBRatioLowerArr(i), LBRatioUpperArr(i), byLB(lower), byLB(upper), LBRatioArr(i))
    End Function
End Module
