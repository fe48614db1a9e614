Imports System.Drawing.Drawing2D, System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class wfDrawingCC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run before any other code touches the controls, because they stay
    ''' Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is still disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched, so the container is released only on an explicit
            ' Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CCDrawing = New System.Windows.Forms.PictureBox()
        Me.PcBxCCDrawingDetails = New System.Windows.Forms.PictureBox()
        Me.TimerCase1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCase2 = New System.Windows.Forms.Timer(Me.components)
        Me.PcBxCCLegend = New System.Windows.Forms.PictureBox()
        Me.LblCaseType = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalBtnCase = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.RecCase = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        CType(Me.CCDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcBxCCDrawingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcBxCCLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CCDrawing
        '
        Me.CCDrawing.BackColor = System.Drawing.Color.White
        Me.CCDrawing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCDrawing.Location = New System.Drawing.Point(0, 0)
        Me.CCDrawing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CCDrawing.Name = "CCDrawing"
        Me.CCDrawing.Size = New System.Drawing.Size(176, 46)
        Me.CCDrawing.TabIndex = 0
        Me.CCDrawing.TabStop = False
        '
        'PcBxCCDrawingDetails
        '
        Me.PcBxCCDrawingDetails.BackColor = System.Drawing.Color.White
        Me.PcBxCCDrawingDetails.Location = New System.Drawing.Point(8, 8)
        Me.PcBxCCDrawingDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PcBxCCDrawingDetails.Name = "PcBxCCDrawingDetails"
        Me.PcBxCCDrawingDetails.Size = New System.Drawing.Size(199, 105)
        Me.PcBxCCDrawingDetails.TabIndex = 3
        Me.PcBxCCDrawingDetails.TabStop = False
        '
        'TimerCase1
        '
        Me.TimerCase1.Interval = 5
        '
        'TimerCase2
        '
        Me.TimerCase2.Interval = 5
        '
        'PcBxCCLegend
        '
        Me.PcBxCCLegend.BackColor = System.Drawing.Color.White
        Me.PcBxCCLegend.Location = New System.Drawing.Point(215, 8)
        Me.PcBxCCLegend.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PcBxCCLegend.Name = "PcBxCCLegend"
        Me.PcBxCCLegend.Size = New System.Drawing.Size(480, 105)
        Me.PcBxCCLegend.TabIndex = 2
        Me.PcBxCCLegend.TabStop = False
        '
        'LblCaseType
        '
        Me.LblCaseType.AutoSize = True
        Me.LblCaseType.Location = New System.Drawing.Point(199, 13)
        Me.LblCaseType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCaseType.Name = "LblCaseType"
        Me.LblCaseType.Size = New System.Drawing.Size(18, 20)
        Me.LblCaseType.TabIndex = 1
        Me.LblCaseType.Text = "1"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.LblCaseType)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(-120, 8)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(289, 125)
        Me.Panel1.TabIndex = 12
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalBtnCase, Me.RecCase})
        Me.ShapeContainer1.Size = New System.Drawing.Size(289, 125)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'OvalBtnCase
        '
        Me.OvalBtnCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OvalBtnCase.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalBtnCase.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.OvalBtnCase.Location = New System.Drawing.Point(150, 6)
        Me.OvalBtnCase.Name = "OvalBtnCase"
        Me.OvalBtnCase.Size = New System.Drawing.Size(20, 20)
        '
        'RecCase
        '
        Me.RecCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RecCase.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.RecCase.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RecCase.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.RecCase.CornerRadius = 12
        Me.RecCase.Location = New System.Drawing.Point(148, 4)
        Me.RecCase.Name = "RecCase"
        Me.RecCase.Size = New System.Drawing.Size(40, 24)
        '
        'wfDrawingCC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(176, 46)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PcBxCCDrawingDetails)
        Me.Controls.Add(Me.PcBxCCLegend)
        Me.Controls.Add(Me.CCDrawing)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "wfDrawingCC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "C&C Zones"
        CType(Me.CCDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcBxCCDrawingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcBxCCLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CCDrawing As PictureBox
    Friend WithEvents PcBxCCDrawingDetails As PictureBox
    ''' <summary>
    ''' Both timers are created inside the components container, so disposing that container also
    ''' stops and releases them; each is set to tick every 5 ms once enabled.
    ''' </summary>
    Friend WithEvents TimerCase1 As Timer
    Friend WithEvents TimerCase2 As Timer
    Friend WithEvents PcBxCCLegend As PictureBox
    Friend WithEvents LblCaseType As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents OvalBtnCase As PowerPacks.OvalShape
    Friend WithEvents RecCase As PowerPacks.RectangleShape

#Region "Declaration"
    Public savecc As Bitmap

#End Region

#Region "Subprograms"

#Region "Roof Drawing"

    ''' <summary>
    ''' The two zone lists are fetched after DefineCCDataArrays runs, then drawn on the shared
    ''' Graphics g in two passes. Zones one and two are painted first, so wherever a zone-three
    ''' polygon overlaps them, the zone-three outline and fill end up on top.
    ''' </summary>
    Public Sub DrawCCRoofAreas()
        DefineCCDataArrays()
        Dim CCRoofAreasOneAndTwo = GetCCRoofAreasOneandTwo()
        Dim CCRoofAreaThree = GetCCRoofAreaThree()

        ' These settings stay on g after this method returns, so any later drawing on the same
        ' Graphics also uses them.
        g.SmoothingMode = SmoothingMode.HighQuality
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Width is only set for hip roofs; for other roof types redline keeps whatever width it
        ' already had.
        If strRoofType = "Hip" Then
            redline.Width = 1.5
        End If

        'Draw Red oblique lines at location of zones ONE & TWO
        For Each coords In CCRoofAreasOneAndTwo
            ' X and y are scaled separately, e.g. n1 (10, 20) with xscale 4 and yscale 5 gives
            ' (40, 100).
            Dim ptf1 As New PointF(coords.n1.X * xscale, coords.n1.Y * yscale)
            Dim ptf2 As New PointF(coords.n2.X * xscale, coords.n2.Y * yscale)
            Dim ptf3 As New PointF(coords.n3.X * xscale, coords.n3.Y * yscale)
            Dim ptf4 As New PointF(coords.n4.X * xscale, coords.n4.Y * yscale)

            ' Vertices must follow the zone's perimeter in order; swapping two of them gives a
            ' crossed, bow-tie shape.
            Dim polycoords = New PointF() {ptf1, ptf2, ptf3, ptf4}

            ' The outline is drawn before the fill, so the fill covers the inner half of the pen
            ' stroke and only the outer half stays visible.
            g.DrawPolygon(redline, polycoords)
            ' BrushColor is set for each zone here, so this call must come before FillPolygon or
            ' the polygon takes the previous zone's colour.
            DefineCCAreaColors(coords.Zn)
            g.FillPolygon(BrushColor, polycoords)
        Next

        'Draw Red oblique lines at location of zone THREE
        For Each coords In CCRoofAreaThree
            ' Zone-three entries have six vertices and are scaled like the four-point zones, with
            ' x and y scaled separately.
            Dim ptf1 As New PointF(coords.n1.X * xscale, coords.n1.Y * yscale)
            Dim ptf2 As New PointF(coords.n2.X * xscale, coords.n2.Y * yscale)
            Dim ptf3 As New PointF(coords.n3.X * xscale, coords.n3.Y * yscale)
            Dim ptf4 As New PointF(coords.n4.X * xscale, coords.n4.Y * yscale)
            Dim ptf5 As New PointF(coords.n5.X * xscale, coords.n5.Y * yscale)
            Dim ptf6 As New PointF(coords.n6.X * xscale, coords.n6.Y * yscale)

            Dim polycoords = New PointF() {ptf1, ptf2, ptf3, ptf4, ptf5, ptf6}

            ' The outline is drawn before the fill, as in the first loop, and DefineCCAreaColors
            ' again has to set BrushColor before FillPolygon uses it.
            g.DrawPolygon(redline, polycoords)
            DefineCCAreaColors(coords.Zn)
            g.FillPolygon(BrushColor, polycoords)
        Next
    End Sub


#End Region

#End Region

#Region "Functions"
    'Function to find distance between 2 points
    Function distance(ByVal pt1 As PointF, ByVal pt2 As PointF)
        ' Straight-line distance, e.g. (0, 0) to (3, 4) gives 5.
        Return Sqrt(((pt2.X - pt1.X) ^ 2) + ((pt2.Y - pt1.Y) ^ 2))
    End Function
#End Region

End Class
