''' <summary>
''' Shows a read-only summary of parapet component pressures by zone, with swatches coloured from
''' FiguresDrawingVariables and values read from MainDataVariables. Opening it disables the main
''' window wfMain and closing it enables wfMain again, so that shared flag must be restored on every
''' exit path. Button1 and the window's own close both run the Closing handler.
''' </summary>
Public Class Parapet_Mansard_CC
    Private Sub Parapet_Mansard_CC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Blocks input to the main window while this form is open. Parapet_Mansard_CC_Closing
        ' undoes it.
        wfMain.Enabled = False

        ' The positive, "2" and negative swatch groups all reuse Color416 and Color516, so zones 4
        ' and 5 look the same in every group.
        LongZ4pos.BackColor = FiguresDrawingVariables.Color416
        LongZ5pos.BackColor = FiguresDrawingVariables.Color516
        LongZ2n.BackColor = FiguresDrawingVariables.Color2n
        LongZ3e.BackColor = FiguresDrawingVariables.Color3e
        LongZ3r.BackColor = FiguresDrawingVariables.Color3r
        LongZ2p.BackColor = FiguresDrawingVariables.Color2pp
        LongZ3p.BackColor = FiguresDrawingVariables.Color3pp

        LongZ4pos2.BackColor = FiguresDrawingVariables.Color416
        LongZ5pos2.BackColor = FiguresDrawingVariables.Color516

        LongZ4neg.BackColor = FiguresDrawingVariables.Color416
        LongZ5neg.BackColor = FiguresDrawingVariables.Color516

        TranZ4pos.BackColor = FiguresDrawingVariables.Color416
        TranZ5pos.BackColor = FiguresDrawingVariables.Color516
        TranZ2e.BackColor = FiguresDrawingVariables.Color2e
        TranZ3e.BackColor = FiguresDrawingVariables.Color3e

        TranZ4pos2.BackColor = FiguresDrawingVariables.Color416
        TranZ5pos2.BackColor = FiguresDrawingVariables.Color516

        TranZ4neg.BackColor = FiguresDrawingVariables.Color416
        TranZ5neg.BackColor = FiguresDrawingVariables.Color516

        ' Rounds to one decimal with ties going away from zero, so 0.25 shows as 0.3 instead of
        ' the default 0.2. The Double is converted to text implicitly.
        lbl_CC_pr_WA_W4.Text = Math.Round(MainDataVariables.CCPParapetCAWindward(0), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WA_W5.Text = Math.Round(MainDataVariables.CCPParapetCAWindward(1), 1, System.MidpointRounding.AwayFromZero)

        ' NulNumtoNA shows "NA" for a zone without a value.
        lbl_CC_pr_WA_L2n.Text = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(2))
        ' These C1 values pass through NulNumtoNA without rounding. Index 4 feeds both this label
        ' and lbl_CC_pr_WA_L3eT.
        lbl_CC_pr_WA_L3e.Text = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(4))
        lbl_CC_pr_WA_L3r.Text = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(5))
        lbl_CC_pr_WA_L2p.Text = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(7))
        lbl_CC_pr_WA_L3p.Text = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(8))

        lbl_CC_pr_WB_W4.Text = Math.Round(MainDataVariables.CCPParapetCBWindward(0), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_W5.Text = Math.Round(MainDataVariables.CCPParapetCBWindward(1), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_L4.Text = Math.Round(MainDataVariables.CCPParapetCBLeeward(0), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_L5.Text = Math.Round(MainDataVariables.CCPParapetCBLeeward(1), 1, System.MidpointRounding.AwayFromZero)

        ' The transverse labels repeat the same windward array entries as the longitudinal ones,
        ' so both tables always show matching windward values.
        lbl_CC_pr_WA_W4T.Text = Math.Round(MainDataVariables.CCPParapetCAWindward(0), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WA_W5T.Text = Math.Round(MainDataVariables.CCPParapetCAWindward(1), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WA_L2eT.Text = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(1))
        lbl_CC_pr_WA_L3eT.Text = DataChecker.NulNumtoNA(MainDataVariables.CCPParapetC1(4))

        lbl_CC_pr_WB_W4T.Text = Math.Round(MainDataVariables.CCPParapetCBWindward(0), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_W5T.Text = Math.Round(MainDataVariables.CCPParapetCBWindward(1), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_L4T.Text = Math.Round(MainDataVariables.CCPParapetCBLeeward(0), 1, System.MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_L5T.Text = Math.Round(MainDataVariables.CCPParapetCBLeeward(1), 1, System.MidpointRounding.AwayFromZero)

        ' Opens the form over the main window's position.
        Me.Location = wfMain.Location
    End Sub

    Private Sub Parapet_Mansard_CC_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing fires for Button1's Close call and for the title-bar close, so the main window
        ' is re-enabled either way.
        wfMain.Enabled = True
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
