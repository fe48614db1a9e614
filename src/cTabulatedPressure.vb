''' <summary>
''' Holds one set of inputs (velocity, height and roof angle) and returns the wall, roof and
''' component pressure tables looked up directly at those inputs, with no blending between tabulated
''' values. The interpolating classes derive from it and reuse its three fields.
''' </summary>
Public Class cTabulatedPressure
    Protected _V As Single
    Protected _h As Single
    Protected _RFAngle As Single
    Public Property Velocity As Single
        Set(value As Single)
            ' Negative input is ignored and the old value kept. The same rule holds for Height and
            ' RoofAngle, while the constructors assign without it.
            If value >= 0 Then _V = value
        End Set
        Get
            Return _V
        End Get
    End Property
    Public Property Height As Single
        Set(value As Single)
            If value >= 0 Then _h = value
        End Set
        Get
            Return _h
        End Get
    End Property
    Public Property RoofAngle As Single
        Set(value As Single)
            If value >= 0 Then _RFAngle = value
        End Set
        Get
            Return _RFAngle
        End Get
    End Property
    Public Sub New()
        _V = 0.0
        _h = 0.0
        _RFAngle = 0.0
    End Sub
    Public Sub New(Height As Single, RoofAngle As Single, Velocity As Single)
        _V = Velocity
        _h = Height
        _RFAngle = RoofAngle
    End Sub
    Public Function GetWallPressureArray() As Single(,)
        Return ExtractMWFRSWallPressureArray(_h, _V)
    End Function
    Public Function GetRoofPressureArray() As Single(,)
        Return ExtractMWFRSRoofPressureArray(_h, _RFAngle, _V)
    End Function
    Public Function GetCCPressureArray() As Single(,)
        Return ExtractCCPressureArray(_h, _V)
    End Function
End Class
