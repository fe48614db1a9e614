Imports WindSimple
Imports WindSimple.FiguresDrawingVariables

''' <summary>The C&amp;C and MWFRS drawings the Calculate button shows, and the zone geometry under them.</summary>
Public Class DrawingTests

    ''' <summary>
    ''' Makes relative paths, such as the database files that Calculate reads, resolve against the
    ''' folder that holds the test assembly.
    ''' </summary>
    Public Sub New()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    End Sub

    <Theory>
    <InlineData("ASCE 7-10", "Flat", "0")>
    <InlineData("ASCE 7-16", "Flat", "0")>
    <InlineData("ASCE 7-10", "Monoslope", "20")>
    <InlineData("ASCE 7-16", "Gable", "20")>
    <InlineData("ASCE 7-10", "Hip", "20")>
    <InlineData("ASCE 7-16", "Mansard", "20")>
    Public Sub AfterCalculateBothDrawingsPaintAndKeepTheirPictures(code As String, roofType As String, angle As String)
        Dim main = MainWindow.DefaultProject()
        main.CmbBxCode.SelectedItem = code
        main.TxtBxRFAngle.Text = angle
        main.CmbBxRoofType.SelectedItem = roofType
        main.Txtbxh.Text = "30"
        main.TlStripBtnCalculate.PerformClick()
        Dim cc = WindSimple.My.MyProject.Forms.wfDrawingCC
        Dim mwfrs = WindSimple.My.MyProject.Forms.wfDrawingMWFRS
        ' The drawing forms sit inside the main window's panels rather than being shown as windows
        ' of their own.
        Assert.Same(main.pnlCCImage, cc.Parent)
        Assert.Same(main.pnlMWFRSImage, mwfrs.Parent)
        ' As the report joins them: paint through CreateGraphics, then take the saved pictures.
        cc.CCDrawing_Paint(Nothing, New PaintEventArgs(cc.CCDrawing.CreateGraphics(), cc.CCDrawing.Bounds))
        ' The saved C&C picture is 600 wide and keeps the control's aspect ratio: a 300 × 200
        ' drawing area gives 600 × 400.
        Assert.Equal(New Size(600, CInt(600.0 * cc.CCDrawing.Height / cc.CCDrawing.Width)), cc.savecc.Size)
        ' The next paint releases the picture it replaces.
        Dim earlier = cc.savecc
        cc.CCDrawing_Paint(Nothing, New PaintEventArgs(cc.CCDrawing.CreateGraphics(), cc.CCDrawing.Bounds))
        ' A disposed GDI+ image throws ArgumentException when its size is read, which is how the
        ' release shows.
        Assert.ThrowsAny(Of ArgumentException)(Function() earlier.Width)
        mwfrs.MWFRSDrawing_Paint(Nothing, New PaintEventArgs(mwfrs.MWFRSDrawing.CreateGraphics(), mwfrs.MWFRSDrawing.Bounds))
        Assert.Equal(mwfrs.MWFRSDrawing.Height, mwfrs.savemwfrs.Height)
        For Each view In {1, 2}
            writingreport = view
            mwfrs.MWFRSDrawing_Paint(Nothing, New PaintEventArgs(mwfrs.MWFRSDrawing.CreateGraphics(), mwfrs.MWFRSDrawing.Bounds))
            ' Report views 1 and 2 save a fixed 600 × 400 picture whatever the control size.
            Assert.Equal(New Size(600, 400), mwfrs.savemwfrs.Size)
        Next
        ' writingreport is shared module state, so it goes back to 0 before other tests paint.
        writingreport = 0
    End Sub

    <Fact>
    Public Sub EdgeDistanceIsTheSmallerOfTenPercentAndPoint4hButAtLeastFourPercentAnd3Ft()
        ' a is the smaller of 10% of the least of L and B and 0.4h, raised to at least 4% of that
        ' least dimension and 3 ft: here min(8, 16) = 8, which is above max(3.2, 3).
        Assert.Equal(8.0F, EdgeDistance(100, 80, 40), 3)
        Assert.Equal(4.0F, EdgeDistance(100, 80, 10), 3)
        ' min(2, 2) = 2 falls below both floors, 4% of 20 = 0.8 and 3 ft, so 3 ft wins.
        Assert.Equal(3.0F, EdgeDistance(50, 20, 5), 3)
        ' Here the least dimension is L = 300: min(30, 8) = 8 is raised to 4% of 300 = 12.
        Assert.Equal(12.0F, EdgeDistance(300, 400, 20), 3)
    End Sub

    <Fact>
    Public Sub LoadCaseToggleSwitchesTheCasePictured()
        Dim main = MainWindow.DefaultProject()
        main.TlStripBtnCalculate.PerformClick()
        Dim cc = WindSimple.My.MyProject.Forms.wfDrawingCC
        Dim clicks As Integer = 0
        Dim start As String = cc.LblCaseType.Text
        Do
            ' The label forwards its clicks to the toggle.
            cc.LblCaseType.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cc.LblCaseType, {EventArgs.Empty})
            ' Pumps messages for about 0.3 s so the toggle's change can reach the label before it
            ' is read; at most three clicks are tried, so the loop ends even if the text never
            ' changes, and the asserts then fail.
            For i = 1 To 60 : Application.DoEvents() : Threading.Thread.Sleep(5) : Next
            clicks += 1
        Loop Until cc.LblCaseType.Text <> start OrElse clicks = 3
        ' CCPressureArray is the very array object of the case the label names, not a copy.
        Assert.Same(If(cc.LblCaseType.Text = "1", MainDataVariables.arrCCPCase1, MainDataVariables.arrCCPCase2), CCPressureArray)
        Assert.NotEqual(start, cc.LblCaseType.Text)
    End Sub

    <Fact>
    Public Sub FlatRoofCornerZoneHasLegsOf2aAndWidthA()
        Dim main = MainWindow.DefaultProject()
        main.CmbBxCode.SelectedItem = "ASCE 7-10"
        main.TlStripBtnCalculate.PerformClick()
        Dim cc = WindSimple.My.MyProject.Forms.wfDrawingCC
        cc.CCDrawing_Paint(Nothing, New PaintEventArgs(cc.CCDrawing.CreateGraphics(), cc.CCDrawing.Bounds))
        Dim corner = cc.GetCCRoofAreaThree().First()
        Assert.Equal(3, corner.Zn)
        ' From the roof corner: 2a along L, a across, back a along L, a across, to 2a across.
        Dim d = Function(p As PointF, q As PointF) Math.Sqrt((p.X - q.X) ^ 2 + (p.Y - q.Y) ^ 2)
        ' Side lengths are checked rather than coordinates, so the test holds wherever the drawing
        ' places the roof.
        Assert.Equal(2 * aha, d(corner.n1, corner.n2), 2)
        Assert.Equal(aha, d(corner.n2, corner.n3), 2)
        Assert.Equal(aha, d(corner.n3, corner.n4), 2)
        Assert.Equal(aha, d(corner.n4, corner.n5), 2)
        Assert.Equal(2 * aha, d(corner.n6, corner.n1), 2)
        ' The drawing's a comes from the same EdgeDistance rule applied to the shared L, B and h.
        Assert.Equal(EdgeDistance(L, B, h), aha)
    End Sub

    <Fact>
    Public Sub MwfrsZonesForWindAlongLRunToHOver2HAnd2H()
        Dim main = MainWindow.DefaultProject()
        main.TlStripBtnCalculate.PerformClick()
        Dim mwfrs = WindSimple.My.MyProject.Forms.wfDrawingMWFRS
        mwfrs.MWFRSDrawing_Paint(Nothing, New PaintEventArgs(mwfrs.MWFRSDrawing.CreateGraphics(), mwfrs.MWFRSDrawing.Bounds))
        ' Argument 1 selects wind along L; the areas come back keyed by zone in the order 3, 4, 5.
        Dim zones = mwfrs.GetMWFRSRoofAreas(1).ToList()
        Assert.Equal({3, 4, 5}, zones.Select(Function(z) z.Key))
        ' Zone 5 ends 2h from the windward edge (or at the far end).
        Assert.Equal(mwfrs.RoofPoint(Math.Min(2 * sngHeight, sngLength), 0), zones(2).Value.Last())
        ' Zone 4 starts h/2 from the windward edge; points are compared through RoofPoint, so both
        ' sides are in drawing coordinates.
        Assert.Equal(mwfrs.RoofPoint(sngHeight / 2, 0), zones(1).Value.First())
    End Sub

    <Fact>
    Public Sub DrawingsStayInTheirTabsWhenCalculateFollowsTheFloorForcesDialog()
        Dim main = MainWindow.DefaultProject()
        main.TabCtrlMain.SelectedTab = main.TabPgBuilding
        main.ChckBxMultiLevel.Checked = True
        main.TxtBxMultiLevel.Text = "3"
        Try
            main.TlStripBtnCalculate.PerformClick()
            ' A second Calculate follows a press on the floor forces dialog's Button2; the
            ' drawings checked below come from that sequence.
            WindSimple.My.MyProject.Forms.wfMultilevelResults.Button2.PerformClick()
            main.TlStripBtnCalculate.PerformClick()
            WindSimple.My.MyProject.Forms.wfMultilevelResults.Close()
        Finally
            main.ChckBxMultiLevel.Checked = False
        End Try
        Application.DoEvents()
        ' No drawing among the screen's top-level windows, where it would cover the toolbar.
        Using xwininfo = Process.Start(New ProcessStartInfo("xwininfo", "-root -children") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim topLevel = xwininfo.StandardOutput.ReadToEnd()
            Assert.DoesNotContain("C&C Zones", topLevel)
            Assert.DoesNotContain("MWFRS Roof Zones", topLevel)
        End Using
        For Each page In {main.TabPgCCDrawing, main.TabPgMWFRS}
            main.TabCtrlMain.SelectedTab = page
            Application.DoEvents()
        Next
        ' Each drawing's client origin sits on its panel's origin on screen.
        Assert.Equal(main.pnlCCImage.PointToScreen(Point.Empty), WindSimple.My.MyProject.Forms.wfDrawingCC.PointToScreen(Point.Empty))
        Assert.Equal(main.pnlMWFRSImage.PointToScreen(Point.Empty), WindSimple.My.MyProject.Forms.wfDrawingMWFRS.PointToScreen(Point.Empty))
        main.TabCtrlMain.SelectedTab = main.TabPgBuilding
    End Sub
End Class
