''' <summary>
''' Checks that the main window validates its inputs as text changes, without a Calculate: a bad or
''' empty field turns LblBuildingClass red with a message and disables the Calculate button, mending
''' the field enables it again, and the mean roof height h updates at once. Each test starts from
''' the default project and puts every field it breaks back to its saved text, since all tests share
''' one window.
''' </summary>
Public Class InputCheckTests
    <Fact>
    Public Sub LengthOverWidthOutOfRangeTurnsRedAndDisablesCalculate()
        Dim main = MainWindow.DefaultProject()
        main.TxtbxL.Text = "400"
        Assert.StartsWith("L/B Ratio should not be", main.LblBuildingClass.Text)
        Assert.Equal(Color.Red, main.LblBuildingClass.ForeColor)
        Assert.False(main.TlStripBtnCalculate.Enabled)
        ' Both lines of the message show inside the group box.
        Assert.InRange(main.LblBuildingClass.Bottom, 0, main.GrpBxBuilding.Height)
        main.TxtbxL.Text = "100"
        Assert.Equal("Class 2 Building", main.LblBuildingClass.Text)
        Assert.True(main.TlStripBtnCalculate.Enabled)
    End Sub

    <Fact>
    Public Sub EmptyHeightWidthOrLengthAsksForAValidValueAndBlocksCalculate()
        Dim main = MainWindow.DefaultProject()
        For Each field In {main.Txtbxh, main.TxtbxB, main.TxtbxL}
            Dim good = field.Text
            field.Text = ""
            Assert.Equal("Enter a valid value", main.LblBuildingClass.Text)
            Assert.Equal(Color.Red, main.LblBuildingClass.ForeColor)
            Assert.False(main.TlStripBtnCalculate.Enabled)
            field.Text = good
            Assert.True(main.TlStripBtnCalculate.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub MeanRoofHeightFollowsRoofTypeAndAngle()
        Dim main = MainWindow.DefaultProject()
        main.Txtbxh.Text = "20"
        main.TxtbxB.Text = "40"
        main.TxtBxRFAngle.Text = "30"
        main.CmbBxRoofType.SelectedItem = "Gable"
        Assert.Equal(25.77F, WindSimple.MainDataVariables.h)
        main.TxtBxRFAngle.Text = "10"
        ' At 10 degrees h stays at the 20 ft eave height, while at 30 degrees half the rise is
        ' added (25.77).
        Assert.Equal(20.0F, WindSimple.MainDataVariables.h)
        main.CmbBxRoofType.SelectedItem = "Mansard"
        main.TxtBxRFAngle.Text = "45"
        Assert.Equal(26.67F, WindSimple.MainDataVariables.h)
    End Sub

    <Fact>
    Public Sub EachBadFieldBlocksCalculateUntilMended()
        Dim main = MainWindow.DefaultProject()
        For Each field In {main.TxtbxV, main.TxtBxParapetHeight, main.TxtBxKztWall}
            Dim good = field.Text
            field.Text = "x"
            Assert.False(main.TlStripBtnCalculate.Enabled)
            field.Text = good
            Assert.True(main.TlStripBtnCalculate.Enabled)
        Next
        main.ChckBxKztUserDefined.Checked = False
        main.TxtBxKztLh.Text = ""
        ' With Kzt not typed in, the topographic fields are checked, and an empty Lh sets its
        ' error flag to 1.
        Assert.Equal(1, WindSimple.MainDataVariables.InputErrorKztLh)
        Assert.False(main.TlStripBtnCalculate.Enabled)
        main.TxtBxKztH.Text = "60" : main.TxtBxKztx.Text = "50" : main.TxtBxKztLh.Text = "100"
        Assert.True(main.TlStripBtnCalculate.Enabled)
    End Sub
End Class
