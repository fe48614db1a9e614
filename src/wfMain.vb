''' <summary>
''' The main window: the project inputs on the left, the building sketch and the results in the
''' tabs. Every change of an input is read, checked and drawn at once.
''' </summary>
Public Class wfMain
    ' The field handlers wait for the default project, so the designer's values fire none of them.
    Private inputsReady As Boolean

    Private Sub wfMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SaveOpenControls.opendefaultfile()
        inputsReady = True
        RefreshInputs()
        ' The sketch docks itself in pnlBuildingImage on Load. Under Mono it gets its window as a
        ' child only when its handle is asked for, and lays out only when it does not size itself.
        wfDrawingStructure.Show()
        wfDrawingStructure.AutoSize = False
        Dim sketchWindow As IntPtr = wfDrawingStructure.Handle
    End Sub

    ''' <summary>
    ''' Reads every input, works out the mean roof height, sets the InputError flags of the fields,
    ''' determines the building class (which enables Calculate only when no flag is set) and
    ''' redraws the sketch.
    ''' </summary>
    Public Sub RefreshInputs()
        ReadInput.ReadAll()
        CalculateMeanRoofHeight()
        CheckInputs()
        DataChecker.DetermineBuildingClass()
        wfDrawingStructure.Maindrawing.Invalidate()
    End Sub

    ''' <summary>
    ''' Sets the InputError flag of each field that DetermineBuildingClass does not check, and of
    ''' an empty or non-numeric he, B or L, which it leaves alone (it clears them once all three
    ''' are valid).
    ''' </summary>
    Private Sub CheckInputs()
        InputErrorh = ErrorUnless(IsNumeric(Txtbxh.Text))
        InputErrorB = ErrorUnless(IsNumeric(TxtbxB.Text))
        InputErrorL = ErrorUnless(IsNumeric(TxtbxL.Text))
        InputErrorV = ErrorUnless(IsPositive(TxtbxV.Text))
        InputErrorRFAngle = ErrorUnless(CmbBxRoofType.Text = "Flat" OrElse (IsNumeric(TxtBxRFAngle.Text) AndAlso Val(TxtBxRFAngle.Text) >= 0 AndAlso Val(TxtBxRFAngle.Text) <= 45))
        ' The parapet results are worked out at hp even without a parapet, so hp stays within the tables.
        InputErrorhp = ErrorUnless(Val(TxtBxParapetHeight.Text) <= 160 AndAlso (Not ChckBxParapetHeight.Checked OrElse IsPositive(TxtBxParapetHeight.Text)))
        Dim userKzt As Boolean = ChckBxKztUserDefined.Checked
        InputErrorKztWall = ErrorUnless(Not userKzt OrElse (IsNumeric(TxtBxKztWall.Text) AndAlso Val(TxtBxKztWall.Text) >= 1))
        InputErrorKztRoof = ErrorUnless(Not userKzt OrElse (IsNumeric(TxtBxKztRoof.Text) AndAlso Val(TxtBxKztRoof.Text) >= 1))
        InputErrorKztParapet = ErrorUnless(Not userKzt OrElse Not ChckBxParapetHeight.Checked OrElse (IsNumeric(TxtBxKztParapet.Text) AndAlso Val(TxtBxKztParapet.Text) >= 1))
        InputErrorKztH = ErrorUnless(userKzt OrElse IsPositive(TxtBxKztH.Text))
        InputErrorKztx = ErrorUnless(userKzt OrElse IsNumeric(TxtBxKztx.Text))
        InputErrorKztLh = ErrorUnless(userKzt OrElse IsPositive(TxtBxKztLh.Text))
        InputErrorMultiLevel = ErrorUnless(Not ChckBxMultiLevel.Checked OrElse (IsPositive(TxtBxMultiLevel.Text) AndAlso Val(TxtBxMultiLevel.Text) = Int(Val(TxtBxMultiLevel.Text))))
    End Sub

    Private Function IsPositive(text As String) As Boolean
        Return IsNumeric(text) AndAlso Val(text) > 0
    End Function

    Private Function ErrorUnless(valid As Boolean) As Integer
        Return If(valid, 0, 1)
    End Function

    Private Sub Inputs_Changed(sender As Object, e As EventArgs) Handles TxtbxV.TextChanged, Txtbxh.TextChanged,
            TxtbxB.TextChanged, TxtbxL.TextChanged, TxtBxRFAngle.TextChanged, TxtBxParapetHeight.TextChanged,
            TxtBxEWA.TextChanged, TxtBxMultiLevel.TextChanged, TxtBxKztWall.TextChanged, TxtBxKztRoof.TextChanged,
            TxtBxKztParapet.TextChanged, TxtBxKztH.TextChanged, TxtBxKztx.TextChanged, TxtBxKztLh.TextChanged,
            CmbBxCode.SelectedIndexChanged, CmbBxExpCat.SelectedIndexChanged, CmbBxRoofType.SelectedIndexChanged,
            CmbBxKztShape.SelectedIndexChanged, ChckBxParapetHeight.CheckedChanged, ChckBxOverhang.CheckedChanged,
            ChckBxKztUserDefined.CheckedChanged, RBUpwind.CheckedChanged
        If inputsReady Then RefreshInputs()
    End Sub

    ''' <summary>A roof of 7 degrees or less becomes Flat once the user has picked it or left the angle.</summary>
    Private Sub RoofType_Committed(sender As Object, e As EventArgs) Handles CmbBxRoofType.SelectionChangeCommitted, TxtBxRFAngle.Leave
        DataChecker.CheckFlatRoofCondition()
        RefreshInputs()
    End Sub

    Private Sub ChckBxMultiLevel_CheckedChanged(sender As Object, e As EventArgs) Handles ChckBxMultiLevel.CheckedChanged
        BtnMultiLevel.Enabled = ChckBxMultiLevel.Checked
        If inputsReady Then RefreshInputs()
    End Sub

    Private Sub ChckBxIncludeInternalPr_CheckedChanged(sender As Object, e As EventArgs) Handles ChckBxIncludeInternalPr.CheckedChanged
        tableMWFRSWall.Visible = ChckBxIncludeInternalPr.Checked
        tableMWFRSWallwtht.Visible = Not ChckBxIncludeInternalPr.Checked
    End Sub

    Private Sub TlStripBtnSave_Click(sender As Object, e As EventArgs) Handles TlStripBtnSave.Click
        Using dialog As New SaveFileDialog With {.Filter = "WindSimple project (*.txt)|*.txt|All files (*.*)|*.*"}
            If dialog.ShowDialog(Me) <> DialogResult.OK Then Return
            prjfilepath = dialog.FileName
        End Using
        SaveOpenControls.savefile(FreeFile())
    End Sub

    Private Sub TlStripBtnOpen_Click(sender As Object, e As EventArgs) Handles TlStripBtnOpen.Click
        Using dialog As New OpenFileDialog With {.Filter = "WindSimple project (*.txt)|*.txt|All files (*.*)|*.*"}
            If dialog.ShowDialog(Me) <> DialogResult.OK Then Return
            prjfilepath = dialog.FileName
        End Using
        SaveOpenControls.openfile(FreeFile())
        RefreshInputs()
    End Sub

    Private Sub TlStripBtnCalculate_Click(sender As Object, e As EventArgs) Handles TlStripBtnCalculate.Click
        WindLoadCalculation.Calculate()
        ' The C&C and MWFRS drawings dock themselves in their Load, which Mono runs when their
        ' handles are first asked for; later Calculates only repaint them. Asking again before
        ' their tab has been shown would make Mono create their windows as loose top-level ones.
        If wfDrawingCC.Parent Is Nothing Then
            wfDrawingCC.TopLevel = False
            wfDrawingCC.Show()
            Dim ccWindow As IntPtr = wfDrawingCC.Handle
        End If
        wfDrawingCC.CCDrawing.Invalidate()
        If wfDrawingMWFRS.Parent Is Nothing Then
            wfDrawingMWFRS.TopLevel = False
            ' Mono sizes a form's inner window only while it is shown, so the form takes the panel's
            ' size before its first Show docks it there.
            wfDrawingMWFRS.Size = pnlMWFRSImage.ClientSize
            wfDrawingMWFRS.Show()
            Dim mwfrsWindow As IntPtr = wfDrawingMWFRS.Handle
        End If
        wfDrawingMWFRS.MWFRSDrawing.Invalidate()
        ' The report prints the last calculation and its drawings, so it waits for the first one.
        TlStripBtnReport.Enabled = True
        If ChckBxMultiLevel.Checked Then wfMultilevelResults.Show()
    End Sub

    ' The dialogs: mean roof height calculator, Kzt figure, story heights, floor forces, C&C pop-ups.
    Private Sub BtnhCalculator_Click(sender As Object, e As EventArgs) Handles BtnhCalculator.Click
        wfhcalculator.Show()
    End Sub

    Private Sub PcBxKztTTip_MouseHover(sender As Object, e As EventArgs) Handles PcBxKztTTip.MouseHover
        wfKztMapPicture.Show()
    End Sub

    Private Sub PcBxKztTTip_MouseLeave(sender As Object, e As EventArgs) Handles PcBxKztTTip.MouseLeave
        wfKztMapPicture.Close()
    End Sub

    ' The Report button opens the report chooser; its Extract button writes the PDF.
    Private Sub TlStripBtnReport_Click(sender As Object, e As EventArgs) Handles TlStripBtnReport.Click
        wfReportTypeSelection.Show(Me)
    End Sub

    Private Sub BtnMultiLevel_Click(sender As Object, e As EventArgs) Handles BtnMultiLevel.Click
        wfMultilevel.Show()
    End Sub

    ''' <summary>
    ''' Only wfMultilevelResults' Load computes the floor forces that the report prints, so a
    ''' multi-level calculation opens it; the button opens it again.
    ''' </summary>
    Private Sub BtnMultiLevelResults_Click(sender As Object, e As EventArgs) Handles BtnMultiLevelResults.Click
        If ChckBxMultiLevel.Checked Then wfMultilevelResults.Show()
    End Sub

    Private Sub BtnOverhangPrCC_Click(sender As Object, e As EventArgs) Handles BtnOverhangPrCC.Click
        If FiguresDrawingVariables.strRoofType = "Mansard" Then Overhang_Mansard_CC.Show() Else Overhang_Gable_CC.Show()
    End Sub

    Private Sub BtnParapetPrCC_Click(sender As Object, e As EventArgs) Handles BtnParapetPrCC.Click
        If FiguresDrawingVariables.strRoofType = "Mansard" Then Parapet_Mansard_CC.Show() Else Parapet_Gable_CC.Show()
    End Sub
End Class
