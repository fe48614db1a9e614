''' <summary>
''' The program's global state: the inputs read from wfMain, the table bounds and flags set by
''' DataChecker, the calculated results, and the application paths.
''' </summary>
Public Module MainDataVariables
    ' Inputs (ReadInput.ReadAll); h is the mean roof height from CalculateMeanRoofHeight.
    Public Code, ExpCat, RFType, KztShape, KztDirection As String
    Public ProjectTitle, PreparedBy, Company, Phone, Email As String
    Public V, he, h, B, L, RFAngle, SlopeSideWidth, Parapetheight, EWA As Single
    Public KztH, Kztx, KztLh As Single
    Public StoryNumber As Integer
    Public LBRatio As Single
    Public LBRatioArr As Single()
    Public BuildingClassNumber As Integer

    ' Tabulated keys, bounds and in-range flags (DataChecker.DataBaseCheck).
    Public arrhDBAvailableValues, arrLBDBAvailableValues, arrWADBAvailableValues, arrVDBAvailableValues As Single()
    Public arrRFDBAngleAvailableValues, arrVDBAvailableValuesExtra, arrRFDBAngleAvailableValuesExtra As Single()
    Public CCPart2WallZoneAreas As Integer()
    Public CCPart2RoofZoneAreas As String()
    Public intWAExists, intVExists, inthExists, intRFAngleExists, intLBRatioExists As Integer
    Public intParapetHeightExists, intVExistsExtra, intRFAngleExistsExtra As Integer
    Public WALower, WAUpper, VLower, VUpper, hLower, hUpper, RFAngleLower, RFAngleUpper As Single
    Public LBRatioLower, LBRatioUpper, LBRatioRLower, LBRatioRUpper, ParapetheightLower, ParapetheightUpper As Single
    Public VLowerExtra, VUpperExtra, RFAngleLowerExtra, RFAngleUpperExtra As Single
    Public LBRatioLowerArr, LBRatioUpperArr As Single()

    ' Input errors: 1 while the field holds a bad value, 0 otherwise.
    Public InputErrorV, InputErrorh, InputErrorB, InputErrorL, InputErrorRFAngle, InputErrorOverhang, InputErrorhp As Integer
    Public InputErrorKztH, InputErrorKztx, InputErrorKztLh, InputErrorKztWall, InputErrorKztRoof As Integer
    Public InputErrorKztParapet, InputErrorMultiLevel As Integer

    ' Results: MWFRS walls (R = transverse, wind along B), roof, parapet and overhang.
    Public MWFRSPhNet, MWFRSP0Net, MWFRSPhWindward, MWFRSP0Windward, MWFRSPLeeward, MWFRSPSide, MWFRSPInternal As Single
    Public MWFRSPhNetR, MWFRSP0NetR, MWFRSPhWindwardR, MWFRSP0WindwardR, MWFRSPLeewardR, MWFRSPSideR, MWFRSPInternalR As Single
    Public MWFRSPLeewardFactor, MWFRSPSideFactor As Single()
    Public arrMWFRSPRfCase1, arrMWFRSPRfCase2 As Single()
    Public MWFRSPParapetTotal, MWFRSPParapetWindward, MWFRSPParapetLeeward As Single
    Public MWFRSPOverhangZ1, MWFRSPOverhangZ3 As Single()

    ' Results: components and cladding.
    Public arrCCPCase1, arrCCPCase2 As Single()
    Public CCPParapetCAWindward, CCPParapetCALeeward, CCPParapetCBWindward, CCPParapetCBLeeward, CCPParapetC1 As Single()
    Public CCPOverhangPovhZ2, CCPOverhangPovhZ3, CCPOverhangPsZ4, CCPOverhangPsZ5 As Single()

    ' Topographic factor and exposure adjustment.
    Public KztWall, KztRoof, KztParapet, KztOverhang As Single
    Public K1, K1Table, K2, K3Wall, K3Roof, K3Parapet, KztHLhRatio, KztzWall, KztzRoof, mu, row As Single
    Public EAF As Single
    Public blnThereIsParapet, blnThereIsSSW As Boolean

    ' Multi-level: story heights and the pressures and forces at each floor level (forces in lb).
    Public AllStoryHts As Single()
    Public totallevelheights As Single()
    Public StoryHtString As String
    Public blnMultiHeightsEdited As Boolean
    Public heightpressure, heightpressurewindward, heightforce As New List(Of Single)
    Public heightpressureR, heightpressurewindwardR, heightforceR As New List(Of Single)

    Public appPath, prjfilepath As String
    Public trialversion As Integer
End Module
