''' <summary>
''' Stores an integer Number and two PointF points; the three-argument constructor assigns them
''' directly, while the empty one leaves all three at zero.
''' </summary>
Public Class Element
    Public Property Number() As Integer
    Public Property Sn() As System.Drawing.PointF
    Public Property En() As System.Drawing.PointF

    Public Sub New()

    End Sub

    Public Sub New(ByVal elementnumber As Integer, ByVal startnode As System.Drawing.PointF, ByVal endnode As System.Drawing.PointF)
        Number = elementnumber
        Sn = startnode
        En = endnode
    End Sub

End Class
