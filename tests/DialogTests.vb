Imports System.Reflection

Public Class DialogTests
    Private ReadOnly Forms As WindSimple.My.MyProject.MyForms = WindSimple.My.MyProject.Forms

    <Fact>
    Public Sub HeightCalculatorComputesMeanRoofHeight()
        Dim main = MainWindow.DefaultProject()
        main.TxtbxB.Text = "40"
        main.CmbBxRoofType.SelectedItem = "Gable"
        main.TxtBxRFAngle.Text = "30"
        main.BtnhCalculator.PerformClick()
        Dim calc = Forms.wfhcalculator
        Assert.Equal("Gable", calc.cmbbxrooftype.Text)
        calc.txtbxheight.Text = "20"
        calc.btnCalculateh.PerformClick()
        Assert.Equal("h = 25.77", calc.lblheight.Text)
        calc.Close()
    End Sub

    <Fact>
    Public Sub KztFigureShowsWhilePointerRestsOnTheIcon()
        Dim main = MainWindow.DefaultProject()
        Dim raise = Sub(name As String) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.PcBxKztTTip, {EventArgs.Empty})
        raise("OnMouseHover")
        Dim figure = Forms.wfKztMapPicture
        Assert.True(figure.Visible)
        Assert.NotNull(figure.PcBxKztImage.Image)
        raise("OnMouseLeave")
        Assert.False(figure.Visible)
    End Sub
End Class
