''' <summary>
''' Builds pressure tables for inputs that fall between tabulated points. It fetches the tables at
''' the lower and upper tabulated values around each input and blends them. Three classes stack: the
''' velocity class blends across velocity, the roof-angle class adds a blend across roof angle, and
''' the height class adds a blend across height, each reusing the bracket fields its bases hold.
''' Where several axes apply, velocity is collapsed first, then roof angle, then height. For each
''' axis, intVExists, intRFAngleExists and inthExists choose between a lower-table path (0), a
''' bracketed path (1) and an upper-table path or a limit message (2). The bracket bounds must be
''' set through the constructors or properties before any Get method is called.
''' </summary>
Public Class cVelocityInterpolatedPressure
    Inherits cTabulatedPressure
    ''' <summary>
    ''' Tabulated velocities that bracket _V; every extract call in this class looks up tables at
    ''' these two values rather than at _V itself.
    ''' </summary>
    Protected _VLower, _VUpper
    Public Property VelocityLower As Single
        Set(value As Single)
            ' A negative value is ignored and the previous bound kept; the parameterised
            ' constructor assigns without this check.
            If value >= 0 Then _VLower = value
        End Set
        Get
            Return _VLower
        End Get
    End Property
    Public Property VelocityUpper As Single
        Set(value As Single)
            If value >= 0 Then _VUpper = value
        End Set
        Get
            Return _VUpper
        End Get
    End Property
    ''' <summary>
    ''' Leaves both bounds at zero, so the Get methods look up tables at velocity zero until the
    ''' properties are set.
    ''' </summary>
    Public Sub New()
        _VLower = 0
        _VUpper = 0
    End Sub
    ''' <summary>
    ''' Passes the target inputs to the base and stores the velocity bracket, skipping the
    ''' non-negative check the properties apply.
    ''' </summary>
    Public Sub New(Height As Single, RoofAngle As Single, Velocity As Single,
                   VelocityLower As Single, VelocityUpper As Single)
        MyBase.New(Height, RoofAngle, Velocity)
        _VLower = VelocityLower
        _VUpper = VelocityUpper
    End Sub
    ''' <summary>
    ''' Declared without Overrides, so it hides the base method: a call through a cTabulatedPressure
    ''' reference still returns the plain lookup at _V. It looks up the wall table at both
    ''' bracketing velocities at height _h, then derives the result for _V.
    ''' </summary>
    Public Function GetWallPressureArray() As Single(,)
        Dim wallVLower As Single(,) = ExtractMWFRSWallPressureArray(_h, _VLower)
        Dim wallVUpper As Single(,) = ExtractMWFRSWallPressureArray(_h, _VUpper)

        Dim a As Single(,)

        ' Case 0 derives the result from the lower table alone, case 1 blends the two tables, and
        ' case 2 derives it from the upper table alone. Any other value leaves a as Nothing.
        Select Case intVExists

            Case 0

                a = MatrixSquareMagInterpolate(_VLower, wallVLower, _V)
            Case 1

                ' An exact hit on the lower tabulated velocity returns that table as is. For
                ' example, _V = 110 with bounds 110 and 120 skips the blend entirely.
                If _V = _VLower Then
                    a = wallVLower
                Else
                    a = MatrixSquareInterpolate(_VLower, _VUpper, wallVLower, wallVUpper, _V)
                End If

            Case 2

                a = MatrixSquareMagInterpolate(_VUpper, wallVUpper, _V)

        End Select

        Return a

    End Function
    ''' <summary>
    ''' Follows the same three-way choice as the wall method, but the roof tables are looked up at
    ''' the single roof angle _RFAngle, with no angle blending at this level.
    ''' </summary>
    Public Function GetRoofPressureArray() As Single(,)
        Dim roofVLower As Single(,) = ExtractMWFRSRoofPressureArray(_h, _RFAngle, _VLower)
        Dim roofVUpper As Single(,) = ExtractMWFRSRoofPressureArray(_h, _RFAngle, _VUpper)

        Dim a As Single(,)
        Select Case intVExists
            Case 0
                a = MatrixSquareMagInterpolate(_VLower, roofVLower, _V)
            Case 1
                If _V = _VLower Then
                    a = roofVLower
                Else
                    a = MatrixSquareInterpolate(_VLower, _VUpper, roofVLower, roofVUpper, _V)
                End If
            Case 2
                a = MatrixSquareMagInterpolate(_VUpper, roofVUpper, _V)
        End Select

        Return a

    End Function
    ''' <summary>
    ''' Applies the same pattern to the components and cladding tables, which are looked up by
    ''' height and velocity only.
    ''' </summary>
    Public Function GetCCPressureArray() As Single(,)
        Dim CCPVLower As Single(,) = ExtractCCpressureArray(_h, _VLower)
        Dim CCPVUpper As Single(,) = ExtractCCpressureArray(_h, _VUpper)

        Dim a As Single(,)
        Select Case intVExists
            Case 0
                a = MatrixSquareMagInterpolate(_VLower, CCPVLower, _V)
            Case 1
                If _V = _VLower Then
                    a = CCPVLower
                Else
                    a = MatrixSquareInterpolate(_VLower, _VUpper, CCPVLower, CCPVUpper, _V)
                End If
            Case 2
                a = MatrixSquareMagInterpolate(_VUpper, CCPVUpper, _V)
        End Select

        Return a

    End Function
End Class
''' <summary>
''' Adds a roof-angle bracket on top of the velocity bracket. Only the roof method uses it; the wall
''' and component methods are inherited from the velocity class unchanged.
''' </summary>
Public Class cRFAngleInterpolatedPressure
    Inherits cVelocityInterpolatedPressure
    ''' <summary>
    ''' Tabulated roof angles that bracket _RFAngle, validated by the properties below in the same
    ''' way as the velocity bounds.
    ''' </summary>
    Protected _RFAngleLower, _RFAngleUpper
    Public Property RoofAngleLower As Single
        Set(value As Single)
            If value >= 0 Then _RFAngleLower = value
        End Set
        Get
            Return _RFAngleLower
        End Get
    End Property
    Public Property RoofAngleUpper As Single
        Set(value As Single)
            If value >= 0 Then _RFAngleUpper = value
        End Set
        Get
            Return _RFAngleUpper
        End Get
    End Property
    Public Sub New()
        _RFAngleLower = 0
        _RFAngleUpper = 0
    End Sub
    Public Sub New(Height As Single, RoofAngle As Single,
                   RoofAngleLower As Single, RoofAngleUpper As Single,
                   Velocity As Single, VelocityLower As Single, VelocityUpper As Single)
        MyBase.New(Height, RoofAngle, Velocity, VelocityLower, VelocityUpper)
        _RFAngleLower = RoofAngleLower
        _RFAngleUpper = RoofAngleUpper
    End Sub
    ''' <summary>
    ''' Looks up four roof tables, one per corner of the angle and velocity bracket, all at height
    ''' _h. The velocity pass then collapses them, so that m holds the lower-angle result at _V and
    ''' n the upper-angle result.
    ''' </summary>
    Public Function GetRoofPressureArray() As Single(,)
        Dim roofAngleLowerVLower As Single(,) = ExtractMWFRSRoofPressureArray(_h, _RFAngleLower, _VLower)
        Dim roofAngleLowerVUpper As Single(,) = ExtractMWFRSRoofPressureArray(_h, _RFAngleLower, _VUpper)
        Dim roofAngleUpperVLower As Single(,) = ExtractMWFRSRoofPressureArray(_h, _RFAngleUpper, _VLower)
        Dim roofAngleUpperVUpper As Single(,) = ExtractMWFRSRoofPressureArray(_h, _RFAngleUpper, _VUpper)

        Dim m As Single(,), n As Single(,)
        Select Case intVExists
            Case 0
                m = MatrixSquareMagInterpolate(_VLower, roofAngleLowerVLower, _V)
                n = MatrixSquareMagInterpolate(_VLower, roofAngleUpperVLower, _V)
            Case 1
                If _V = _VLower Then
                    m = roofAngleLowerVLower
                    n = roofAngleUpperVLower
                Else
                    m = MatrixSquareInterpolate(_VLower, _VUpper, roofAngleLowerVLower, roofAngleLowerVUpper, _V)
                    n = MatrixSquareInterpolate(_VLower, _VUpper, roofAngleUpperVLower, roofAngleUpperVUpper, _V)
                End If
            Case 2
                m = MatrixSquareMagInterpolate(_VUpper, roofAngleLowerVUpper, _V)
                n = MatrixSquareMagInterpolate(_VUpper, roofAngleUpperVUpper, _V)
        End Select

        Dim a As Single(,)
        ' Case 0 keeps the lower-angle result m and ignores n. Case 2 only shows the message, so a
        ' stays unassigned and Nothing is returned.
        Select Case intRFAngleExists
            Case 0
                a = m
            Case 1
                ' Sitting exactly on the lower tabulated angle returns m without blending;
                ' otherwise m and n are blended by _RFAngle.
                If _RFAngle = _RFAngleLower Then
                    a = m
                Else
                    a = MatrixLinearInterpolate(_RFAngleLower, _RFAngleUpper, m, n, _RFAngle)
                End If
            Case 2
                MsgBox("Roof Angle input is higher than limit value 45 degrees")
        End Select

        Return a

    End Function
End Class
''' <summary>
''' Adds a height bracket. The roof, wall and component methods each blend across height as their
''' last pass, and GetEAFValue blends a single factor by height.
''' </summary>
Public Class cHeightInterpolatedPressure
    Inherits cRFAngleInterpolatedPressure
    Protected _hLower, _hUpper
    Public Property HeightLower As Single
        Set(value As Single)
            If value >= 0 Then _hLower = value
        End Set
        Get
            Return _hLower
        End Get
    End Property
    Public Property HeightUpper As Single
        Set(value As Single)
            If value >= 0 Then _hUpper = value
        End Set
        Get
            Return _hUpper
        End Get
    End Property
    ''' <summary>
    ''' Leaves the height bracket at zero until HeightLower and HeightUpper are set.
    ''' </summary>
    Public Sub New()
        _hLower = 0
        _hUpper = 0
    End Sub
    Public Sub New(Height As Single, HeightLower As Single, HeightUpper As Single,
                   RoofAngle As Single,
                   RoofAngleLower As Single, RoofAngleUpper As Single,
                   Velocity As Single, VelocityLower As Single, VelocityUpper As Single)
        MyBase.New(Height, RoofAngle, RoofAngleLower, RoofAngleUpper, Velocity, VelocityLower, VelocityUpper)
        _hLower = HeightLower
        _hUpper = HeightUpper
    End Sub

    ''' <summary>
    ''' Looks up eight roof tables, one per corner of the height, angle and velocity cube. These are
    ''' reduced step by step, one axis at a time.
    ''' </summary>
    Public Function GetRoofPressureArray() As Single(,)
        Dim roofHLowerAngleLowerVLower As Single(,) = ExtractMWFRSRoofPressureArray(_hLower, _RFAngleLower, _VLower)
        Dim roofHLowerAngleLowerVUpper As Single(,) = ExtractMWFRSRoofPressureArray(_hLower, _RFAngleLower, _VUpper)

        Dim roofHLowerAngleUpperVLower As Single(,) = ExtractMWFRSRoofPressureArray(_hLower, _RFAngleUpper, _VLower)
        Dim roofHLowerAngleUpperVUpper As Single(,) = ExtractMWFRSRoofPressureArray(_hLower, _RFAngleUpper, _VUpper)

        Dim roofHUpperAngleLowerVLower As Single(,) = ExtractMWFRSRoofPressureArray(_hUpper, _RFAngleLower, _VLower)
        Dim roofHUpperAngleLowerVUpper As Single(,) = ExtractMWFRSRoofPressureArray(_hUpper, _RFAngleLower, _VUpper)

        Dim roofHUpperAngleUpperVLower As Single(,) = ExtractMWFRSRoofPressureArray(_hUpper, _RFAngleUpper, _VLower)
        Dim roofHUpperAngleUpperVUpper As Single(,) = ExtractMWFRSRoofPressureArray(_hUpper, _RFAngleUpper, _VUpper)

        ' After the velocity pass, m and n are the lower-height results at the lower and upper
        ' angle, and o and p are the same pair at the upper height.
        Dim m As Single(,), n As Single(,), o As Single(,), p As Single(,)
        Select Case intVExists
            Case 0
                m = MatrixSquareMagInterpolate(_VLower, roofHLowerAngleLowerVLower, _V)
                n = MatrixSquareMagInterpolate(_VLower, roofHLowerAngleUpperVLower, _V)
                o = MatrixSquareMagInterpolate(_VLower, roofHUpperAngleLowerVLower, _V)
                p = MatrixSquareMagInterpolate(_VLower, roofHUpperAngleUpperVLower, _V)
            Case 1
                ' An exact hit on the lower velocity copies the four lower-velocity tables
                ' directly.
                If _V = _VLower Then
                    m = roofHLowerAngleLowerVLower
                    n = roofHLowerAngleUpperVLower
                    o = roofHUpperAngleLowerVLower
                    p = roofHUpperAngleUpperVLower
                Else
                    m = MatrixSquareInterpolate(_VLower, _VUpper, roofHLowerAngleLowerVLower, roofHLowerAngleLowerVUpper, _V)
                    n = MatrixSquareInterpolate(_VLower, _VUpper, roofHLowerAngleUpperVLower, roofHLowerAngleUpperVUpper, _V)
                    o = MatrixSquareInterpolate(_VLower, _VUpper, roofHUpperAngleLowerVLower, roofHUpperAngleLowerVUpper, _V)
                    p = MatrixSquareInterpolate(_VLower, _VUpper, roofHUpperAngleUpperVLower, roofHUpperAngleUpperVUpper, _V)
                End If
            Case 2
                m = MatrixSquareMagInterpolate(_VUpper, roofHLowerAngleLowerVUpper, _V)
                n = MatrixSquareMagInterpolate(_VUpper, roofHLowerAngleUpperVUpper, _V)
                o = MatrixSquareMagInterpolate(_VUpper, roofHUpperAngleLowerVUpper, _V)
                p = MatrixSquareMagInterpolate(_VUpper, roofHUpperAngleUpperVUpper, _V)
        End Select


        Dim q As Single(,), r As Single(,)
        ' The angle pass reduces to q at the lower height and r at the upper height. Case 0 takes
        ' the lower-angle tables m and o, ignoring n and p.
        Select Case intRFAngleExists
            Case 0
                q = m
                r = o
            Case 1
                If _RFAngle = _RFAngleLower Then
                    q = m
                    r = o
                Else
                    q = MatrixLinearInterpolate(_RFAngleLower, _RFAngleUpper, m, n, _RFAngle)
                    r = MatrixLinearInterpolate(_RFAngleLower, _RFAngleUpper, o, p, _RFAngle)
                End If
            Case 2
                ' No angle result above the table, so there is nothing to blend by height.
                MsgBox("Roof Angle input is higher than limit value 45 degrees")
                Return Nothing
        End Select

        Dim a As Single(,)
        ' This is the final height pass. For example, with heights 25 and 40 and _h = 25, the
        ' lower-height result q is returned without blending. In case 2 the message is shown and a
        ' is returned as Nothing.
        Select Case inthExists
            Case 0
                a = q
            Case 1
                If _h = _hLower Then
                    a = q
                Else
                    a = MatrixLinearInterpolate(_hLower, _hUpper, q, r, _h)
                End If

            Case 2
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return a

    End Function

    ''' <summary>
    ''' Looks up four wall tables at the corners of the height and velocity bracket. Velocity is
    ''' collapsed first into m (lower height) and n (upper height), then height is blended.
    ''' </summary>
    Public Function GetWallPressureArray() As Single(,)
        Dim wallHLowerVLower As Single(,) = ExtractMWFRSWallPressureArray(_hLower, _VLower)
        Dim wallHLowerVUpper As Single(,) = ExtractMWFRSWallPressureArray(_hLower, _VUpper)
        Dim wallHUpperVLower As Single(,) = ExtractMWFRSWallPressureArray(_hUpper, _VLower)
        Dim wallHUpperVUpper As Single(,) = ExtractMWFRSWallPressureArray(_hUpper, _VUpper)

        Dim m As Single(,), n As Single(,)
        Select Case intVExists
            Case 0
                m = MatrixSquareMagInterpolate(_VLower, wallHLowerVLower, _V)
                n = MatrixSquareMagInterpolate(_VLower, wallHUpperVLower, _V)
            Case 1
                If _V = _VLower Then
                    m = wallHLowerVLower
                    n = wallHUpperVLower
                Else
                    m = MatrixSquareInterpolate(_VLower, _VUpper, wallHLowerVLower, wallHLowerVUpper, _V)
                    n = MatrixSquareInterpolate(_VLower, _VUpper, wallHUpperVLower, wallHUpperVUpper, _V)
                End If
            Case 2
                m = MatrixSquareMagInterpolate(_VUpper, wallHLowerVUpper, _V)
                n = MatrixSquareMagInterpolate(_VUpper, wallHUpperVUpper, _V)
        End Select

        Dim a As Single(,)
        ' Case 0 returns the lower-height result m regardless of _h; case 2 shows the message and
        ' leaves a as Nothing.
        Select Case inthExists
            Case 0
                a = m
            Case 1
                If _h = _hLower Then
                    a = m
                Else
                    a = MatrixLinearInterpolate(_hLower, _hUpper, m, n, _h)
                End If

            Case 2
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return a

    End Function

    ''' <summary>
    ''' Applies the same two-pass scheme as the wall method to the component and cladding tables.
    ''' </summary>
    Public Function GetCCPressureArray() As Single(,)
        Dim CCPHLowerVLower As Single(,) = ExtractCCpressureArray(_hLower, _VLower)
        Dim CCPHLowerVUpper As Single(,) = ExtractCCpressureArray(_hLower, _VUpper)
        Dim CCPHUpperVLower As Single(,) = ExtractCCpressureArray(_hUpper, _VLower)
        Dim CCPHUpperVUpper As Single(,) = ExtractCCpressureArray(_hUpper, _VUpper)

        Dim m As Single(,), n As Single(,)
        Select Case intVExists
            Case 0
                m = MatrixSquareMagInterpolate(_VLower, CCPHLowerVLower, _V)
                n = MatrixSquareMagInterpolate(_VLower, CCPHUpperVLower, _V)
            Case 1
                If _V = _VLower Then
                    m = CCPHLowerVLower
                    n = CCPHUpperVLower
                Else
                    m = MatrixSquareInterpolate(_VLower, _VUpper, CCPHLowerVLower, CCPHLowerVUpper, _V)
                    n = MatrixSquareInterpolate(_VLower, _VUpper, CCPHUpperVLower, CCPHUpperVUpper, _V)
                End If
            Case 2
                m = MatrixSquareMagInterpolate(_VUpper, CCPHLowerVUpper, _V)
                n = MatrixSquareMagInterpolate(_VUpper, CCPHUpperVUpper, _V)
        End Select

        Dim a As Single(,)
        ' As in the wall method, case 0 uses only the lower-height result, and case 2 returns
        ' Nothing after the message.
        Select Case inthExists
            Case 0
                a = m
            Case 1
                If _h = _hLower Then
                    a = m
                Else
                    a = MatrixLinearInterpolate(_hLower, _hUpper, m, n, _h)
                End If

            Case 2
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return a

    End Function
    ''' <summary>
    ''' Gives a single exposure adjustment factor for _h. Case 0 uses the factor at _hLower
    ''' regardless of _h, and case 1 blends the lower and upper factors by _h unless _h equals
    ''' _hLower. Case 2 shows the message and returns 0, the default value of a Single.
    ''' </summary>
    Public Function GetEAFValue() As Single

        Dim a As Single
        Select Case inthExists
            Case 0
                a = ExtractExposureAdjustmentFactor(_hLower)
            Case 1
                If _h = _hLower Then
                    a = ExtractExposureAdjustmentFactor(_h)
                Else
                    Dim m As Single = ExtractExposureAdjustmentFactor(_hLower)
                    Dim n As Single = ExtractExposureAdjustmentFactor(_hUpper)
                    a = LinearInterpolate(_hLower, _hUpper, m, n, _h)
                End If

            Case 2
                MsgBox("Height input is higher than limit value h = 160 ft")
        End Select

        Return a

    End Function

End Class
