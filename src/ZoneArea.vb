' Holds four PointF points, a zone value typed as Object and a brush. The full constructor stores
' the points in argument order, n1 to n4.
Imports System.Drawing
Public Class ZoneArea
    Public Property n1() As System.Drawing.PointF
    Public Property n2() As System.Drawing.PointF
    Public Property n3() As System.Drawing.PointF
    Public Property n4() As System.Drawing.PointF

    Public Property Zn() As Object
    ''' <summary>
    ''' Neither constructor sets this, so it remains Nothing unless a caller assigns it.
    ''' </summary>
    Public Property BrushColor() As System.Drawing.SolidBrush

    Public Sub New()

    End Sub

    Public Sub New(ByVal ZoneNumber As Object, ByVal FirstPoint As System.Drawing.PointF, ByVal ScndPoint As System.Drawing.PointF, ByVal ThrdPoint As System.Drawing.PointF, ByVal FrthPoint As System.Drawing.PointF)
        n1 = FirstPoint
        n2 = ScndPoint
        n3 = ThrdPoint
        n4 = FrthPoint
        Zn = ZoneNumber
    End Sub

End Class
