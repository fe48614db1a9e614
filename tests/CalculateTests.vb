''' <summary>
''' The Calculate button (WindLoadCalculation.Calculate) on the main window, with the databases of
''' the build beside the test assembly.
''' </summary>
Public Class CalculateTests

    Public Sub New()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    End Sub

    Private Shared Function Shown(value As Single, Optional decimals As Integer = 1) As String
        Return CStr(Math.Round(value, decimals, MidpointRounding.AwayFromZero))
    End Function

    <Fact>
    Public Sub CalculateFillsTheResultsFromTheDatabase()
        ' Default project: ASCE 7-16, V 130, exposure C, Flat at h 70, L = B, Kzt typed in as 1.
        Dim main = MainWindow.DefaultProject()
        main.TlStripBtnCalculate.PerformClick()
        Dim walls As Single(,) = ExtractData.ExtractMWFRSWallPressureArray(70, 130)
        Assert.Equal(Shown(walls(0, 1)), main.lbl_ph.Text)
        Assert.Equal(Shown(walls(1, 1)), main.lbl_p02.Text)
        Assert.Equal("- " & Shown(walls(0, 1) * 0.5F / 1.3F), main.lbl_ph_l.Text)
        Dim roof As Single(,) = ExtractData.ExtractMWFRSRoofPressureArray(70, 0, 130)
        Assert.Equal(Shown(roof(0, 2)), main.lblLC1_z3.Text)
        ' A flat roof has no slope zones: the table's "NA" is shown as NA.
        Assert.Equal("NA", main.lblLC1_z1.Text)
        ' Flat above 60 ft: the five-zone C&C table of Part 4.
        main.TabCtrlMain.SelectedTab = main.TabPgCC
        Assert.True(main.tableRoof5_CC.Visible)
        Dim cc As Single(,) = ExtractData.ExtractCCPart4Array(70, 130)
        Assert.Equal(DataChecker.NulNumtoNA(cc(1, 0)), main.lbl_CC_LC2_z1.Text)
        Assert.Equal(DataChecker.NulNumtoNA(cc(0, 4)), main.lbl_CC_LC1_z5.Text)

        ' A second run with other input changes the results.
        main.TxtbxV.Text = "160"
        main.TlStripBtnCalculate.PerformClick()
        Assert.Equal(Shown(ExtractData.ExtractMWFRSWallPressureArray(70, 160)(0, 1)), main.lbl_ph.Text)
    End Sub

    <Fact>
    Public Sub KztIsOnePlusK1K2K3Squared()
        Dim main = MainWindow.DefaultProject()
        main.ChckBxKztUserDefined.Checked = False
        main.CmbBxKztShape.SelectedItem = "Escarpments"
        main.RBDownwind.Checked = True
        main.TxtBxKztH.Text = "60" : main.TxtBxKztx.Text = "-50" : main.TxtBxKztLh.Text = "150"
        Try
            main.TlStripBtnCalculate.PerformClick()
        Finally
            ' The default project leaves these fields as they are; the input check tests want them blank.
            main.TxtBxKztH.Text = "" : main.TxtBxKztx.Text = "" : main.TxtBxKztLh.Text = ""
        End Try
        Dim factors As Single() = ExtractData.ExtractKztVariables()
        Dim k1k2 As Double = factors(0) * 60 / 150 * (1 - 50 / (factors(2) * 150))
        Dim kztRoof As Double = (1 + k1k2 * Math.Exp(-factors(1) * 70 / 150)) ^ 2
        Dim kztWall As Double = (1 + k1k2 * Math.Exp(-factors(1) * 0.33 * 70 / 150)) ^ 2
        Dim kztParapet As Double = (1 + k1k2 * Math.Exp(-factors(1) * 74 / 150)) ^ 2
        Assert.Equal(kztRoof, MainDataVariables.KztRoof, 4)
        Assert.Equal(kztWall, MainDataVariables.KztWall, 4)
        ' The parapet's at the top of the parapet, hp = 74 ft.
        Assert.Equal(kztParapet, MainDataVariables.KztParapet, 4)
        Assert.Equal(MainDataVariables.KztRoof, MainDataVariables.KztOverhang)
        Assert.Equal(Shown(MainDataVariables.KztWall, 4), main.lblKzt_walls.Text)
        ' The walls' net pressure carries Kzt at 0.33h.
        Assert.Equal(Shown(ExtractData.ExtractMWFRSWallPressureArray(70, 130)(0, 1) * MainDataVariables.KztWall), main.lbl_ph.Text)
    End Sub

    <Theory>
    <InlineData("ASCE 7-10", "Gable", "20", "30", 5, "tableRoof5_CC")>
    <InlineData("ASCE 7-16", "Monoslope", "20", "30", 5, "tableRoof5_CC")>
    <InlineData("ASCE 7-16", "Flat", "0", "30", 6, "tableRoof6_CCflat")>
    <InlineData("ASCE 7-16", "Hip", "20", "30", 6, "tableRoof6_CCHip")>
    <InlineData("ASCE 7-16", "Gable", "20", "30", 8, "tableRoof8_CC")>
    <InlineData("ASCE 7-16", "Mansard", "20", "30", 11, "tableRoof9_CCGable")>
    Public Sub CCZonesFollowCodeAndRoofType(code As String, roofType As String, angle As String, height As String, zones As Integer, table As String)
        Dim main = MainWindow.DefaultProject()
        main.CmbBxCode.SelectedItem = code
        main.TxtBxRFAngle.Text = angle
        main.CmbBxRoofType.SelectedItem = roofType
        main.Txtbxh.Text = height
        main.TlStripBtnCalculate.PerformClick()
        Assert.Equal(zones, MainDataVariables.arrCCPCase1.Length)
        Assert.Equal(zones, MainDataVariables.arrCCPCase2.Length)
        main.TabCtrlMain.SelectedTab = main.TabPgCC
        Assert.True(main.Controls.Find(table, True)(0).Visible)
        If zones > 5 Then
            ' Chapter 30 Part 2: the roof zones of CCPart2RoofZoneAreas, then walls 4 and 5, each
            ' p_net30 times lambda and Kzt.
            Dim atH As New cWAInterpolatedPressure(MainDataVariables.h, MainDataVariables.hLower, MainDataVariables.hUpper, 0, 0, 0, 0, 0, 0, 0, 0, 0)
            Dim walls As Single(,) = New cWAInterpolatedPressure(0, 0, 0, 0, 0, 0, MainDataVariables.V, MainDataVariables.VLowerExtra, MainDataVariables.VUpperExtra,
                                                                  MainDataVariables.EWA, MainDataVariables.WALower, MainDataVariables.WAUpper).GetCCPart2WallArray()
            Dim lambda As Single = atH.GetLambdaValue()
            Assert.Equal(zones - 2, MainDataVariables.CCPart2RoofZoneAreas.Length)
            Assert.Equal(walls(0, 0) * lambda * MainDataVariables.KztWall, MainDataVariables.arrCCPCase1(zones - 2))
            Assert.Equal(walls(1, 1) * lambda * MainDataVariables.KztWall, MainDataVariables.arrCCPCase2(zones - 1))
        End If
    End Sub

    <Fact>
    Public Sub WallPressuresAreInterpolatedOverLOverB()
        Dim main = MainWindow.DefaultProject()
        main.TxtbxL.Text = "150"
        main.TlStripBtnCalculate.PerformClick()
        Dim ph As Single() = MathHelpers.RowFromMatrix(0, ExtractData.ExtractMWFRSWallPressureArray(70, 130))
        ' Longitudinal L/B = 1.5 lies halfway between the columns for 1 and 2; transverse B/L = 2/3
        ' a third of the way from 0.5 to 1.
        Assert.Equal((ph(1) + ph(2)) / 2, MainDataVariables.MWFRSPhNet, 4)
        Assert.Equal(ph(0) + (ph(1) - ph(0)) / 3, MainDataVariables.MWFRSPhNetR, 4)
        Assert.Equal((0.5 / 1.3 + 0.3 / 1.1) / 2, MainDataVariables.MWFRSPLeewardFactor(0), 4)
        Assert.Equal(0.5 / 1.3, MainDataVariables.MWFRSPLeewardFactor(1), 4)
        Assert.Equal(Shown(MainDataVariables.MWFRSPhNetR), main.lbl_ph2.Text)
    End Sub
End Class
