''' <summary>
''' Checks that the default project fills the code, exposure, roof and class fields and enables
''' Calculate, reading height from shared MainDataVariables state, while a separately constructed
''' wfMain starts with Report disabled.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsTheDefaultProjectAsAClass2Building()
        Dim main = MainWindow.DefaultProject()
        Assert.Equal("ASCE 7-16", main.CmbBxCode.Text)
        Assert.Equal("C", main.CmbBxExpCat.Text)
        Assert.Equal("Flat", main.CmbBxRoofType.Text)
        Assert.Equal(70.0F, WindSimple.MainDataVariables.h)
        Assert.Equal("Class 2 Building", main.LblBuildingClass.Text)
        Assert.True(main.TlStripBtnCalculate.Enabled)
        ' The report waits for a calculation to print.
        Using fresh As New WindSimple.wfMain()
            Assert.False(fresh.TlStripBtnReport.Enabled)
        End Using
    End Sub
End Class
