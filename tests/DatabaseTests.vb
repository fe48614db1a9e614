''' <summary>
''' The wind-load databases ("ASCE 7-10.mdb", "ASCE 7-16.mdb", built from src/Database by the build)
''' read through ExtractData and cWAInterpolatedPressure, as the program reads them from its own folder.
''' </summary>
Public Class DatabaseTests

    Public Sub New()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    End Sub

    ' Sets the inputs the lookups read and brackets them as the program does before any Get call.
    Private Shared Sub SetInputs(code As String, expCat As String, roofType As String, height As Single, velocity As Single, windArea As Single)
        MainDataVariables.Code = code
        MainDataVariables.ExpCat = expCat
        MainDataVariables.RFType = roofType
        MainDataVariables.h = height
        MainDataVariables.V = velocity
        MainDataVariables.EWA = windArea
        MainDataVariables.RFAngle = 0
        MainDataVariables.LBRatio = 1
        MainDataVariables.Parapetheight = 0
        DataChecker.DataBaseCheck()
    End Sub

    <Xunit.Theory>
    <Xunit.InlineData("ASCE 7-10", -30.5F, -51.2F, -77.1F)>
    <Xunit.InlineData("ASCE 7-16", -48.6F, -64.1F, -87.4F)>
    Public Sub TabulatedPointReturnsItsStoredRows(code As String, zone1 As Single, zone2 As Single, zone3 As Single)
        SetInputs(code, "C", "Flat", 30, 110, 10)
        Dim cc As Single(,) = ExtractData.ExtractCCPressureArray(30, 110)
        Xunit.Assert.Equal(New Single(,) {{zone1, zone2, zone3, -33.1F, -40.9F}, {12.4F, 12.4F, 12.4F, 30.5F, 30.5F}}, cc)
        ' Slope 18.4 goes into the SQL text as written by the code and must find its row.
        Dim roof As Single(,) = ExtractData.ExtractMWFRSRoofPressureArray(30, 18.4F, 110)
        Xunit.Assert.Equal(New Single() {-8.0F, -12.5F, -19.8F, -19.8F, -11.0F}, MathHelpers.RowFromMatrix(0, roof))
        MainDataVariables.KztShape = "Escarpments"
        MainDataVariables.KztDirection = "Downwind"
        Xunit.Assert.Equal(New Single() {0.85F, 2.5F, 4.0F}, ExtractData.ExtractKztVariables())
    End Sub

    <Xunit.Fact>
    Public Sub InBetweenHeightAndVelocityBlendTheBracketingRows()
        SetInputs("ASCE 7-16", "B", "Flat", 35, 125, 10)
        Dim p As New cWAInterpolatedPressure(MainDataVariables.h, MainDataVariables.hLower, MainDataVariables.hUpper,
                                             MainDataVariables.RFAngle, MainDataVariables.RFAngleLower, MainDataVariables.RFAngleUpper,
                                             MainDataVariables.V, MainDataVariables.VLower, MainDataVariables.VUpper,
                                             MainDataVariables.EWA, MainDataVariables.WALower, MainDataVariables.WAUpper)
        ' p_h at L/B = 1: rows 30 and 40 ft hold 24.3 / 28.5 (120 / 130 mph) and 26.3 / 30.9; the
        ' velocity weight is (125^2 - 120^2) / (130^2 - 120^2) = 0.49 and the height weight 0.5.
        Dim expected As Single = 0.5F * (24.3F + 0.49F * (28.5F - 24.3F)) + 0.5F * (26.3F + 0.49F * (30.9F - 26.3F))
        Xunit.Assert.Equal(expected, p.GetWallPressureArray()(0, 1), 3)
    End Sub

    <Xunit.Fact>
    Public Sub InBetweenWindAreaBlendsTheBracketingRows()
        SetInputs("ASCE 7-16", "C", "Flat", 30, 110, 15)
        Dim p As New cWAInterpolatedPressure(MainDataVariables.h, MainDataVariables.hLower, MainDataVariables.hUpper,
                                             MainDataVariables.RFAngle, MainDataVariables.RFAngleLowerExtra, MainDataVariables.RFAngleUpperExtra,
                                             MainDataVariables.V, MainDataVariables.VLowerExtra, MainDataVariables.VUpperExtra,
                                             MainDataVariables.EWA, MainDataVariables.WALower, MainDataVariables.WAUpper)
        ' Flat zone 3, negative case: -62.3 at 10 sq ft and -51.5 at 20 sq ft.
        Xunit.Assert.Equal(-56.9F, p.GetCCPart2Array()(0, 3), 3)
    End Sub

    <Xunit.Fact>
    Public Sub KeyWithoutRowGivesZeros()
        SetInputs("ASCE 7-10", "C", "Flat", 30, 110, 10)
        Xunit.Assert.Equal(New Single(,) {{0, 0, 0}, {0, 0, 0}}, ExtractData.ExtractMWFRSWallPressureArray(35, 110))
        MainDataVariables.KztShape = "Mesa"
        Xunit.Assert.Equal(New Single() {0, 0, 0}, ExtractData.ExtractKztVariables())
        Xunit.Assert.Equal(0.0F, ExtractData.ExtractExposureAdjustmentFactor(35))
    End Sub

End Class
