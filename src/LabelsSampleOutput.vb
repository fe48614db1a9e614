''' <summary>
''' Copies wind-load results already stored in MainDataVariables into the controls of wfMain,
''' rounding numbers for display and choosing which labels, tables and buttons apply.
''' LabelsOutputAll is the entry point: it sets which C&amp;C roof tables are visible, then writes
''' the MWFRS pressures, then the roof, Kzt, parapet and overhang values. The branches depend on
''' MainDataVariables.Code, MainDataVariables.h, MainDataVariables.RFType and
''' FiguresDrawingVariables.strRoofType, all of which must be set by the calculation before these
''' routines run. Nothing is computed or stored here; the routines only read that shared state and
''' write control properties.
''' </summary>
Public Module LabelsSampleOutput
    ''' <summary>
    ''' Fills two parallel groups of MWFRS labels and then repeats both into the _wtht labels. The
    ''' unsuffixed results go to the first group, and the R-suffixed results go to the labels ending
    ''' in 2. Each value is rounded to one decimal with MidpointRounding.AwayFromZero, so 12.25
    ''' shows as 12.3 and -12.25 as -12.3, where the default to-even rounding would give 12.2. The
    ''' Double result is assigned straight to Text and relies on implicit conversion to String.
    ''' </summary>
    Public Sub WriteMWFRSResultstoLabels()
        'MWFRS Analysis labels
        wfMain.lbl_ph.Text = Math.Round(MainDataVariables.MWFRSPhNet, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p0.Text = Math.Round(MainDataVariables.MWFRSP0Net, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_w.Text = Math.Round(MainDataVariables.MWFRSPhWindward, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p0_w.Text = Math.Round(MainDataVariables.MWFRSP0Windward, 1, MidpointRounding.AwayFromZero)
        ' The leeward and side values get a literal "- " prefix. The sign is added as text rather
        ' than by negating the number, so the digits shown are the stored value as rounded.
        wfMain.lbl_ph_l.Text = "- " & Math.Round(MainDataVariables.MWFRSPLeeward, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_s.Text = "- " & Math.Round(MainDataVariables.MWFRSPSide, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_Internal.Text = Math.Round(MainDataVariables.MWFRSPInternal, 1, MidpointRounding.AwayFromZero)

        ' The second group reads the R-suffixed fields, with the same one-decimal rounding and the
        ' same "- " prefix on leeward and side.
        wfMain.lbl_ph2.Text = Math.Round(MainDataVariables.MWFRSPhNetR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p02.Text = Math.Round(MainDataVariables.MWFRSP0NetR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_w2.Text = Math.Round(MainDataVariables.MWFRSPhWindwardR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p0_w2.Text = Math.Round(MainDataVariables.MWFRSP0WindwardR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_l2.Text = "- " & Math.Round(MainDataVariables.MWFRSPLeewardR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_s2.Text = "- " & Math.Round(MainDataVariables.MWFRSPSideR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_Internal2.Text = Math.Round(MainDataVariables.MWFRSPInternalR, 1, MidpointRounding.AwayFromZero)

        ' These are the same unsuffixed values as the first group, written again to the _wtht
        ' labels. This set has no internal-pressure label, so MWFRSPInternal appears only once.
        wfMain.lbl_ph_wtht.Text = Math.Round(MainDataVariables.MWFRSPhNet, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p0_wtht.Text = Math.Round(MainDataVariables.MWFRSP0Net, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_w_wtht.Text = Math.Round(MainDataVariables.MWFRSPhWindward, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p0_w_wtht.Text = Math.Round(MainDataVariables.MWFRSP0Windward, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_l_wtht.Text = "- " & Math.Round(MainDataVariables.MWFRSPLeeward, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_s_wtht.Text = "- " & Math.Round(MainDataVariables.MWFRSPSide, 1, MidpointRounding.AwayFromZero)

        ' The R-suffixed values are copied again, matching the second group but without
        ' MWFRSPInternalR.
        wfMain.lbl_ph_wtht2.Text = Math.Round(MainDataVariables.MWFRSPhNetR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p0_wtht2.Text = Math.Round(MainDataVariables.MWFRSP0NetR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_w_wtht2.Text = Math.Round(MainDataVariables.MWFRSPhWindwardR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p0_w_wtht2.Text = Math.Round(MainDataVariables.MWFRSP0WindwardR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_l_wtht2.Text = "- " & Math.Round(MainDataVariables.MWFRSPLeewardR, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_ph_s_wtht2.Text = "- " & Math.Round(MainDataVariables.MWFRSPSideR, 1, MidpointRounding.AwayFromZero)
    End Sub
    ''' <summary>
    ''' Writes every result outside the MWFRS pressure groups. That covers roof load-case values,
    ''' Kzt factors, parapet and overhang pressures, and the C&amp;C zone values, whose label set
    ''' depends on the code edition and roof type. It also resets and then overrides the visibility
    ''' of the parapet and overhang C&amp;C panels. None of the controls it toggles are touched by
    ''' ShowResultsTables, so it only needs the stored results to be final.
    ''' </summary>
    Public Sub WriteResultstoLabels()
        ' Wall Kzt is shown here to four decimals, so 1.23456 becomes 1.2346, while the C&C copy
        ' further down uses three decimals.
        wfMain.lblKzt_walls.Text = Math.Round(MainDataVariables.KztWall, 4, MidpointRounding.AwayFromZero)
        ' Load cases 1 and 2 fill zones 1 to 5 from indexes 0 to 4, unrounded, each passed through
        ' DataChecker.NulNumtoNA. Both arrays need at least five elements, or indexing throws
        ' IndexOutOfRangeException.
        wfMain.lblLC1_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase1(0))
        wfMain.lblLC1_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase1(1))
        wfMain.lblLC1_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase1(2))
        wfMain.lblLC1_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase1(3))
        wfMain.lblLC1_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase1(4))
        wfMain.lblLC2_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase2(0))
        wfMain.lblLC2_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase2(1))
        wfMain.lblLC2_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase2(2))
        wfMain.lblLC2_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase2(3))
        wfMain.lblLC2_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrMWFRSPRfCase2(4))

        ' Roof Kzt is shown to three decimals, so 1.23456 becomes 1.235.
        wfMain.lblKzt_roofs.Text = Math.Round(MainDataVariables.KztRoof, 3, MidpointRounding.AwayFromZero)

        wfMain.lblEAF_MWFRS_Roof.Text = Math.Round(MainDataVariables.EAF, 1, MidpointRounding.AwayFromZero)

        ' This label always shows the constant 1.0 after rounding, which converts to the text "1".
        wfMain.lbl_LB_p.Text = Math.Round(1.0, 1, MidpointRounding.AwayFromZero)
        ' Parapet total, windward and leeward pressures are shown at one decimal without
        ' DataChecker.NulNumtoNA, unlike the overhang values below.
        wfMain.lbl_p_p.Text = Math.Round(MainDataVariables.MWFRSPParapetTotal, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p_pw.Text = Math.Round(MainDataVariables.MWFRSPParapetWindward, 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_p_pl.Text = Math.Round(MainDataVariables.MWFRSPParapetLeeward, 1, MidpointRounding.AwayFromZero)
        wfMain.lblKzt_parapets.Text = Math.Round(MainDataVariables.KztParapet, 3, MidpointRounding.AwayFromZero)

        ' The MWFRS overhang choice reads MainDataVariables.RFType, whereas the C&C branches below
        ' read FiguresDrawingVariables.strRoofType. If the two names differ, the two sections
        ' follow different roof types. Only element 0 of each MWFRS overhang array is used.
        If MainDataVariables.RFType = "Hip" Then
            ' For Hip, both the length and width labels show zone 1 element 0. The value is
            ' rounded to one decimal, then converted through String to Single before
            ' DataChecker.NulNumtoNA receives it.
            wfMain.lblp_ovh_1.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.MWFRSPOverhangZ1(0), 1, MidpointRounding.AwayFromZero))))
            wfMain.lblp_ovh_3.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.MWFRSPOverhangZ1(0), 1, MidpointRounding.AwayFromZero))))
            wfMain.rtbOvh_L.Text = "Overhang along length L (Zone 1):"
            wfMain.rtbOvh_B.Text = "Overhang along width B (Zone 1):"
        ElseIf MainDataVariables.RFType = "Flat" Then
            ' For Flat, both labels use zone 3 element 0, and both headings name Zone 3 to match.
            wfMain.lblp_ovh_1.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.MWFRSPOverhangZ3(0), 1, MidpointRounding.AwayFromZero))))
            wfMain.lblp_ovh_3.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.MWFRSPOverhangZ3(0), 1, MidpointRounding.AwayFromZero))))
            wfMain.rtbOvh_L.Text = "Overhang along length L (Zone 3):"
            wfMain.rtbOvh_B.Text = "Overhang along width B (Zone 3):"
        Else
            ' Any other RFType value, including one not tested above, shows zone 1 along L and
            ' zone 3 along B, and the headings are set to say so.
            wfMain.lblp_ovh_1.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.MWFRSPOverhangZ1(0), 1, MidpointRounding.AwayFromZero))))
            wfMain.lblp_ovh_3.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.MWFRSPOverhangZ3(0), 1, MidpointRounding.AwayFromZero))))
            wfMain.rtbOvh_L.Text = "Overhang along length L (Zone 1):"
            wfMain.rtbOvh_B.Text = "Overhang along width B (Zone 3):"
        End If

        'C&C labels
        If MainDataVariables.Code = "ASCE 7-10" Then
            ' ASCE 7-10 uses the five-zone labels for every roof type. If Code matches neither
            ' edition string, no C&C roof label is written and the labels keep their earlier text.
            wfMain.lbl_CC_LC1_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(0))
            wfMain.lbl_CC_LC1_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(1))
            wfMain.lbl_CC_LC1_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(2))
            wfMain.lbl_CC_LC1_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(3))
            wfMain.lbl_CC_LC1_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(4))
            wfMain.lbl_CC_LC2_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(0))
            wfMain.lbl_CC_LC2_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(1))
            wfMain.lbl_CC_LC2_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(2))
            wfMain.lbl_CC_LC2_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(3))
            wfMain.lbl_CC_LC2_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(4))

        ElseIf MainDataVariables.Code = "ASCE 7-16" Then
            ' Under ASCE 7-16, the label set and the array length needed depend on roof type. A
            ' roof type other than the five tested leaves the C&C roof labels unchanged.
            If FiguresDrawingVariables.strRoofType = "Flat" Then
                ' Flat roofs with h above 60 use the five-zone labels. At h = 60 or below, the
                ' six-entry set with a zone 1p label is used, so arrCCPCase1 and arrCCPCase2 must
                ' then hold six values.
                If MainDataVariables.h > 60 Then
                    wfMain.lbl_CC_LC1_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(0))
                    wfMain.lbl_CC_LC1_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(1))
                    wfMain.lbl_CC_LC1_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(2))
                    wfMain.lbl_CC_LC1_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(3))
                    wfMain.lbl_CC_LC1_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(4))
                    wfMain.lbl_CC_LC2_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(0))
                    wfMain.lbl_CC_LC2_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(1))
                    wfMain.lbl_CC_LC2_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(2))
                    wfMain.lbl_CC_LC2_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(3))
                    wfMain.lbl_CC_LC2_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(4))
                Else
                    ' Index 1 holds zone 1p, which shifts zones 2 to 5 to indexes 2 to 5.
                    wfMain.lbl_CC6f_LC1_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(0))
                    wfMain.lbl_CC6f_LC1_z1p.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(1))
                    wfMain.lbl_CC6f_LC1_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(2))
                    wfMain.lbl_CC6f_LC1_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(3))
                    wfMain.lbl_CC6f_LC1_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(4))
                    wfMain.lbl_CC6f_LC1_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(5))
                    wfMain.lbl_CC6f_LC2_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(0))
                    wfMain.lbl_CC6f_LC2_z1p.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(1))
                    wfMain.lbl_CC6f_LC2_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(2))
                    wfMain.lbl_CC6f_LC2_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(3))
                    wfMain.lbl_CC6f_LC2_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(4))
                    wfMain.lbl_CC6f_LC2_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(5))
                End If

            ElseIf FiguresDrawingVariables.strRoofType = "Monoslope" Then
                ' Monoslope uses the same five-zone layout and indexes as ASCE 7-10.
                wfMain.lbl_CC_LC1_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(0))
                wfMain.lbl_CC_LC1_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(1))
                wfMain.lbl_CC_LC1_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(2))
                wfMain.lbl_CC_LC1_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(3))
                wfMain.lbl_CC_LC1_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(4))
                wfMain.lbl_CC_LC2_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(0))
                wfMain.lbl_CC_LC2_z2.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(1))
                wfMain.lbl_CC_LC2_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(2))
                wfMain.lbl_CC_LC2_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(3))
                wfMain.lbl_CC_LC2_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(4))
            ElseIf FiguresDrawingVariables.strRoofType = "Gable" Then
                ' Gable needs eight entries per case. Zone 2 is split into e, n and r at indexes 1
                ' to 3, zone 3 into e and r at 4 and 5, and zones 4 and 5 sit at 6 and 7.
                wfMain.lbl_CC8_LC1_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(0))
                wfMain.lbl_CC8_LC1_z2e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(1))
                wfMain.lbl_CC8_LC1_z2n.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(2))
                wfMain.lbl_CC8_LC1_z2r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(3))
                wfMain.lbl_CC8_LC1_z3e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(4))
                wfMain.lbl_CC8_LC1_z3r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(5))
                wfMain.lbl_CC8_LC1_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(6))
                wfMain.lbl_CC8_LC1_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(7))
                wfMain.lbl_CC8_LC2_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(0))
                wfMain.lbl_CC8_LC2_z2e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(1))
                wfMain.lbl_CC8_LC2_z2n.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(2))
                wfMain.lbl_CC8_LC2_z2r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(3))
                wfMain.lbl_CC8_LC2_z3e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(4))
                wfMain.lbl_CC8_LC2_z3r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(5))
                wfMain.lbl_CC8_LC2_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(6))
                wfMain.lbl_CC8_LC2_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(7))
            ElseIf FiguresDrawingVariables.strRoofType = "Hip" Then
                ' Hip needs six entries per case. Zone 2 is split into e and r at indexes 1 and 2,
                ' and zones 3, 4 and 5 follow at 3 to 5.
                wfMain.lbl_CC6h_LC1_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(0))
                wfMain.lbl_CC6h_LC1_z2e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(1))
                wfMain.lbl_CC6h_LC1_z2r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(2))
                wfMain.lbl_CC6h_LC1_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(3))
                wfMain.lbl_CC6h_LC1_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(4))
                wfMain.lbl_CC6h_LC1_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(5))

                wfMain.lbl_CC6h_LC2_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(0))
                wfMain.lbl_CC6h_LC2_z2e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(1))
                wfMain.lbl_CC6h_LC2_z2r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(2))
                wfMain.lbl_CC6h_LC2_z3.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(3))
                wfMain.lbl_CC6h_LC2_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(4))
                wfMain.lbl_CC6h_LC2_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(5))
            ElseIf FiguresDrawingVariables.strRoofType = "Mansard" Then
                ' Mansard needs eleven entries per case. The p variants of zones 1 to 3 sit at
                ' indexes 6 to 8, after zone 3r rather than beside their base zones, and zones 4
                ' and 5 sit at 9 and 10.
                wfMain.lbl_CC9_LC1_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(0))
                wfMain.lbl_CC9_LC1_z2e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(1))
                wfMain.lbl_CC9_LC1_z2n.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(2))
                wfMain.lbl_CC9_LC1_z2r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(3))
                wfMain.lbl_CC9_LC1_z3e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(4))
                wfMain.lbl_CC9_LC1_z3r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(5))
                wfMain.lbl_CC9_LC1_z1p.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(6))
                wfMain.lbl_CC9_LC1_z2p.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(7))
                wfMain.lbl_CC9_LC1_z3p.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(8))
                wfMain.lbl_CC9_LC1_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(9))
                wfMain.lbl_CC9_LC1_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase1(10))

                wfMain.lbl_CC9_LC2_z1.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(0))
                wfMain.lbl_CC9_LC2_z2e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(1))
                wfMain.lbl_CC9_LC2_z2n.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(2))
                wfMain.lbl_CC9_LC2_z2r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(3))
                wfMain.lbl_CC9_LC2_z3e.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(4))
                wfMain.lbl_CC9_LC2_z3r.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(5))
                wfMain.lbl_CC9_LC2_z1p.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(6))
                wfMain.lbl_CC9_LC2_z2p.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(7))
                wfMain.lbl_CC9_LC2_z3p.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(8))
                wfMain.lbl_CC9_LC2_z4.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(9))
                wfMain.lbl_CC9_LC2_z5.Text = DataChecker.NulNumtoNA(MainDataVariables.arrCCPCase2(10))
            End If
        End If
        'walls and roof Kzt
        wfMain.lblKzt_walls1_cc.Text = Math.Round(MainDataVariables.KztWall, 3, MidpointRounding.AwayFromZero)
        ' Wall and roof Kzt for the C&C section are rounded to three decimals. ShowResultsTables
        ' hides these labels for a Mansard roof under ASCE 7-16, but the text is written
        ' regardless.
        wfMain.lblKzt_roofs1_cc.Text = Math.Round(MainDataVariables.KztRoof, 3, MidpointRounding.AwayFromZero)

        'parapets labels
        wfMain.tableParapet_CC.Visible = True
        ' The parapet table, button and zone heading are reset to their defaults on every call,
        ' before the ASCE 7-16 overrides further down. As a result, a panel hidden for an earlier
        ' Gable or Mansard run reappears when the roof type changes.
        wfMain.BtnParapetPrCC.Visible = False
        wfMain.Label21.Text = "Zone 2"
        ' The parapet C&C arrays are read at indexes 0 and 1 for cases A and B. The case A leeward
        ' labels are named L2 and L3, while case B uses L4 and L5.
        wfMain.lbl_CC_pr_WA_W4.Text = Math.Round(MainDataVariables.CCPParapetCAWindward(0), 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_CC_pr_WA_W5.Text = Math.Round(MainDataVariables.CCPParapetCAWindward(1), 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_CC_pr_WA_L2.Text = Math.Round(MainDataVariables.CCPParapetCALeeward(0), 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_CC_pr_WA_L3.Text = Math.Round(MainDataVariables.CCPParapetCALeeward(1), 1, MidpointRounding.AwayFromZero)

        wfMain.lbl_CC_pr_WB_W4.Text = Math.Round(MainDataVariables.CCPParapetCBWindward(0), 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_CC_pr_WB_W5.Text = Math.Round(MainDataVariables.CCPParapetCBWindward(1), 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_CC_pr_WB_L4.Text = Math.Round(MainDataVariables.CCPParapetCBLeeward(0), 1, MidpointRounding.AwayFromZero)
        wfMain.lbl_CC_pr_WB_L5.Text = Math.Round(MainDataVariables.CCPParapetCBLeeward(1), 1, MidpointRounding.AwayFromZero)


        ' Parapet Kzt is shown here to four decimals, versus three in the MWFRS parapet label
        ' above.
        wfMain.lblKzt_parapet_roof_CC.Text = Math.Round(MainDataVariables.KztParapet, 4, MidpointRounding.AwayFromZero)

        ' Hip only renames the heading to Zone 2e and keeps the table. Gable and Mansard hide the
        ' table and show BtnParapetPrCC instead, although the values above have still been written
        ' into the hidden labels.
        If MainDataVariables.Code = "ASCE 7-16" Then
            If FiguresDrawingVariables.strRoofType = "Hip" Then wfMain.Label21.Text = "Zone 2e"
            If FiguresDrawingVariables.strRoofType = "Gable" Then
                wfMain.tableParapet_CC.Visible = False
                wfMain.BtnParapetPrCC.Visible = True
            End If

            If FiguresDrawingVariables.strRoofType = "Mansard" Then
                wfMain.tableParapet_CC.Visible = False
                wfMain.BtnParapetPrCC.Visible = True
            End If

        End If

        'overhang results labels
        wfMain.TableLayoutPanel3.Visible = True
        ' The overhang panel defaults are restored on each call, just like the parapet panel, so
        ' the ASCE 7-16 overrides below start from a known state.
        wfMain.BtnOverhangPrCC.Visible = False
        wfMain.Label49.Text = "Zone 2"
        ' Element 0 of each overhang array fills the plain labels, and element 1 fills the _pos
        ' labels. Each array therefore needs two elements. Each value is rounded to one decimal
        ' and converted through String to Single before DataChecker.NulNumtoNA.
        wfMain.lblp_ovh_2_CC.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.CCPOverhangPovhZ2(0), 1, MidpointRounding.AwayFromZero))))
        wfMain.lblp_ovh_3_CC.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.CCPOverhangPovhZ3(0), 1, MidpointRounding.AwayFromZero))))
        wfMain.lblp_s_4_CC.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.CCPOverhangPsZ4(0), 1, MidpointRounding.AwayFromZero))))
        wfMain.lblp_s_5_CC.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.CCPOverhangPsZ5(0), 1, MidpointRounding.AwayFromZero))))

        wfMain.lblp_ovh_2_CC_pos.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.CCPOverhangPovhZ2(1), 1, MidpointRounding.AwayFromZero))))
        wfMain.lblp_ovh_3_CC_pos.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.CCPOverhangPovhZ3(1), 1, MidpointRounding.AwayFromZero))))
        wfMain.lblp_s_4_CC_pos.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.CCPOverhangPsZ4(1), 1, MidpointRounding.AwayFromZero))))
        wfMain.lblp_s_5_CC_pos.Text = DataChecker.NulNumtoNA(CSng(CStr(Math.Round(MainDataVariables.CCPOverhangPsZ5(1), 1, MidpointRounding.AwayFromZero))))

        ' The same override applies as for parapets. Hip renames Label49 to Zone 2e, while Gable
        ' and Mansard swap TableLayoutPanel3 for BtnOverhangPrCC.
        If MainDataVariables.Code = "ASCE 7-16" Then
            If FiguresDrawingVariables.strRoofType = "Hip" Then wfMain.Label49.Text = "Zone 2e"
            If FiguresDrawingVariables.strRoofType = "Gable" Then
                wfMain.TableLayoutPanel3.Visible = False
                wfMain.BtnOverhangPrCC.Visible = True
            End If
            If FiguresDrawingVariables.strRoofType = "Mansard" Then
                wfMain.TableLayoutPanel3.Visible = False
                wfMain.BtnOverhangPrCC.Visible = True
            End If
        End If


    End Sub
    ''' <summary>
    ''' Chooses which C&amp;C roof table is visible. That is one of the five-zone, six-zone flat,
    ''' hip or gable tables, or both tableRoof9 tables for a Mansard roof. Each branch sets all six
    ''' tables explicitly, so no table from an earlier run stays visible. If Code matches neither
    ''' edition, or the ASCE 7-16 roof type is none of the five names, nothing changes and the
    ''' previous visibility remains.
    ''' </summary>
    Public Sub ShowResultsTables()
        'Tables setting
        If MainDataVariables.Code = "ASCE 7-10" Then
            wfMain.tableRoof5_CC.Visible = True
            wfMain.tableRoof6_CCflat.Visible = False
            wfMain.tableRoof6_CCHip.Visible = False
            wfMain.tableRoof8_CC.Visible = False
            wfMain.tableRoof9_CCFlat.Visible = False
            wfMain.tableRoof9_CCGable.Visible = False
            wfMain.rtb_Kzt_walls1_output_CC.Visible = True
            wfMain.rtb_Kzt_roofs1_output_CC.Visible = True
            wfMain.lblKzt_walls1_cc.Visible = True
            wfMain.lblKzt_roofs1_cc.Visible = True

        ElseIf MainDataVariables.Code = "ASCE 7-16" Then

            If FiguresDrawingVariables.strRoofType = "Flat" Then
                ' This uses the same h > 60 test as WriteResultstoLabels. Keeping the two tests
                ' identical keeps the visible table matched to the label set that was filled; for
                ' example, h = 60 shows the six-zone flat table.
                If MainDataVariables.h > 60 Then
                    wfMain.tableRoof5_CC.Visible = True
                    wfMain.tableRoof6_CCflat.Visible = False
                    wfMain.tableRoof6_CCHip.Visible = False
                    wfMain.tableRoof8_CC.Visible = False
                    wfMain.tableRoof9_CCFlat.Visible = False
                    wfMain.tableRoof9_CCGable.Visible = False
                Else
                    wfMain.tableRoof5_CC.Visible = False
                    wfMain.tableRoof6_CCflat.Visible = True
                    wfMain.tableRoof6_CCHip.Visible = False
                    wfMain.tableRoof8_CC.Visible = False
                    wfMain.tableRoof9_CCFlat.Visible = False
                    wfMain.tableRoof9_CCGable.Visible = False
                End If

                ' For a flat roof, the C&C Kzt caption and value labels are shown regardless of
                ' height.
                wfMain.rtb_Kzt_walls1_output_CC.Visible = True
                wfMain.rtb_Kzt_roofs1_output_CC.Visible = True
                wfMain.lblKzt_walls1_cc.Visible = True
                wfMain.lblKzt_roofs1_cc.Visible = True
            ElseIf FiguresDrawingVariables.strRoofType = "Monoslope" Then
                wfMain.tableRoof5_CC.Visible = True
                wfMain.tableRoof6_CCflat.Visible = False
                wfMain.tableRoof6_CCHip.Visible = False
                wfMain.tableRoof8_CC.Visible = False
                wfMain.tableRoof9_CCFlat.Visible = False
                wfMain.tableRoof9_CCGable.Visible = False
                wfMain.rtb_Kzt_walls1_output_CC.Visible = True
                wfMain.rtb_Kzt_roofs1_output_CC.Visible = True
                wfMain.lblKzt_walls1_cc.Visible = True
                wfMain.lblKzt_roofs1_cc.Visible = True
            ElseIf FiguresDrawingVariables.strRoofType = "Gable" Then
                wfMain.tableRoof5_CC.Visible = False
                wfMain.tableRoof6_CCflat.Visible = False
                wfMain.tableRoof6_CCHip.Visible = False
                wfMain.tableRoof8_CC.Visible = True
                wfMain.tableRoof9_CCFlat.Visible = False
                wfMain.tableRoof9_CCGable.Visible = False
                wfMain.rtb_Kzt_walls1_output_CC.Visible = True
                wfMain.rtb_Kzt_roofs1_output_CC.Visible = True
                wfMain.lblKzt_walls1_cc.Visible = True
                wfMain.lblKzt_roofs1_cc.Visible = True
            ElseIf FiguresDrawingVariables.strRoofType = "Hip" Then
                wfMain.tableRoof5_CC.Visible = False
                wfMain.tableRoof6_CCflat.Visible = False
                wfMain.tableRoof6_CCHip.Visible = True
                wfMain.tableRoof8_CC.Visible = False
                wfMain.tableRoof9_CCFlat.Visible = False
                wfMain.tableRoof9_CCGable.Visible = False
                wfMain.rtb_Kzt_walls1_output_CC.Visible = True
                wfMain.rtb_Kzt_roofs1_output_CC.Visible = True
                wfMain.lblKzt_walls1_cc.Visible = True
                wfMain.lblKzt_roofs1_cc.Visible = True
            ElseIf FiguresDrawingVariables.strRoofType = "Mansard" Then
                wfMain.tableRoof5_CC.Visible = False
                wfMain.tableRoof6_CCflat.Visible = False
                wfMain.tableRoof6_CCHip.Visible = False
                wfMain.tableRoof8_CC.Visible = False
                wfMain.tableRoof9_CCFlat.Visible = True
                wfMain.tableRoof9_CCGable.Visible = True
                ' Mansard is the only case that hides the C&C Kzt captions and values, even though
                ' WriteResultstoLabels still fills the value labels.
                wfMain.rtb_Kzt_walls1_output_CC.Visible = False
                wfMain.rtb_Kzt_roofs1_output_CC.Visible = False
                wfMain.lblKzt_walls1_cc.Visible = False
                wfMain.lblKzt_roofs1_cc.Visible = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs table visibility first, then the MWFRS values, then the remaining results. The
    ''' visibility routine and the two writers only read stored results and toggle different
    ''' controls, so their order does not change the final display. The results must already be
    ''' computed when this is called.
    ''' </summary>
    Public Sub LabelsOutputAll()

        ShowResultsTables()
        WriteMWFRSResultstoLabels()
        WriteResultstoLabels()
    End Sub
End Module
