Imports System.Drawing.Drawing2D

''' <summary>
''' The MWFRS roof zones on the building: zones 1 and 2 on the windward and leeward slopes for wind
''' normal to the ridge (along B, roofs of 10 degrees and more), zones 3, 4 and 5 from 0 to h/2,
''' h/2 to h and h to 2h from the windward edge otherwise. On screen (writingreport = 0) it shows
''' wind along L beside wind along B; for the report it draws one of them (writingreport = 1: along
''' L, 2: along B) into savemwfrs.
''' </summary>
Public Class wfDrawingMWFRS
    Public savemwfrs As Bitmap

    ''' <summary>The point of the roof surface at length l and width w (ft) of the building.</summary>
    Public Function RoofPoint(l As Single, w As Single) As PointF
        ' Share of the rise hrt - hsw the roof has reached at (l, w).
        Dim rise As Single
        Select Case strRoofType
            Case "Monoslope" : rise = w / sngB
            Case "Gable" : rise = Math.Min(w, sngB - w) / (sngB / 2)
            Case "Mansard" : rise = Math.Min(Math.Min(w, sngB - w), sngB / 3) / (sngB / 3)
            Case "Hip" : rise = Math.Min(Math.Min(w, sngB - w) / (sngB / 2), Math.Min(l, sngLength - l) / (sngLength / 4))
        End Select
        Return MirrorNodeAlongh(MirrorNodeAlongb(MirrorNodeAlongl(node1, l), w), hsw + rise * (hrt - hsw))
    End Function

    ''' <summary>
    ''' The roof zones for wind along L (direction 1) or along B (2), each the part of the roof over
    ''' a strip of the plan: its outline follows the roof over ridges and hips.
    ''' </summary>
    Public Function GetMWFRSRoofAreas(direction As Integer) As IEnumerable(Of KeyValuePair(Of Integer, PointF()))
        Dim depth As Single = If(direction = 1, sngLength, sngB)
        ' Zones and their bounds along the wind, from the windward edge.
        Dim strips As New List(Of Single())
        If direction = 2 AndAlso strRoofType <> "Flat" AndAlso MainDataVariables.RFAngle >= 10 Then
            If strRoofType = "Monoslope" Then
                strips.Add({1, 0, depth})
            Else
                strips.Add({1, 0, depth / 2})
                strips.Add({2, depth / 2, depth})
            End If
        Else
            Dim bounds As Single() = {0, sngHeight / 2, sngHeight, 2 * sngHeight}
            For zone As Integer = 3 To 5
                If bounds(zone - 3) < depth Then strips.Add({zone, bounds(zone - 3), Math.Min(bounds(zone - 2), depth)})
            Next
        End If
        Dim areas As New List(Of KeyValuePair(Of Integer, PointF()))
        Const n As Integer = 24
        For Each s In strips
            Dim outline As New List(Of PointF)
            Dim across As Single = If(direction = 1, sngB, sngLength)
            For k As Integer = 0 To n
                outline.Add(If(direction = 1, RoofPoint(s(1), across * k / n), RoofPoint(across * k / n, s(1))))
            Next
            For k As Integer = n To 0 Step -1
                outline.Add(If(direction = 1, RoofPoint(s(2), across * k / n), RoofPoint(across * k / n, s(2))))
            Next
            areas.Add(New KeyValuePair(Of Integer, PointF())(CInt(s(0)), outline.ToArray()))
        Next
        Return areas
    End Function

    ''' <summary>Sets BrushColor to the fill of MWFRS roof zone Zn.</summary>
    Public Sub DefineMWFRSAreaColors(Zn As Integer)
        BrushColor.Dispose()
        BrushColor = New SolidBrush({Color3e, Color3r, Color416, Color516, Color2}(Zn - 1))
    End Sub

    ''' <summary>
    ''' Draws the building with the roof zones for wind along L (1) or B (2) into a new picture of
    ''' width by height pixels, with the wind arrow and the zone numbers.
    ''' </summary>
    Public Function PlotMWFRS(direction As Integer, width As Integer, height As Integer) As Bitmap
        ' DefineScale keeps 120 px at the sides and 90 px at the top free; they are cropped away.
        Dim full As New Bitmap(width + 240, height + 90)
        g = Graphics.FromImage(full)
        g.SmoothingMode = SmoothingMode.AntiAlias
        PcBxWidth = full.Width : PcBxHeight = full.Height
        wfDrawingStructure.PlotBuildingWithoutDimensions()
        g.Clear(Color.White)
        Dim f As New Font("Microsoft Sans Serif", 12, FontStyle.Bold, GraphicsUnit.Pixel)
        For Each area In GetMWFRSRoofAreas(direction)
            Dim points = area.Value.Select(Function(p) New PointF(p.X * xscale, p.Y * yscale)).ToArray()
            DefineMWFRSAreaColors(area.Key)
            g.FillPolygon(BrushColor, points)
            g.DrawPolygon(redline, points)
            Dim label As String = CStr(area.Key)
            Dim size As SizeF = g.MeasureString(label, f)
            g.DrawString(label, f, Brushes.Black, points.Average(Function(p) p.X) - size.Width / 2, points.Average(Function(p) p.Y) - size.Height / 2)
        Next
        wfDrawingStructure.DrawBuildingShape()
        ' Wind arrow on the ground before the windward wall, from 5a to a out.
        Dim tail, head As PointF
        If direction = 1 Then
            tail = MirrorNodeAlongb(MirrorNodeAlongl(node1, -5 * aha), sngB / 2) : head = MirrorNodeAlongb(MirrorNodeAlongl(node1, -aha), sngB / 2)
        Else
            tail = MirrorNodeAlongl(MirrorNodeAlongb(node1, -5 * aha), sngLength / 2) : head = MirrorNodeAlongl(MirrorNodeAlongb(node1, -aha), sngLength / 2)
        End If
        Using arrow As New Pen(Color.Navy, 3) With {.CustomEndCap = New AdjustableArrowCap(4, 4)}
            g.DrawLine(arrow, tail.X * xscale, tail.Y * yscale, head.X * xscale, head.Y * yscale)
        End Using
        g.DrawString("Wind", f, Brushes.Navy, tail.X * xscale - 40, tail.Y * yscale)
        g.ResetTransform()
        g.DrawString(If(direction = 1, "Wind along L", "Wind along B"), f, Brushes.Black, 124, 94)
        g.Dispose()
        f.Dispose()
        Dim view As Bitmap = full.Clone(New Rectangle(120, 90, width, height), full.PixelFormat)
        full.Dispose()
        Return view
    End Function

    ''' <summary>
    ''' Draws the zones into savemwfrs and shows it: on screen (writingreport = 0) both wind
    ''' directions side by side at the size of MWFRSDrawing, for the report the one direction of
    ''' writingreport at 600 x 400.
    ''' </summary>
    Public Sub MWFRSDrawing_Paint(sender As Object, e As PaintEventArgs) Handles MWFRSDrawing.Paint
        If writingreport = 0 Then
            Dim half As Integer = Math.Max(MWFRSDrawing.Width \ 2, 1)
            savemwfrs = New Bitmap(2 * half, Math.Max(MWFRSDrawing.Height, 1))
            Using screen As Graphics = Graphics.FromImage(savemwfrs)
                For direction As Integer = 1 To 2
                    Using view As Bitmap = PlotMWFRS(direction, half, savemwfrs.Height)
                        screen.DrawImage(view, (direction - 1) * half, 0)
                    End Using
                Next
            End Using
        Else
            savemwfrs = PlotMWFRS(writingreport, 600, 400)
        End If
        e.Graphics.DrawImage(savemwfrs, 0, 0)
    End Sub

    Private Sub MWFRSDrawing_SizeChanged(sender As Object, e As EventArgs) Handles MWFRSDrawing.SizeChanged
        MWFRSDrawing.Invalidate()
    End Sub

    ''' <summary>Fills wfMain.pnlMWFRSImage, as its siblings fill theirs.</summary>
    Private Sub DrawMWFRS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SetTopLevel(False)
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Dock = DockStyle.Fill
        wfMain.pnlMWFRSImage.Controls.Add(Me)
    End Sub
End Class
