' Draws the component and cladding wind-pressure view on a form that embeds itself in the main
' window's image panel. The view has three parts, each in its own picture box: a building plot, a
' five-zone colour legend and a block of project details. Every drawing routine writes through the
' shared Graphics field g, so each paint handler first points g at its own surface and sets
' smoothing before calling the routine. The main plot is drawn twice per paint, once on screen and
' once into the savecc bitmap, which is then cropped. Resizes, loading and the load-case toggle
' repaint by calling the paint handler directly with a Graphics from CreateGraphics. The toggle is
' a button and label slid between two positions by a pair of timers.
Imports WindSimple.FiguresDrawingVariables
Imports WindSimple.MainDataVariables
Partial Public Class wfDrawingCC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the title at the top-left, then for each zone outlines its square and fills it with
    ''' BrushColor after DefineCCAreaColors has been given the zone number. The white number labels
    ''' sit at each swatch's top-left corner and are redrawn on every pass, so after the last fill
    ''' all five labels lie on top of the colour.
    ''' </summary>
    Public Sub DrawCCLegend()
        DefineCCDataArrays()
        Dim T As String = "Component & Cladding Wind Pressure, (psf)"
        Dim LgndCC = GetCCLegend()
        Dim N_Fnt As New Font("Calibri", 9, FontStyle.Regular)
        Dim N_Sbrush As New SolidBrush(Color.Black)
        Dim N_SbrIn As New SolidBrush(Color.White)

        g.DrawString(T, N_Fnt, N_Sbrush, 0, 0)
        For Each lgndN As ZoneArea In LgndCC
            Dim points As PointF() = {lgndN.n1, lgndN.n2, lgndN.n3, lgndN.n4}
            g.DrawPolygon(LegendLine, points)
            DefineCCAreaColors(lgndN.Zn)
            g.FillPolygon(BrushColor, points)
            g.DrawString("1", N_Fnt, N_SbrIn, lgndA1N1.X, lgndA1N1.Y)
            g.DrawString("2", N_Fnt, N_SbrIn, lgndA2N1.X, lgndA2N1.Y)
            g.DrawString("3", N_Fnt, N_SbrIn, lgndA3N1.X, lgndA3N1.Y)
            g.DrawString("4", N_Fnt, N_SbrIn, lgndA4N1.X, lgndA4N1.Y)
            g.DrawString("5", N_Fnt, N_SbrIn, lgndA5N1.X, lgndA5N1.Y)
        Next
        ' Only the font and brushes created in this call are disposed; LegendLine and BrushColor
        ' are shared and left alone.
        N_Fnt.Dispose()
        N_Sbrush.Dispose()
        N_SbrIn.Dispose()

    End Sub

    ''' <summary>
    ''' Recomputes the legend corners before building the list, so the swatches do not depend on an
    ''' earlier call having set them. Corners go in as top-left, top-right, bottom-right,
    ''' bottom-left (N4 is bottom-right, N3 bottom-left), so taken in that order they run round the
    ''' square's edge instead of crossing it.
    ''' </summary>
    Public Function GetCCLegend() As IEnumerable(Of ZoneArea)
        DefineCCLegendNodes()
        Dim lgdzones As New List(Of ZoneArea)
        lgdzones.Add(New ZoneArea(1, lgndA1N1, lgndA1N2, lgndA1N4, lgndA1N3))
        lgdzones.Add(New ZoneArea(2, lgndA2N1, lgndA2N2, lgndA2N4, lgndA2N3))
        lgdzones.Add(New ZoneArea(3, lgndA3N1, lgndA3N2, lgndA3N4, lgndA3N3))
        lgdzones.Add(New ZoneArea(4, lgndA4N1, lgndA4N2, lgndA4N4, lgndA4N3))
        lgdzones.Add(New ZoneArea(5, lgndA5N1, lgndA5N2, lgndA5N4, lgndA5N3))

        Return lgdzones
    End Function

    Sub DefineCCLegendNodes()
        ' Swatches are 20 x 20. Each starts 35 px (ex + lb0) right of the previous one, leaving 15
        ' px gaps: x = 7.5, 42.5, 77.5, 112.5, 147.5 and y 22.5..42.5, below the title drawn at y
        ' 0.
        Dim ey As Single = 20
        Dim ex As Single = 20
        Dim lb0 As Single = 15

        lgndA1N1.X = 0.5 * lb0
        lgndA1N1.Y = 1.5 * lb0
        lgndA1N2.X = lgndA1N1.X + ex
        lgndA1N2.Y = lgndA1N1.Y
        lgndA1N3.X = lgndA1N1.X
        lgndA1N3.Y = lgndA1N1.Y + ey
        lgndA1N4.X = lgndA1N3.X + ex
        lgndA1N4.Y = lgndA1N3.Y

        ' Each later swatch is placed from the previous swatch's N1, and its other corners from
        ' its own N1, so changing ex or lb0 shifts every swatch after it.
        lgndA2N1.Y = lgndA1N1.Y
        lgndA2N1.X = lgndA1N1.X + ex + lb0
        lgndA2N2.X = lgndA2N1.X + ex
        lgndA2N2.Y = lgndA2N1.Y
        lgndA2N3.X = lgndA2N1.X
        lgndA2N3.Y = lgndA2N1.Y + ey
        lgndA2N4.X = lgndA2N3.X + ex
        lgndA2N4.Y = lgndA2N3.Y

        lgndA3N1.Y = lgndA1N1.Y
        lgndA3N1.X = lgndA2N1.X + ex + lb0
        lgndA3N2.X = lgndA3N1.X + ex
        lgndA3N2.Y = lgndA3N1.Y
        lgndA3N3.X = lgndA3N1.X
        lgndA3N3.Y = lgndA3N1.Y + ey
        lgndA3N4.X = lgndA3N3.X + ex
        lgndA3N4.Y = lgndA3N3.Y

        lgndA4N1.Y = lgndA1N1.Y
        lgndA4N1.X = lgndA3N1.X + ex + lb0
        lgndA4N2.X = lgndA4N1.X + ex
        lgndA4N2.Y = lgndA4N1.Y
        lgndA4N3.X = lgndA4N1.X
        lgndA4N3.Y = lgndA4N1.Y + ey
        lgndA4N4.X = lgndA4N3.X + ex
        lgndA4N4.Y = lgndA4N3.Y

        lgndA5N1.Y = lgndA1N1.Y
        lgndA5N1.X = lgndA4N1.X + ex + lb0
        lgndA5N2.X = lgndA5N1.X + ex
        lgndA5N2.Y = lgndA5N1.Y
        lgndA5N3.X = lgndA5N1.X
        lgndA5N3.Y = lgndA5N1.Y + ey
        lgndA5N4.X = lgndA5N3.X + ex
        lgndA5N4.Y = lgndA5N3.Y
    End Sub

    ''' <summary>
    ''' Stacks three lines at x 10, each starting below the measured heights of the lines above it;
    ''' if each measures 14 px tall they start at y 0, 14 and 28. V goes through CStr, so a velocity
    ''' of 115 reads "Velocity = 115mph".
    ''' </summary>
    Public Sub WriteProjectDetails()
        Dim NameString As String = "Code: " + Code
        Dim VelString As String = "Velocity = " + CStr(V) + "mph"
        Dim ExpCatString As String = "Exposure Category: " + ExpCat
        Dim N_Fnt As New Font("Calibri", 9, FontStyle.Regular)
        Dim N_Sbrush As New SolidBrush(Color.Black)
        Dim SizF1 As New SizeF
        Dim SizF2 As New SizeF
        SizF1 = g.MeasureString(NameString, N_Fnt)
        SizF2 = g.MeasureString(VelString, N_Fnt)
        g.DrawString(NameString, N_Fnt, N_Sbrush, 10, 0)
        g.DrawString(VelString, N_Fnt, N_Sbrush, 10, SizF1.Height)
        g.DrawString(ExpCatString, N_Fnt, N_Sbrush, 10, SizF2.Height + SizF1.Height)
        N_Fnt.Dispose()
        N_Sbrush.Dispose()

    End Sub

    ''' <summary>
    ''' Clears whatever surface g points at with the form's background colour, so the bitmap pass
    ''' starts from the same background as the screen. Later calls paint over earlier ones, so the
    ''' wall dimensions, drawn last, stay above the zone fills.
    ''' </summary>
    Public Sub PlotCC()
        g.Clear(SystemColors.Control)
        ' The drawings share PcBxWidth and PcBxHeight, so each sets its own before DefineScale.
        PcBxWidth = CCDrawing.Width : PcBxHeight = CCDrawing.Height
        Call wfDrawingStructure.PlotBuildingWithoutDimensions()
        Call DrawCCWallAreas()
        Call DrawCCRoofAreas()
        Call DrawCCWallAreaDimensions()
        Using drawingGraphics As Graphics = PcBxCCDrawingDetails.CreateGraphics
            Call PcBxCCDrawingDetails_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, PcBxCCDrawingDetails.Bounds))
        End Using
    End Sub

    ''' <summary>
    ''' Renders the plot on screen, then again into a fresh bitmap, and keeps in savecc only a
    ''' 600-pixel-wide crop of that bitmap.
    ''' </summary>
    Public Sub CCDrawing_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles CCDrawing.Paint
        g = e.Graphics
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        g.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Call PlotCC()
        'create the main drawing bitmap
        Try
            ' A zero width or height (e.g. a minimised form) makes the Bitmap constructor throw.
            ' The handler then returns after the on-screen pass, and savecc keeps its previous
            ' image, which is released only once the new one exists.
            Dim previousImage As Bitmap = savecc
            savecc = New Bitmap(CCDrawing.Width, CCDrawing.Height)
            If previousImage IsNot Nothing Then previousImage.Dispose()
        Catch ex As Exception
            Exit Sub
        End Try
        ' Second pass redraws everything into savecc. PlotCC ends by pointing g at the details
        ' box, so the project text goes there rather than into the bitmap. The Dispose below
        ' releases the bitmap's own Graphics, which g no longer points at.
        Dim bitmapGraphics As Graphics = Graphics.FromImage(savecc)
        g = bitmapGraphics
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        g.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Call PlotCC()
        bitmapGraphics.Dispose()

        ' The crop keeps the control's aspect ratio: for a 900 x 600 control the height is 600 *
        ' 600 / 900 = 400, so pixels 120..720 across and 90..490 down are copied one-to-one into a
        ' 600 x 400 bitmap. The width is non-zero here, since a zero width already made the Bitmap
        ' constructor throw and the handler return.
        Dim desiredWidth As Integer = 600
        Dim croppedHeight As Double = (desiredWidth * CCDrawing.Height) / CCDrawing.Width
        Dim croppedArea As New Rectangle(120, 90, desiredWidth, croppedHeight)
        Dim destBitmap As New Bitmap(croppedArea.Width, croppedArea.Height)
        ' This local g shadows the shared field, so the shared g stays as PlotCC left it.
        Using g As Graphics = Graphics.FromImage(destBitmap)
            ' Draw the cropped region onto the smaller bitmap
            g.DrawImage(savecc, New Rectangle(0, 0, croppedArea.Width, croppedArea.Height), croppedArea, GraphicsUnit.Pixel)
        End Using

        ' The full-size bitmap is released once its crop is taken.
        savecc.Dispose()
        savecc = destBitmap

    End Sub

    ''' <summary>
    ''' Repaints at once by handing the paint handler a Graphics made on the control, rather than
    ''' waiting for a Windows paint message.
    ''' </summary>
    Private Sub nubCC_ValueChanged(sender As Object, e As EventArgs)
        Using drawingGraphics As Graphics = CCDrawing.CreateGraphics
            CCDrawing_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, CCDrawing.Bounds))
        End Using
    End Sub

    Public Sub CCDrawing_SizeChanged(sender As Object, e As EventArgs) Handles CCDrawing.SizeChanged

        Using drawingGraphics As Graphics = CCDrawing.CreateGraphics
            CCDrawing_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, CCDrawing.Bounds))
        End Using
    End Sub

    ''' <summary>
    ''' Turns the form into a borderless child that fills its container. SetTopLevel(False) must
    ''' come before the form is added to wfMain.pnlCCImage, because Windows Forms rejects adding a
    ''' top-level control to another control.
    ''' </summary>
    Private Sub DrawCC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblCaseType.ForeColor = SystemColors.ControlText
        Me.SetTopLevel(False)
        Me.ControlBox = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Dock = DockStyle.Fill
        Using drawingGraphics As Graphics = CCDrawing.CreateGraphics
            CCDrawing_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, CCDrawing.Bounds))
        End Using

        wfMain.pnlCCImage.Controls.Add(Me)

    End Sub

    ''' <summary>
    ''' The legend is drawn only when its own box paints, not as part of PlotCC.
    ''' </summary>
    Private Sub PcBxCCLegend_Paint(sender As Object, e As PaintEventArgs) Handles PcBxCCLegend.Paint
        g = e.Graphics
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        g.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Call DrawCCLegend()

    End Sub

    Private Sub PcBxCCDrawingDetails_Paint(sender As Object, e As PaintEventArgs) Handles PcBxCCDrawingDetails.Paint
        g = e.Graphics
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        g.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Call WriteProjectDetails()
    End Sub
    ''' <summary>
    ''' PcBxHeight and PcBxWidth take the form's size here, but PlotCC replaces them with
    ''' CCDrawing's size before anything is scaled.
    ''' </summary>
    Private Sub wfDrawingCC_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        PcBxHeight = Me.Height
        PcBxWidth = Me.Width
        Using drawingGraphics As Graphics = CCDrawing.CreateGraphics
            CCDrawing_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, CCDrawing.Bounds))
        End Using

    End Sub

    ''' <summary>
    ''' Works as a two-position switch: at or left of 150 it slides right and shows case 2 on grey,
    ''' and at or right of 165 it slides back and shows case 1 on white. The ranges do not overlap,
    ''' so at most one branch runs; a click mid-slide, between 151 and 164, changes nothing but
    ''' still repaints.
    ''' </summary>
    Private Sub OvalBtnCase_Click(sender As Object, e As EventArgs) Handles OvalBtnCase.Click
        If OvalBtnCase.Left <= 150 Then
            TimerCase1.Start()
            LblCaseType.Text = "2"
            OvalBtnCase.BackColor = Color.LightGray
            LblCaseType.BackColor = Color.LightGray
        End If
        If OvalBtnCase.Left >= 165 Then
            TimerCase2.Start()
            LblCaseType.Text = "1"
            OvalBtnCase.BackColor = Color.White
            LblCaseType.BackColor = Color.White
        End If
        Using drawingGraphics As Graphics = CCDrawing.CreateGraphics
            CCDrawing_Paint(New Object, New System.Windows.Forms.PaintEventArgs(drawingGraphics, CCDrawing.Bounds))
        End Using
    End Sub

    ''' <summary>
    ''' The label sits on the knob, so clicking it acts as a click on the button.
    ''' </summary>
    Private Sub LblCaseType_Click(sender As Object, e As EventArgs) Handles LblCaseType.Click
        OvalBtnCase_Click(New Object, New EventArgs)
    End Sub

    Private Sub OvalBtnCase_MouseHover(sender As Object, e As EventArgs) Handles OvalBtnCase.MouseHover
        ' One tooltip per form, released with the form's components; each hover only sets it again.
        Static toolTipdata As New ToolTip(Me.components)
        toolTipdata.ToolTipTitle = "Load Case"
        toolTipdata.UseFading = True
        toolTipdata.UseAnimation = True
        toolTipdata.ShowAlways = True
        toolTipdata.SetToolTip(Me.LblCaseType, "1 or 2")
    End Sub

    ''' <summary>
    ''' Moves knob and label together by 3 px per tick; from 150 it takes five ticks to reach 165.
    ''' The test is &gt;= rather than =, so a start not a multiple of 3 away still stops,
    ''' overshooting by up to 2 px.
    ''' </summary>
    Private Sub TimerCase1_Tick(sender As Object, e As EventArgs) Handles TimerCase1.Tick
        OvalBtnCase.Left += 3
        LblCaseType.Left += 3
        If OvalBtnCase.Left >= 165 Then
            TimerCase1.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors TimerCase1: from 165 it takes five ticks back to 150.
    ''' </summary>
    Private Sub TimerCase2_Tick(sender As Object, e As EventArgs) Handles TimerCase2.Tick
        OvalBtnCase.Left -= 3
        LblCaseType.Left -= 3
        If OvalBtnCase.Left <= 150 Then
            TimerCase2.Stop()
        End If
    End Sub

End Class
