' Holds three PointF points, a zone value typed as Object and a brush, with the points kept in
' argument order.
Imports System.Drawing
Public Class ThreeZoneArea
    Public Property n1() As System.Drawing.PointF
    Public Property n2() As System.Drawing.PointF
    Public Property n3() As System.Drawing.PointF

    Public Property Zn() As Object
    ''' <summary>
    ''' Neither constructor sets this, so it stays Nothing until assigned.
    ''' </summary>
    Public Property BrushColor() As System.Drawing.SolidBrush

    Public Sub New()

    End Sub

    Public Sub New(ByVal ZoneNumber As Object, ByVal FirstPoint As System.Drawing.PointF, ByVal ScndPoint As System.Drawing.PointF, ByVal ThrdPoint As System.Drawing.PointF)
        n1 = FirstPoint
        n2 = ScndPoint
        n3 = ThrdPoint
        Zn = ZoneNumber
    End Sub

End Class
