Imports System.Reflection

Public Class DialogTests
    ''' <summary>
    ''' Reads the program's default form instances, so each property gives the same form object that
    ''' the main window's buttons open and fill.
    ''' </summary>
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
        ' Gable over B = 40 at 30 degrees: the rise is (40 / 2) × tan 30° = 11.55 ft, and half of
        ' it, 5.77, added to the 20 ft eave gives 25.77.
        Assert.Equal("h = 25.77", calc.lblheight.Text)
        ' The eave height box starts empty; empty counts as 0.
        calc.txtbxheight.Text = ""
        calc.btnCalculateh.PerformClick()
        Assert.Equal("h = 5.77", calc.lblheight.Text)
        calc.Close()
    End Sub

    <Fact>
    Public Sub KztFigureShowsWhilePointerRestsOnTheIcon()
        Dim main = MainWindow.DefaultProject()
        ' Calls the protected Control handler by reflection on the Kzt icon, which raises its
        ' event as a real pointer hover or leave would.
        Dim raise = Sub(name As String) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.PcBxKztTTip, {EventArgs.Empty})
        raise("OnMouseHover")
        Dim figure = Forms.wfKztMapPicture
        Assert.True(figure.Visible)
        Assert.NotNull(figure.PcBxKztImage.Image)
        raise("OnMouseLeave")
        Assert.False(figure.Visible)
    End Sub

    <Fact>
    Public Sub FloorForcesFollowTheStoryHeights()
        Dim main = MainWindow.DefaultProject()
        main.ChckBxMultiLevel.Checked = True
        main.TxtBxMultiLevel.Text = "3"
        main.BtnMultiLevel.PerformClick()
        Dim heights = Forms.wfMultilevel
        ' Three stories over h = 70 split as 23.33, 23.33 and 23.34, with the last story taking
        ' the rounding remainder so the stories sum to 70.
        Assert.Equal(23.34, heights.dgvMultiLevel.Rows(3).Cells(1).Value)
        ' A cleared story height counts as 0 in the running heights above it.
        Dim endEdit = Sub(value As Object)
                          ' Sets story 1's height in column 1, then runs the grid's protected
                          ' end-edit handler for that cell (column 1, row 1), as a user finishing
                          ' the edit would.
                          heights.dgvMultiLevel.Rows(1).Cells(1).Value = value
                          GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(heights.dgvMultiLevel, {New DataGridViewCellEventArgs(1, 1)})
                      End Sub
        endEdit(DBNull.Value)
        ' With story 1 cleared, the top running height is 0 + 23.33 + 23.34 = 46.67.
        Assert.Equal(46.67, heights.dgvMultiLevel.Rows(3).Cells(0).Value)
        endEdit(23.33)
        heights.btnOK.PerformClick()
        Assert.Equal({0F, 23.33F, 46.66F, 70.0F}, WindSimple.MainDataVariables.totallevelheights)
        main.TlStripBtnCalculate.PerformClick()
        Dim results = Forms.wfMultilevelResults
        Try
            Dim grid = results.dgvMultiLevelResults
            ' A floor takes the net pressure at its height over half the stories below and above.
            Dim p1 = WindSimple.MainDataVariables.heightpressure(1)
            ' Level 1's tributary height is half of each adjoining 23.33 ft story, 11.665 + 11.665
            ' = 23.33, so its force is that level's pressure times 23.33 with the same 100 and
            ' 1000 factors the grid uses.
            Assert.Equal(Math.Round(p1 * 23.33 * 100 / 1000, 2), grid.Rows(1).Cells(5).Value)
            Assert.Equal(Math.Round(WindSimple.MainDataVariables.MWFRSPhNet, 2), grid.Rows(3).Cells(1).Value)
            ' The forces together equal the area of a straight-line profile from p0 at the ground
            ' to ph at the roof: their average times 70, times 100, compared to 0 decimals.
            Assert.Equal((WindSimple.MainDataVariables.MWFRSP0Net + WindSimple.MainDataVariables.MWFRSPhNet) / 2 * 70 * 100,
                         WindSimple.MainDataVariables.heightforce.Sum(), 0)
            ' Internal pressure adds to the windward wall only; the forces stay.
            Dim windward = CDbl(grid.Rows(1).Cells(2).Value)
            Dim force = CDbl(grid.Rows(1).Cells(5).Value)
            ' Toggling rather than setting keeps the test valid whatever state the dialog starts
            ' in; the sign of the expected change follows the new state.
            results.InternalPressureCheck.Checked = Not results.InternalPressureCheck.Checked
            Dim internalPart = Math.Round(WindSimple.MainDataVariables.MWFRSPInternal, 2)
            Assert.Equal(If(results.InternalPressureCheck.Checked, internalPart, -internalPart), CDbl(grid.Rows(1).Cells(2).Value) - windward, 2)
            Assert.Equal(force, grid.Rows(1).Cells(5).Value)
        Finally
            ' All tests share one main window, so the floor forces dialog is closed and the
            ' multi-level and internal-pressure options are put back for the tests that follow.
            results.Close()
            main.ChckBxMultiLevel.Checked = False
            main.ChckBxIncludeInternalPr.Checked = True
        End Try
    End Sub

    <Fact>
    Public Sub ParapetAndOverhangPopUpsShowTheLastCalculation()
        Dim main = MainWindow.DefaultProject()
        main.ChckBxOverhang.Checked = True
        main.CmbBxRoofType.SelectedItem = "Gable"
        main.TxtBxRFAngle.Text = "20"
        main.TlStripBtnCalculate.PerformClick()
        main.TabCtrlMain.SelectedTab = main.TabPgCC
        main.BtnParapetPrCC.PerformClick()
        Dim parapet = Forms.Parapet_Gable_CC
        Assert.Equal(Math.Round(WindSimple.MainDataVariables.CCPParapetCAWindward(0), 1, MidpointRounding.AwayFromZero).ToString(), parapet.lbl_CC_pr_WA_W4.Text)
        parapet.Close()
        main.CmbBxRoofType.SelectedItem = "Mansard"
        main.TlStripBtnCalculate.PerformClick()
        main.BtnOverhangPrCC.PerformClick()
        Dim overhang = Forms.Overhang_Mansard_CC
        ' Mansard gives eleven C&C entries; the overhang pop-up's zone 4 label shows entry 9,
        ' rounded to one decimal away from zero.
        Assert.Equal(Math.Round(WindSimple.MainDataVariables.arrCCPCase1(9), 1, MidpointRounding.AwayFromZero).ToString(), overhang.lbl_CC_pr_W1_Z4.Text)
        overhang.Close()
        main.TabCtrlMain.SelectedIndex = 0
    End Sub
End Class
