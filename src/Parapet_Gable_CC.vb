''' <summary>
''' Shows the parapet components-and-cladding pressures for a gable roof in longitudinal and
''' transverse groups, using shared zone colors and result arrays computed elsewhere. Load disables
''' wfMain, colors each zone swatch, fills the pressure labels and places this form over wfMain.
''' Closing re-enables wfMain, and the button only closes the form, so every exit path runs through
''' Closing.
''' </summary>
Public Class Parapet_Gable_CC
    Private Sub Parapet_Gable_CC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        wfMain.Enabled = False


        ' Zone 4 and Zone 5 swatches use Color416 and Color516 in both groups, so matching zones
        ' share one color.
        LongZ4pos.BackColor = Color416
        LongZ5pos.BackColor = Color516
        LongZ2n.BackColor = Color2n
        LongZ3e.BackColor = Color3e
        LongZ3r.BackColor = Color3r

        LongZ4pos2.BackColor = Color416
        LongZ5pos2.BackColor = Color516
        LongZ4neg.BackColor = Color416
        LongZ5neg.BackColor = Color516

        TranZ4pos.BackColor = Color416
        TranZ5pos.BackColor = Color516
        TranZ2e.BackColor = Color2e
        TranZ3e.BackColor = Color3e

        TranZ4pos2.BackColor = Color416
        TranZ5pos2.BackColor = Color516
        TranZ4neg.BackColor = Color416
        TranZ5neg.BackColor = Color516


        ' AwayFromZero rounds halves outward, so 12.25 shows 12.3 and -12.25 shows -12.3, where
        ' default banker's rounding would give 12.2.
        lbl_CC_pr_WA_W4.Text = Math.Round(CCPParapetCAWindward(0), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WA_W5.Text = Math.Round(CCPParapetCAWindward(1), 1, MidpointRounding.AwayFromZero)
        ' NulNumtoNA shows "NA" for a zone without a value.
        lbl_CC_pr_WA_L2n.Text = NulNumtoNA(CCPParapetC1(2))
        ' CCPParapetC1 indices 2, 4 and 5 feed zones 2n, 3e and 3r; the transverse group instead
        ' reads index 1 for zone 2e.
        lbl_CC_pr_WA_L3e.Text = NulNumtoNA(CCPParapetC1(4))
        lbl_CC_pr_WA_L3r.Text = NulNumtoNA(CCPParapetC1(5))

        lbl_CC_pr_WB_W4.Text = Math.Round(CCPParapetCBWindward(0), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_W5.Text = Math.Round(CCPParapetCBWindward(1), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_L4.Text = Math.Round(CCPParapetCBLeeward(0), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_L5.Text = Math.Round(CCPParapetCBLeeward(1), 1, MidpointRounding.AwayFromZero)


        ' The transverse labels repeat the same case A and B values as the longitudinal ones.
        lbl_CC_pr_WA_W4T.Text = Math.Round(CCPParapetCAWindward(0), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WA_W5T.Text = Math.Round(CCPParapetCAWindward(1), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WA_L2eT.Text = NulNumtoNA(CCPParapetC1(1))
        lbl_CC_pr_WA_L3eT.Text = NulNumtoNA(CCPParapetC1(4))

        lbl_CC_pr_WB_W4T.Text = Math.Round(CCPParapetCBWindward(0), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_W5T.Text = Math.Round(CCPParapetCBWindward(1), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_L4T.Text = Math.Round(CCPParapetCBLeeward(0), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_WB_L5T.Text = Math.Round(CCPParapetCBLeeward(1), 1, MidpointRounding.AwayFromZero)


        Me.Location = wfMain.Location

    End Sub

    Private Sub Parapet_Gable_CC_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        wfMain.Enabled = True

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Close raises Closing, which re-enables wfMain.
        Me.Close()

    End Sub
End Class
