' Holds six PointF points together with a zone value of any type and a brush. The class only
' stores these values and does no drawing or validation.
Imports System.Drawing
Public Class SixZoneArea
    Public Property n1() As System.Drawing.PointF
    Public Property n2() As System.Drawing.PointF
    Public Property n3() As System.Drawing.PointF
    Public Property n4() As System.Drawing.PointF
    Public Property n5() As System.Drawing.PointF
    Public Property n6() As System.Drawing.PointF

    ''' <summary>
    ''' Typed as Object, so any value, including Nothing, can be stored, and readers must cast it
    ''' back.
    ''' </summary>
    Public Property Zn() As Object
    ''' <summary>
    ''' Neither constructor sets this, so it stays Nothing until a caller assigns it.
    ''' </summary>
    Public Property BrushColor() As System.Drawing.SolidBrush

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The arguments map in order, FirstPoint to n1 through SxthPoint to n6.
    ''' </summary>
    Public Sub New(ByVal ZoneNumber As Object, ByVal FirstPoint As System.Drawing.PointF, ByVal ScndPoint As System.Drawing.PointF, ByVal ThrdPoint As System.Drawing.PointF, ByVal FrthPoint As System.Drawing.PointF, ByVal FfthPoint As System.Drawing.PointF, ByVal SxthPoint As System.Drawing.PointF)
        n1 = FirstPoint
        n2 = ScndPoint
        n3 = ThrdPoint
        n4 = FrthPoint
        n5 = FfthPoint
        n6 = SxthPoint
        Zn = ZoneNumber
    End Sub

End Class
