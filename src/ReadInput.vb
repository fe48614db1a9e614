''' <summary>
''' Copies the wfMain form fields into shared variables. Numeric fields go through Val, so blank or
''' non-numeric text reads as 0. It then derives the length-to-width ratios and records the drawing
''' form's size. ReadAll must call CalculatePreliminaries after ReadGeometricProperties, because it
''' divides the L and B read there. CalculateMeanRoofHeight reads the form itself and is not part of
''' ReadAll.
''' </summary>
Public Module ReadInput
    Sub ReadDesignCriteria()
        Code = wfMain.CmbBxCode.Text
        ' Val parses only the leading number, so "110 mph" reads as 110.
        V = CSng(Val(wfMain.TxtbxV.Text))
        ExpCat = wfMain.CmbBxExpCat.Text
    End Sub

    Sub ReadGeometricProperties()
        he = CSng(Val(wfMain.Txtbxh.Text))
        B = CSng(Val(wfMain.TxtbxB.Text))
        L = CSng(Val(wfMain.TxtbxL.Text))
        RFType = wfMain.CmbBxRoofType.Text
        RFAngle = CSng(Val(wfMain.TxtBxRFAngle.Text))
        SlopeSideWidth = CSng(Val(wfMain.TxtBxSlopeSideWidth.Text))
        Parapetheight = CSng(Val(wfMain.TxtBxParapetHeight.Text))
        EWA = CSng(Val(wfMain.TxtBxEWA.Text))
        StoryNumber = CInt(Val(wfMain.TxtBxMultiLevel.Text))

    End Sub

    Sub ReadTopographicFactorVariables()
        KztShape = wfMain.CmbBxKztShape.Text
        KztH = CSng(Val(wfMain.TxtBxKztH.Text))
        Kztx = CSng(Val(wfMain.TxtBxKztx.Text))
        KztLh = CSng(Val(wfMain.TxtBxKztLh.Text))
        ' If neither radio button is checked, KztDirection keeps whatever value it had before.
        If wfMain.RBUpwind.Checked = True Then
            KztDirection = "Upwind"
        ElseIf wfMain.RBDownwind.Checked = True Then
            KztDirection = "Downwind"
        End If
    End Sub

    Sub ReadProjectInformation()
        ProjectTitle = wfMain.TxtBxProjectTitle.Text
        PreparedBy = wfMain.TxtBxPreparedBy.Text
        Company = wfMain.TxtBxCompany.Text
        Phone = wfMain.TxtBxPhone.Text
        Email = wfMain.TxtBxEmail.Text
    End Sub

    Sub CalculatePreliminaries()
        ' Single division does not throw: a B of 0 gives Infinity, or NaN when L is also 0.
        LBRatio = L / B
        ' Holds the ratio and its reciprocal. For example, L=60 and B=40 give {1.5, 0.667}.
        LBRatioArr = {LBRatio, 1 / LBRatio}
    End Sub

    Sub MeasurePcBxDimensions()
        PcBxHeight = wfDrawingStructure.Height
        PcBxWidth = wfDrawingStructure.Width
    End Sub

    Sub ReadMultiLevelInput()

    End Sub

    ''' <summary>
    ''' Sets h, the mean roof height, from the eave height, B, roof type and angle in wfMain, as
    ''' wfhcalculator.Calculateh does, rounded to 2 decimals. For a flat roof, or an angle of 10
    ''' degrees or less, h is the eave height. Blank fields read as 0.
    ''' </summary>
    Public Sub CalculateMeanRoofHeight()
        Dim heave As Single = CSng(Val(wfMain.Txtbxh.Text))
        Dim Bdis As Single = CSng(Val(wfMain.TxtbxB.Text))
        Dim rfang As Single = CSng(Val(wfMain.TxtBxRFAngle.Text))
        Dim hrdis As Single
        ' Any other roof type, such as a flat roof, leaves hrdis at its default of 0.
        Select Case wfMain.CmbBxRoofType.Text
            Case "Monoslope"
                hrdis = Bdis / 2
            Case "Gable", "Hip"
                hrdis = Bdis / 4
            Case "Mansard"
                hrdis = (Bdis / 3) / 2
        End Select
        If rfang <= 10 Then hrdis = 0
        ' For example, a Gable roof with B=40, an angle of 20 and an eave height of 30 gives
        ' hrdis=10 and h=30+10*tan(20°), which rounds to 33.64.
        h = CSng(Math.Round(heave + hrdis * Math.Tan(rfang * Math.PI / 180), 2, MidpointRounding.AwayFromZero))
    End Sub

    Sub ReadAll()
        ReadDesignCriteria()
        ReadGeometricProperties()
        ReadTopographicFactorVariables()
        ReadProjectInformation()
        CalculatePreliminaries()
        MeasurePcBxDimensions()
    End Sub
End Module
