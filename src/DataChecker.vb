''' <summary>
''' Loads the lookup grids of tabulated values into MainDataVariables and places each current input
''' (V, h, EWA, RFAngle, LBRatio, parapet height) between its two neighbouring grid values. It also
''' checks mean roof height and L/B ratio to choose a building class or show an error, keeps
''' per-input error flags, and enables the Calculate button only when every flag is zero.
''' DataBaseCheck reads the inputs from MainDataVariables, so they must be set before it runs.
''' FindValueLimits does the bracketing, and the "NA" helpers pass a large sentinel number through
''' numeric code and turn it back into "NA" for display.
''' </summary>
Public Module DataChecker
    ''' <summary>
    ''' The grids must stay in ascending order and non-empty, because FindValueLimits compares
    ''' against the first and last entries and walks forward looking for the first larger value.
    ''' </summary>
    Public Sub DataBaseCheck()

        MainDataVariables.arrhDBAvailableValues = {15, 20, 30, 40, 50, 60, 70, 80, 90, 100, 110, 120, 130, 140, 150, 160}
        MainDataVariables.arrLBDBAvailableValues = {0.5, 1, 2}
        MainDataVariables.arrWADBAvailableValues = {10, 20, 50, 100}
        MainDataVariables.arrVDBAvailableValues = {110, 115, 120, 130, 140, 160, 180, 200}
        MainDataVariables.arrRFDBAngleAvailableValues = {9.46, 14, 18.4, 22.6, 26.6, 36.9, 45}
        'Extra values for when wind speed is 95 < V<=100 and 105 < V <= 110 and 9.46 < RFAngle < 14, 18.4 < RFAngle <=20 and 22.6 < RFAngle <=27 
        MainDataVariables.arrVDBAvailableValuesExtra = {95, 100, 105, 110, 115, 120, 130, 140, 150, 160, 170, 180, 190, 200}
        MainDataVariables.arrRFDBAngleAvailableValuesExtra = {7, 20, 27, 45}
        'Array for CC 30.11-2B Part 2 Wall Zone Areas for False Parapet Distance less than 25 ft.
        MainDataVariables.CCPart2WallZoneAreas = {4, 5}

        'Array for CC 30.11-2B Part 2 Roof Zone Areas based on Roof Type
        If MainDataVariables.RFType = "Flat" Then
            ' If RFType matches none of the four names, CCPart2RoofZoneAreas keeps whatever a
            ' previous call assigned.
            MainDataVariables.CCPart2RoofZoneAreas = {"1", "1p", "2", "3"}
        ElseIf MainDataVariables.RFType = "Hip" Then
            MainDataVariables.CCPart2RoofZoneAreas = {"1", "2e", "2r", "3"}
        ElseIf MainDataVariables.RFType = "Gable" Then
            MainDataVariables.CCPart2RoofZoneAreas = {"1", "2e", "2n", "2r", "3e", "3r"}
        ElseIf MainDataVariables.RFType = "Mansard" Then
            MainDataVariables.CCPart2RoofZoneAreas = {"1", "2e", "2n", "2r", "3e", "3r", "1p", "2p", "3p"}
        End If

        Dim WALimits() As Single
        WALimits = FindValueLimits(MainDataVariables.arrWADBAvailableValues, MainDataVariables.EWA)
        Dim VLimits() As Single
        VLimits = FindValueLimits(MainDataVariables.arrVDBAvailableValues, MainDataVariables.V)
        Dim VExtraLimits() As Single
        VExtraLimits = FindValueLimits(MainDataVariables.arrVDBAvailableValuesExtra, MainDataVariables.V)
        Dim hLimits() As Single
        hLimits = FindValueLimits(MainDataVariables.arrhDBAvailableValues, MainDataVariables.h)
        Dim RFAngleLimits() As Single
        RFAngleLimits = FindValueLimits(MainDataVariables.arrRFDBAngleAvailableValues, MainDataVariables.RFAngle)
        Dim RFAngleExtraLimits() As Single
        RFAngleExtraLimits = FindValueLimits(MainDataVariables.arrRFDBAngleAvailableValuesExtra, MainDataVariables.RFAngle)
        Dim LBLimits() As Single
        LBLimits = FindValueLimits(MainDataVariables.arrLBDBAvailableValues, MainDataVariables.LBRatio)
        Dim ParapetHeightLimits() As Single
        ' Parapet height is bracketed on the same grid as mean roof height h.
        ParapetHeightLimits = FindValueLimits(MainDataVariables.arrhDBAvailableValues, MainDataVariables.Parapetheight)


        ' Only indices 0, 2 and 3 of each result are used: the exists flag (0 below, 1 inside, 2
        ' above the grid), the lower bound and the upper bound. Index 1 only echoes the input.
        MainDataVariables.intWAExists = WALimits(0)
        MainDataVariables.WALower = WALimits(2)
        MainDataVariables.WAUpper = WALimits(3)
        MainDataVariables.intVExists = VLimits(0)
        MainDataVariables.VLower = VLimits(2)
        MainDataVariables.VUpper = VLimits(3)
        MainDataVariables.inthExists = hLimits(0)
        MainDataVariables.hLower = hLimits(2)
        MainDataVariables.hUpper = hLimits(3)
        MainDataVariables.intRFAngleExists = RFAngleLimits(0)
        MainDataVariables.RFAngleLower = RFAngleLimits(2)
        MainDataVariables.RFAngleUpper = RFAngleLimits(3)
        MainDataVariables.intLBRatioExists = LBLimits(0)
        MainDataVariables.LBRatioLower = LBLimits(2)
        MainDataVariables.LBRatioUpper = LBLimits(3)
        ' The reciprocal bracket swaps the bounds. For example, LBRatio 1.5 brackets to 1 and 2,
        ' which gives LBRatioRLower 0.5 and LBRatioRUpper 1. The divisors cannot be zero because
        ' the L/B grid starts at 0.5 and out-of-range values clamp to a grid end.
        MainDataVariables.LBRatioRLower = 1 / MainDataVariables.LBRatioUpper
        MainDataVariables.LBRatioRUpper = 1 / MainDataVariables.LBRatioLower
        MainDataVariables.intParapetHeightExists = ParapetHeightLimits(0)
        MainDataVariables.ParapetheightLower = ParapetHeightLimits(2)
        MainDataVariables.ParapetheightUpper = ParapetHeightLimits(3)
        ' Each pair holds the ratio bound first and its reciprocal second.
        MainDataVariables.LBRatioLowerArr = {MainDataVariables.LBRatioLower, MainDataVariables.LBRatioRLower}
        MainDataVariables.LBRatioUpperArr = {MainDataVariables.LBRatioUpper, MainDataVariables.LBRatioRUpper}

        'To cover instances of 95 < V<=100 and 105 < V <= 110. Vlimits hold V for lower value in index 2 and V for upper value in index 3
        MainDataVariables.intVExistsExtra = VExtraLimits(0)
        MainDataVariables.VLowerExtra = VExtraLimits(2)
        MainDataVariables.VUpperExtra = VExtraLimits(3)

        'To cover instances of 9.46 < RFAngle <= 14, 18.4 < RFAngle <=20 and 22.6 < RFAngle <=27 . RFAngle Limits hold RFAngleExtra for lower value in index 2 and upper value in index 3
        MainDataVariables.intRFAngleExistsExtra = RFAngleExtraLimits(0)
        MainDataVariables.RFAngleLowerExtra = RFAngleExtraLimits(2)
        MainDataVariables.RFAngleUpperExtra = RFAngleExtraLimits(3)

    End Sub
    ''' <summary>
    ''' Returns {exists flag, input, lower, upper}, with the integer flag widened to Single. Below
    ''' the first entry the flag is 0, above the last it is 2, and in both cases lower and upper
    ''' clamp to that end value. For V = 125 on the V grid, the loop moves through 110/115, 115/120
    ''' and 120/130, then stops at 130, giving {1, 125, 120, 130}.
    ''' </summary>
    Public Function FindValueLimits(BoundingArray() As Single, Variable As Single) As Single()
        Dim VariableLower As Single, VariableUpper As Single, VariableExists As Integer
        Dim BoundaryUpperLimit As Integer = BoundingArray.Length - 1
        ' The end values are tested first so that an exact hit on either end gives equal bounds
        ' with flag 1, and not the out-of-range flags.
        If Variable = BoundingArray(0) Or Variable = BoundingArray(BoundaryUpperLimit) Then
            VariableLower = Variable
            VariableUpper = Variable
            VariableExists = 1

        ElseIf Variable < BoundingArray(0) Then
            VariableLower = BoundingArray(0)
            VariableUpper = BoundingArray(0)
            VariableExists = 0

        ElseIf Variable > BoundingArray(BoundaryUpperLimit) Then
            VariableLower = BoundingArray(BoundaryUpperLimit)
            VariableUpper = BoundingArray(BoundaryUpperLimit)
            VariableExists = 2

        Else
            'If V lies between within V limits
            For i = 0 To BoundaryUpperLimit - 1
                ' An exact interior match, such as V = 130, sets both bounds to 130. The next pass
                ' then finds 130 < 140 and exits, so the equal bounds remain.
                If Variable = BoundingArray(i) Then
                    VariableLower = Variable
                    VariableUpper = Variable
                ElseIf Variable > BoundingArray(i) Then
                    VariableLower = BoundingArray(i)
                    VariableUpper = BoundingArray(i + 1)
                Else
                    'When the value of i gets too big, upper value will again be less than the lower value, so the loop will break
                    Exit For
                End If
                VariableExists = 1
            Next
        End If
        Return {VariableExists, Variable, VariableLower, VariableUpper}
    End Function
    Public Sub CheckFlatRoofCondition()
        ' Val returns 0 for empty or non-numeric text, so a blank angle box also forces Flat when
        ' another roof type is chosen.
        If Not wfMain.CmbBxRoofType.Text = "Flat" And Val(wfMain.TxtBxRFAngle.Text) <= 7 Then
            wfMain.CmbBxRoofType.SelectedItem = "Flat"
            wfMain.TxtBxRFAngle.Text = "0"
            MsgBox("Roofs with angle less than or equal to 7 degrees" & vbCrLf & "are considered flat.")
        End If
    End Sub
    ''' <summary>
    ''' Only checks that the text boxes are not empty; the actual tests use the numeric
    ''' MainDataVariables.h and LBRatio. Class 1 needs 0 &lt; h &lt;= 60 with 0.2 &lt;= L/B &lt;= 5.
    ''' Class 2 needs 60 &lt; h &lt;= 160 with 0.5 &lt;= L/B &lt;= 2. For example, h = 80 with L/B =
    ''' 3 fails the Class 2 ratio test, so the L and B error flags are set.
    ''' </summary>
    Public Sub DetermineBuildingClass()
        'Checks the input limits to determine Building Class and displays the building class and error information.
        If wfMain.Txtbxh.Text <> "" And wfMain.TxtbxB.Text <> "" And wfMain.TxtbxL.Text <> "" Then
            'Checks if Mean Roof Height is less than 60
            If MainDataVariables.h <= 60 AndAlso MainDataVariables.h > 0 Then
                If MainDataVariables.LBRatio >= 0.2 And MainDataVariables.LBRatio <= 5 Then
                    MainDataVariables.InputErrorh = 0
                    'Input error is only corrected when values are within limits
                    MainDataVariables.InputErrorL = 0
                    MainDataVariables.InputErrorB = 0
                    MainDataVariables.BuildingClassNumber = 1
                    wfMain.LblBuildingClass.Text = "Class " & MainDataVariables.BuildingClassNumber & " Building"
                    wfMain.LblBuildingClass.ForeColor = Color.Black
                Else
                    'Throws an error when L/B ratio is not within limits
                    MainDataVariables.InputErrorh = 0
                    ' The error is charged to both L and B because either one could be changed to
                    ' fix the ratio. The h flag is cleared because the height itself is in range.
                    MainDataVariables.InputErrorL = 1
                    MainDataVariables.InputErrorB = 1
                    wfMain.LblBuildingClass.Text = "L/B Ratio should not be" & Environment.NewLine & "less than 0.2 nor more than 5.0 "
                    wfMain.LblBuildingClass.ForeColor = Color.Red
                End If

                'Checks if Mean roof height is between 60 and 160, as per table row, either L/B value must either be between 0.2 and 5 or 0.5 and 2
            ElseIf MainDataVariables.h > 60 AndAlso MainDataVariables.h <= 160 Then
                If MainDataVariables.LBRatio >= 0.5 And MainDataVariables.LBRatio <= 2 Then
                    MainDataVariables.InputErrorh = 0
                    MainDataVariables.InputErrorL = 0
                    MainDataVariables.InputErrorB = 0
                    MainDataVariables.BuildingClassNumber = 2
                    wfMain.LblBuildingClass.Text = "Class " & MainDataVariables.BuildingClassNumber & " Building"
                    wfMain.LblBuildingClass.ForeColor = Color.Black
                Else
                    MainDataVariables.InputErrorh = 0
                    MainDataVariables.InputErrorL = 1
                    MainDataVariables.InputErrorB = 1
                    wfMain.LblBuildingClass.Text = "L/B Ratio should not be" & Environment.NewLine & "less than 0.5 nor more than 2.0 "
                    wfMain.LblBuildingClass.ForeColor = Color.Red
                End If
            Else
                ' The height-error branches leave the L and B flags and BuildingClassNumber as
                ' they were from the last evaluation.
                If MainDataVariables.h <= 0 Then
                    MainDataVariables.InputErrorh = 1
                    wfMain.LblBuildingClass.Text = "Enter a valid value"
                    wfMain.LblBuildingClass.ForeColor = Color.Red
                Else
                    MainDataVariables.InputErrorh = 1
                    wfMain.LblBuildingClass.Text = "The mean roof height exceeds" & Environment.NewLine & " the upper limit of 160 ft."
                    wfMain.LblBuildingClass.ForeColor = Color.Red
                End If
            End If
        Else
            ' With an empty box no flag changes, so the button state below depends on flags set
            ' earlier.
            wfMain.LblBuildingClass.Text = "Enter a valid value"
            wfMain.LblBuildingClass.ForeColor = Color.Red
        End If
        ' Runs on every path, so the Calculate button always reflects the flags as they stand
        ' after this check.
        EnableCalculateButton()
    End Sub
    ''' <summary>
    ''' Reports an error when any flag is positive. The flags are summed, so a single flag of 1 is
    ''' enough.
    ''' </summary>
    Public Function ThereIsInputError() As Boolean
        Dim inputerrors() As Integer = {
            MainDataVariables.InputErrorV,
            MainDataVariables.InputErrorh,
            MainDataVariables.InputErrorB,
            MainDataVariables.InputErrorL,
            MainDataVariables.InputErrorRFAngle,
            MainDataVariables.InputErrorOverhang,
            MainDataVariables.InputErrorhp,
            MainDataVariables.InputErrorKztH,
            MainDataVariables.InputErrorKztx,
            MainDataVariables.InputErrorKztLh,
            MainDataVariables.InputErrorKztWall,
            MainDataVariables.InputErrorKztRoof,
            MainDataVariables.InputErrorKztParapet,
            MainDataVariables.InputErrorMultiLevel
        }
        If inputerrors.Sum > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Sub EnableCalculateButton()
        'Enables button if no errors and vice-versa.
        If ThereIsInputError() Then
            wfMain.TlStripBtnCalculate.Enabled = False
        Else
            wfMain.TlStripBtnCalculate.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' "NA" becomes the sentinel 6969696969, which NulNumtoNA later turns back into "NA" because it
    ''' is far above 100000. Any other text goes through Val, so non-numeric text becomes 0.
    ''' </summary>
    Public Function NAtoNulNum(Word As String)
        If Word = "NA" Then
            Return 6969696969
        Else
            Return Val(Word)
        End If
    End Function
    Public Function NulNumtoNA(Number As Single)
        ' Every value of 100000 or more displays as "NA", not only the exact sentinel. Smaller
        ' values are rounded to one decimal, with halves rounded away from zero: 12.25 shows as
        ' "12.3".
        If Number >= 100000 Then
            Return "NA"
        Else
            Return CStr(Math.Round(Number, 1, MidpointRounding.AwayFromZero))
        End If
    End Function
End Module
