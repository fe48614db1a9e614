''' <summary>
''' Adds effective wind area (WA) and its two table bounds to the height, roof angle and velocity
''' bounds of the base class. Every Get method reads the in-range flags from MainDataVariables, not
''' from this object's own values. Those flags must be set for the same inputs before any call.
''' </summary>
Public Class cWAInterpolatedPressure
    Inherits cHeightInterpolatedPressure
    'Adds a few other variables to calculate
    'WA for exposed roof overhangs represented by the specific enclosed building.
    'Possibly to be used for MWFRS, but not definitely.
    '*WA is the roof overhang area in square feet, can be used in GetRoofPressureArray function
    '   later returning the GCp
    '*WAUpper and WALower set the conditions to interpolate for the air pressures
    Protected _WA
    Protected _WALower
    Protected _WAUpper

    ''' <summary>
    ''' Negative values are ignored without notice and the previous value is kept.
    ''' </summary>
    Public Property WA As Single
        Get
            Return _WA
        End Get

        Set(value As Single)
            If value >= 0 Then _WA = value
        End Set
    End Property

    Public Property WALower As Single
        Get
            Return _WALower
        End Get

        Set(value As Single)
            If value >= 0 Then _WALower = value
        End Set
    End Property

    Public Property WAUpper As Single
        Get
            Return _WAUpper
        End Get

        Set(value As Single)
            If value >= 0 Then _WAUpper = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' All three area values start at 0, so an object built this way reads the area tables at
        ' zero until the properties are set.
        _WA = 0
        _WALower = 0
        _WAUpper = 0
    End Sub

    Public Sub New(ByVal Height As Single, ByVal HeightLower As Single, ByVal HeightUpper As Single,
                   ByVal RoofAngle As Single, ByVal RoofAngleLower As Single, ByVal RoofAngleUpper As Single,
                   ByVal Velocity As Single, ByVal VelocityLower As Single, ByVal VelocityUpper As Single,
                   ByVal WA As Single, ByVal WALower As Single, ByVal WAUpper As Single)
        MyBase.New(Height, HeightLower, HeightUpper, RoofAngle, RoofAngleLower, RoofAngleUpper,
                   Velocity, VelocityLower, VelocityUpper)

        ' The fields are written directly here, so the non-negative check in the properties does
        ' not apply to constructor arguments.
        _WA = WA
        _WALower = WALower
        _WAUpper = WAUpper
    End Sub

    ''' <summary>
    ''' Gets the roof pressure from MWFRS Roof Pressures Data Set
    ''' </summary>
    ''' <returns>Roof pressures in psf</returns>
    ''' <remarks>Utilizes linear interpolation and extraction algorithm</remarks>
    Public Function GetRoofPressureArray() As Single(,)
        'Get the spot in the matrix
        Dim arSpot1 As Single(,)
        Dim arSpot2 As Single(,)
        Dim arSpot3 As Single(,)
        Dim arSpot4 As Single(,)
        Dim arSpot5 As Single(,)
        Dim arSpot6 As Single(,)
        Dim arSpot7 As Single(,)
        Dim arSpot8 As Single(,)

        'h is lower, roof angle lower, velocity lower
        arSpot1 = ExtractData.ExtractMWFRSRoofPressureArray(_hLower, _RFAngleLower, _VLower)
        'h is lower, roof angle lower, velocity Upper
        arSpot2 = ExtractData.ExtractMWFRSRoofPressureArray(_hLower, _RFAngleLower, _VUpper)
        'h is lower, roof angle upper, velocity lower
        arSpot3 = ExtractData.ExtractMWFRSRoofPressureArray(_hLower, _RFAngleUpper, _VLower)
        'h is lower, roof angle upper, velocity upper
        arSpot4 = ExtractData.ExtractMWFRSRoofPressureArray(_hLower, _RFAngleUpper, _VUpper)
        'h is upper, roof angle lower, velocity lower
        arSpot5 = ExtractData.ExtractMWFRSRoofPressureArray(_hUpper, _RFAngleLower, _VLower)
        'h is upper, roof angle lower, velocity upper
        arSpot6 = ExtractData.ExtractMWFRSRoofPressureArray(_hUpper, _RFAngleLower, _VUpper)
        'h is upper, roof angle upper, velocity lower
        arSpot7 = ExtractData.ExtractMWFRSRoofPressureArray(_hUpper, _RFAngleUpper, _VLower)
        'h is upper, roof angle upper, velocity upper
        arSpot8 = ExtractData.ExtractMWFRSRoofPressureArray(_hUpper, _RFAngleUpper, _VUpper)

        'interpolate to get ratio of velocity in the matrices
        Dim arSpot9 As Single(,) 'h is lower, roof angle is lower
        Dim arSpot10 As Single(,) 'h is lower, roof angle is upper
        Dim arSpot11 As Single(,) 'h is upper, roof angle is lower
        Dim arSpot12 As Single(,) 'h is upper, roof angle is upper

        ' The eight corner tables are reduced in stages: velocity here (8 to 4), then roof angle
        ' (4 to 2), then height (2 to 1). Each pairing below relies on the lower/upper order used
        ' in the extractions above, so the two must change together.
        Select Case MainDataVariables.intVExists
            Case 0 'velocity is less than lowest velocity
                ' Below the table only the nearest tabulated velocity and its matrix are passed,
                ' because there is no second table to bound the result.
                arSpot9 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot1, _V)
                arSpot10 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot3, _V)
                arSpot11 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot5, _V)
                arSpot12 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot7, _V)
            Case 1 'Velocity between the velocities
                ' An exact hit on the lower bound reuses the stored tables. This also avoids
                ' blending across a zero span when both bounds are the same tabulated value.
                If _V = _VLower Then
                    arSpot9 = arSpot1
                    arSpot10 = arSpot3
                    arSpot11 = arSpot5
                    arSpot12 = arSpot7
                Else
                    ' Velocity is blended on its square, not linearly. With VLower 100, VUpper 110
                    ' and V 105, the point sits 1025 of 12100 - 10000 = 2100, about 0.49 of the
                    ' way, not 0.5.
                    arSpot9 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot1, arSpot2, _V ^ 2)
                    arSpot10 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot3, arSpot4, _V ^ 2)
                    arSpot11 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot5, arSpot6, _V ^ 2)
                    arSpot12 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot7, arSpot8, _V ^ 2)
                End If
            Case 2 'velocity greater than highest velocity
                ' Above the table the upper velocity is the only anchor, so the upper-velocity
                ' matrices are scaled instead of blended.
                arSpot9 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot2, _V)
                arSpot10 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot4, _V)
                arSpot11 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot6, _V)
                arSpot12 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot8, _V)
        End Select


        'interpolate to get ratio of roof angle in the matrices
        Dim arSpot13 As Single(,) 'h is lower
        Dim arSpot14 As Single(,) 'h is upper
        Select Case MainDataVariables.intRFAngleExists
            Case 0 'Roof angle less than lowest
                ' Below the lowest roof angle the lower-angle results are used unchanged, with no
                ' extrapolation.
                arSpot13 = arSpot9
                arSpot14 = arSpot11
            Case 1 'Roof angle between
                If _RFAngle = _RFAngleLower Then
                    arSpot13 = arSpot9
                    arSpot14 = arSpot11
                Else
                    ' When the first cell of the lower-angle result holds exactly this value, the
                    ' upper-angle matrices are used without blending. The lower-angle data is then
                    ' never mixed in.
                    If arSpot9(0, 0) = 6.969697E+09F Then
                        arSpot13 = arSpot10
                        arSpot14 = arSpot12
                    Else
                        'We know roof angle is not at 0, because the high pressure locations do not exist at 0 degrees
                        arSpot13 = MathHelpers.MatrixLinearInterpolate(_RFAngleLower, _RFAngleUpper, arSpot9, arSpot10, _RFAngle)
                        arSpot14 = MathHelpers.MatrixLinearInterpolate(_RFAngleLower, _RFAngleUpper, arSpot11, arSpot12, _RFAngle)
                    End If
                End If

            Case 2 'Roof angle greater than the highest angle
                ' Only a message is shown here, and no result is returned for this case.
                MsgBox("Roof Angle input is higher than limit value 45 degrees")
                Return Nothing
        End Select

        'interpolate to get ratio of height of the building in the matrices
        Dim arSpot15 As Single(,) 'h
        ' Height is the last stage, so the two angle-reduced matrices are collapsed into one here.
        ' Below the lowest height the lower-height result is used as is.
        Select Case MainDataVariables.inthExists
            Case 0 'Height is less than lowest
                arSpot15 = arSpot13
            Case 1 'Height is between
                If _h = _hLower Then
                    arSpot15 = arSpot13
                Else
                    arSpot15 = MathHelpers.MatrixLinearInterpolate(_hLower, _hUpper, arSpot13, arSpot14, _h)
                End If
            Case 2 'Height is greater than highest
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return arSpot15

    End Function

    ''' <summary>
    ''' returns the wall pressures for Main Wind Force Resisting System
    ''' </summary>
    ''' <returns>2-dimensional array</returns>
    ''' <remarks>includes interpolation techniques</remarks>
    Public Function GetWallPressureArray() As Single(,)
        'Extract spots from Data Matrices

        'Get the spot in the matrix
        Dim arSpot1 As Single(,)
        Dim arSpot2 As Single(,)
        Dim arSpot3 As Single(,)
        Dim arSpot4 As Single(,)


        'h is lower, Velocity lower
        arSpot1 = ExtractData.ExtractMWFRSWallPressureArray(_hLower, _VLower)
        'h is lower, Velocity Upper
        arSpot2 = ExtractData.ExtractMWFRSWallPressureArray(_hLower, _VUpper)
        'h is upper, Velocity lower
        arSpot3 = ExtractData.ExtractMWFRSWallPressureArray(_hUpper, _VLower)
        'h is upper, Velocity upper
        arSpot4 = ExtractData.ExtractMWFRSWallPressureArray(_hUpper, _VUpper)

        'interpolate to get ratio of velocity in the matrices
        Dim arSpot5 As Single(,) 'h is lower
        Dim arSpot6 As Single(,) 'h is upper

        Select Case MainDataVariables.intVExists
            Case 0 'velocity is less than lowest velocity
                ' The same velocity reduction as the roof tables, with only the height dimension
                ' left after it.
                arSpot5 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot1, _V)
                arSpot6 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot3, _V)
            Case 1 'Velocity between the velocities
                If _V = _VLower Then
                    arSpot5 = arSpot1
                    arSpot6 = arSpot3
                Else
                    ' Squared velocities are used here as in the roof tables, so pressure follows
                    ' V², not V.
                    arSpot5 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot1, arSpot2, _V ^ 2)
                    arSpot6 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot3, arSpot4, _V ^ 2)
                End If
            Case 2 'velocity greater than highest velocity
                arSpot5 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot2, _V)
                arSpot6 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot4, _V)
        End Select

        'interpolate to get ratio of height of the building in the matrices
        Dim arSpot7 As Single(,) 'h
        Select Case MainDataVariables.inthExists
            Case 0 'Height is less than lowest
                arSpot7 = arSpot5
            Case 1 'Height is between
                If _h = _hLower Then
                    arSpot7 = arSpot5
                Else
                    ' Linear on height. With bounds 30 and 40 and h = 35, the result is the plain
                    ' average of the two height results.
                    arSpot7 = MathHelpers.MatrixLinearInterpolate(_hLower, _hUpper, arSpot5, arSpot6, _h)
                End If
            Case 2 'Height is greater than highest
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return arSpot7

    End Function

    ''' <summary>
    ''' Gets Components & Cladding Pressures
    ''' </summary>
    ''' <returns>2-dimensional array</returns>
    ''' <remarks>Interpolation Techniques</remarks>
    Public Function GetCCPressureArray() As Single(,)
        'Get the spot in the matrix
        Dim arSpot1 As Single(,)
        Dim arSpot2 As Single(,)
        Dim arSpot3 As Single(,)
        Dim arSpot4 As Single(,)


        'h is lower, Velocity lower
        arSpot1 = ExtractData.ExtractCCPressureArray(_hLower, _VLower)
        'h is lower, Velocity Upper
        arSpot2 = ExtractData.ExtractCCPressureArray(_hLower, _VUpper)
        'h is upper, Velocity lower
        arSpot3 = ExtractData.ExtractCCPressureArray(_hUpper, _VLower)
        'h is upper, Velocity upper
        arSpot4 = ExtractData.ExtractCCPressureArray(_hUpper, _VUpper)


        'interpolate to get ratio of velocity in the matrices
        Dim arSpot5 As Single(,) 'h is lower
        Dim arSpot6 As Single(,) 'h is upper

        Select Case MainDataVariables.intVExists
            Case 0 'velocity is less than lowest velocity
                arSpot5 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot1, _V)
                arSpot6 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot3, _V)
            Case 1 'Velocity between the velocities
                If _V = _VLower Then
                    arSpot5 = arSpot1
                    arSpot6 = arSpot3
                Else
                    ' Same reduction order as the wall tables: velocity first, height second.
                    arSpot5 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot1, arSpot2, _V ^ 2)
                    arSpot6 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot3, arSpot4, _V ^ 2)
                End If
            Case 2 'velocity greater than highest velocity
                arSpot5 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot2, _V)
                arSpot6 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot4, _V)
        End Select

        'interpolate to get ratio of height of the building in the matrices
        Dim arSpot7 As Single(,) 'h
        Select Case MainDataVariables.inthExists
            Case 0 'Height is less than lowest
                arSpot7 = arSpot5
            Case 1 'Height is between
                If _h = _hLower Then
                    arSpot7 = arSpot5
                Else
                    arSpot7 = MathHelpers.MatrixLinearInterpolate(_hLower, _hUpper, arSpot5, arSpot6, _h)
                End If
            Case 2 'Height is greater than highest
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return arSpot7

    End Function

    ''' <summary>
    ''' Gets Components & Cladding pressures for
    ''' a range less than or equal to 60ft (18m)
    ''' </summary>
    ''' <returns>2-dimensional array of data containing Components & Cladding Pressures for range <= 60 ft</returns>
    Public Function GetCCPart4Array() As Single(,)

        'Get the spot in the matrix
        Dim arSpot1 As Single(,)
        Dim arSpot2 As Single(,)
        Dim arSpot3 As Single(,)
        Dim arSpot4 As Single(,)


        'h is lower, Velocity lower
        arSpot1 = ExtractData.ExtractCCPart4Array(_hLower, _VLower)
        'h is lower, Velocity Upper
        arSpot2 = ExtractData.ExtractCCPart4Array(_hLower, _VUpper)
        'h is upper, Velocity lower
        arSpot3 = ExtractData.ExtractCCPart4Array(_hUpper, _VLower)
        'h is upper, Velocity upper
        arSpot4 = ExtractData.ExtractCCPart4Array(_hUpper, _VUpper)


        'interpolate to get ratio of velocity in the matrices
        Dim arSpot5 As Single(,) 'h is lower
        Dim arSpot6 As Single(,) 'h is upper

        Select Case MainDataVariables.intVExists
            Case 0 'velocity is less than lowest velocity
                arSpot5 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot1, _V)
                arSpot6 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot3, _V)
            Case 1 'Velocity between the velocities
                If _V = _VLower Then
                    arSpot5 = arSpot1
                    arSpot6 = arSpot3
                Else
                    ' Velocity is handled before the height adjustment below, so the 60 to 70 ft
                    ' rule affects only the height stage.
                    arSpot5 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot1, arSpot2, _V ^ 2)
                    arSpot6 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot3, arSpot4, _V ^ 2)
                End If
            Case 2 'velocity greater than highest velocity
                arSpot5 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot2, _V)
                arSpot6 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot4, _V)
        End Select

        'interpolate to get ratio of height of the building in the matrices
        Dim arSpot7 As Single(,) 'h
        'local variable for height
        Dim varHeight As Single = _h
        'if the height variable is between 60 and 70, then set the upper height = 70 ft
        If (varHeight > 60 And varHeight <= 70) Then varHeight = 70

        Select Case MainDataVariables.inthExists
            Case 0 'Height is less than lowest
                arSpot7 = arSpot5
            Case 1 'Height is between
                ' This is compared against the adjusted height, so a raised height skips the
                ' exact-hit shortcut.
                If varHeight = _hLower Then
                    arSpot7 = arSpot5
                Else
                    arSpot7 = MathHelpers.MatrixLinearInterpolate(_hLower, _hUpper, arSpot5, arSpot6, varHeight)
                End If
            Case 2 'Height is greater than highest
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return arSpot7

    End Function

    ''' <summary>
    ''' Gets Components & Cladding air pressures
    ''' </summary>
    ''' <returns>A two-dimensional array of Coefficient Component air pressures</returns>
    Public Function GetCCPart2Array() As Single(,)

        ' For a roof angle above 7 on this object and at most 9.46 in the shared
        ' MainDataVariables.RFAngle, the lower angle bound is taken as the upper one. The four
        ' lower-angle reads below then return upper-angle tables. The field keeps its bound, so
        ' later calls on this object are not affected.
        Dim varRFAngleLower As Single = _RFAngleLower
        If Me._RFAngle > 7 And MainDataVariables.RFAngle <= 9.46 Then varRFAngleLower = _RFAngleUpper

        'range 2
        'Get the spot in the matrix
        Dim arSpot1 As Single(,)
        Dim arSpot2 As Single(,)
        Dim arSpot3 As Single(,)
        Dim arSpot4 As Single(,)

        Dim arSpot5 As Single(,)
        Dim arSpot6 As Single(,)
        Dim arSpot7 As Single(,)
        Dim arSpot8 As Single(,)

        'Pull data for effective wind area lower, wind velocity lower
        'these are the higher pressures, more tedious work to get them all
        '__________ Module 2, Part 2

        arSpot1 = ExtractData.ExtractCCPart2Array(varRFAngleLower, _VLower, _WALower)
        arSpot2 = ExtractData.ExtractCCPart2Array(varRFAngleLower, _VUpper, _WALower)
        arSpot3 = ExtractData.ExtractCCPart2Array(varRFAngleLower, _VLower, _WAUpper)
        arSpot4 = ExtractData.ExtractCCPart2Array(varRFAngleLower, _VUpper, _WAUpper)

        arSpot5 = ExtractData.ExtractCCPart2Array(_RFAngleUpper, _VLower, _WALower)
        arSpot6 = ExtractData.ExtractCCPart2Array(_RFAngleUpper, _VUpper, _WALower)
        arSpot7 = ExtractData.ExtractCCPart2Array(_RFAngleUpper, _VLower, _WAUpper)
        arSpot8 = ExtractData.ExtractCCPart2Array(_RFAngleUpper, _VUpper, _WAUpper)

        'interpolate ratio of velocity in the matrices
        Dim arSpot9 As Single(,) 'in relation velocity, ra lower, wa lower
        Dim arSpot10 As Single(,) 'in relation velocity, ra lower, wa upper
        Dim arSpot11 As Single(,) 'in relation velocity, ra upper, wa lower
        Dim arSpot12 As Single(,) 'in relation velocity, ra upper, wa upper

        ' These tables read a separate flag, intVExistsExtra, so their velocity range check is set
        ' apart from intVExists.
        Select Case MainDataVariables.intVExistsExtra
            Case 0 'velocity Less than lowest velocity
                arSpot9 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot1, _V)
                arSpot10 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot3, _V)
                arSpot11 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot5, _V)
                arSpot12 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot7, _V)
            Case 1 'velocity Between the velocities
                If _V = _VLower Then
                    arSpot9 = arSpot1
                    arSpot10 = arSpot3
                    arSpot11 = arSpot5
                    arSpot12 = arSpot7
                Else
                    arSpot9 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot1, arSpot2, _V ^ 2)
                    arSpot10 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot3, arSpot4, _V ^ 2)
                    arSpot11 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot5, arSpot6, _V ^ 2)
                    arSpot12 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot7, arSpot8, _V ^ 2)
                End If
            Case 2 'velocity Greater than highest velocity
                arSpot9 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot2, _V)
                arSpot10 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot4, _V)
                arSpot11 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot6, _V)
                arSpot12 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot8, _V)
        End Select

        'interpolate ratio of the wind area
        Dim arSpot13 As Single(,) 'in relation roof angle lower
        Dim arSpot14 As Single(,) 'in relation to roof angle Upper

        ' Case 0 takes the lower-area tables and case 2 takes the upper-area tables as they are,
        ' so areas outside the table are clamped, not extrapolated.
        Select Case MainDataVariables.intWAExists
            Case 0 'wind area <= 10 sq ft
                arSpot13 = arSpot9
                arSpot14 = arSpot11
            Case 1 'wind area between
                If _WA = _WALower Then
                    arSpot13 = arSpot9
                    arSpot14 = arSpot11
                Else
                    ' Area is blended linearly, not on its square as velocity is.
                    arSpot13 = MathHelpers.MatrixLinearInterpolate(_WALower, _WAUpper, arSpot9, arSpot10, _WA)
                    arSpot14 = MathHelpers.MatrixLinearInterpolate(_WALower, _WAUpper, arSpot11, arSpot12, _WA)
                End If
            Case 2 'wind area greater than limit
                ' Above the area limit the upper-area results are used as is.
                arSpot13 = arSpot10
                arSpot14 = arSpot12
        End Select

        'interpolate ratio of roof angle
        Dim arSpot15 As Single(,) 'combined results, a result at h lower

        Select Case MainDataVariables.intRFAngleExists
            Case 0 'roof angle lower than 0 degrees
                arSpot15 = arSpot13
            Case 1 'roof angle between
                ' No blend between roof angles happens here. An angle equal to the lower bound
                ' takes the lower-angle result, and any other in-range angle takes the upper-angle
                ' result outright.
                If _RFAngle = _RFAngleLower Then
                    arSpot15 = arSpot13
                Else
                    ' This uses the upper-angle result even when the angle lies only slightly
                    ' above the lower bound.
                    arSpot15 = arSpot14
                End If
            Case 2 'roof angle greater than limit 45
                MsgBox("Angle input exceeds 45 degrees")
        End Select

        Return arSpot15

    End Function

    ''' <summary>
    ''' Gets Components & Cladding air pressures for the walls at all tributary areas
    ''' </summary>
    ''' <returns>A two-dimensional array of Coefficient Component air pressures</returns>
    Public Function GetCCPart2WallArray() As Single(,)

        'range 2
        'Get the spot in the matrix
        Dim arSpot1 As Single(,)
        Dim arSpot2 As Single(,)
        Dim arSpot3 As Single(,)
        Dim arSpot4 As Single(,)

        'Pull data for effective wind area lower, wind velocity lower
        'these are the higher pressures, more tedious work to get them all
        '__________ Module 2, Part 2
        arSpot1 = ExtractData.ExtractCCPart2WallsArray(90, _VLower, _WALower)
        arSpot2 = ExtractData.ExtractCCPart2WallsArray(90, _VUpper, _WALower)
        arSpot3 = ExtractData.ExtractCCPart2WallsArray(90, _VLower, _WAUpper)
        arSpot4 = ExtractData.ExtractCCPart2WallsArray(90, _VUpper, _WAUpper)


        'interpolate ratio of velocity in the matrices
        Dim arSpot5 As Single(,) 'in relation velocity, ra lower, wa lower
        Dim arSpot6 As Single(,) 'in relation velocity, ra lower, wa upper

        Select Case MainDataVariables.intVExistsExtra
            Case 0 'velocity Less than lowest velocity
                arSpot5 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot1, _V)
                arSpot6 = MathHelpers.MatrixSquareMagInterpolate(_VLower, arSpot3, _V)
            Case 1 'velocity Between the velocities
                If _V = _VLower Then
                    arSpot5 = arSpot1
                    arSpot6 = arSpot3
                Else
                    arSpot5 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot1, arSpot2, _V ^ 2)
                    arSpot6 = MathHelpers.MatrixLinearInterpolate(_VLower ^ 2, _VUpper ^ 2, arSpot3, arSpot4, _V ^ 2)
                End If
            Case 2 'velocity Greater than highest velocity
                arSpot5 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot2, _V)
                arSpot6 = MathHelpers.MatrixSquareMagInterpolate(_VUpper, arSpot4, _V)
        End Select


        'interpolate ratio of the wind area
        Dim arSpot7 As Single(,) 'in relation wind area

        ' Out-of-range areas are clamped to the nearest area table, the same as the roof version.
        Select Case MainDataVariables.intWAExists
            Case 0 'wind area <= 10 sq ft
                arSpot7 = arSpot5
            Case 1 'wind area between
                If _WA = _WALower Then
                    arSpot7 = arSpot5
                Else
                    ' With bounds 10 and 20 and WA 15, each area table gets a weight of 0.5.
                    arSpot7 = MathHelpers.MatrixLinearInterpolate(_WALower, _WAUpper, arSpot5, arSpot6, _WA)
                End If
            Case 2 'wind area Greater than limit
                arSpot7 = arSpot6
        End Select

        Return arSpot7

    End Function

    ''' <summary>
    ''' Gets the exposure adjustment factor (EAF) at the height h
    ''' </summary>
    ''' <returns>A single number</returns>
    Public Function GetEAFValue() As Single
        Dim sngEAF As Single

        ' Below the lowest height the factor is read at _hLower, not at _h. Small heights
        ' therefore share the lowest tabulated value.
        Select Case MainDataVariables.inthExists
            Case 0 'h is less than 15
                sngEAF = ExtractData.ExtractExposureAdjustmentFactor(_hLower)
            Case 1 'h is between
                If _h = _hLower Then
                    sngEAF = ExtractData.ExtractExposureAdjustmentFactor(_h)
                Else
                    ' Both bounding factors are read and blended linearly on height. With bounds
                    ' 15 and 20 and h = 17, the weight on the upper value is 0.4.
                    Dim eafLower As Single = ExtractData.ExtractExposureAdjustmentFactor(_hLower)
                    Dim eafUpper As Single = ExtractData.ExtractExposureAdjustmentFactor(_hUpper)
                    ' This returns a single factor, not a matrix, so the scalar helper is used
                    ' instead of the matrix one.
                    sngEAF = MathHelpers.LinearInterpolate(_hLower, _hUpper, eafLower, eafUpper, _h)
                End If
            Case 2 'h is greater than 160
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return sngEAF
    End Function

    ''' <summary>
    ''' Gets lambda, the adjustment factor for building height and exposure
    ''' </summary>
    ''' <returns>A single number</returns>
    Public Function GetLambdaValue() As Single
        Dim sngLambda As Single

        ' This follows the same height handling as GetEAFValue: clamp below the table, read
        ' directly on an exact hit, and blend linearly between bounds.
        Select Case MainDataVariables.inthExists
            Case 0 'h is less than lower limit
                sngLambda = ExtractData.ExtractLambda(_hLower)
            Case 1 'h is between
                If _h = _hLower Then
                    sngLambda = ExtractData.ExtractLambda(_h)
                Else
                    Dim lambdaLower As Single = ExtractData.ExtractLambda(_hLower)
                    Dim lambdaUpper As Single = ExtractData.ExtractLambda(_hUpper)
                    ' This is blended on height alone. Velocity and roof angle do not enter this
                    ' value.
                    sngLambda = MathHelpers.LinearInterpolate(_hLower, _hUpper, lambdaLower, lambdaUpper, _h)
                End If
            Case 2 'h is higher than the highest limit
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return sngLambda
    End Function

End Class
