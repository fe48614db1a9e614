''' <summary>
''' Shows two cases of pressure values for a set of zones on a child form that blocks the main form
''' while it is open. On load it disables wfMain, colors zone controls from shared color values, and
''' fills labels once from arrCCPCase1 and arrCCPCase2 through DataChecker.NulNumtoNA. Entries for
''' zones 3e and 3r are scaled by 1.15. Both arrays must be filled before the form loads, because
''' the labels are not refreshed afterward. Closing the form re-enables wfMain.
''' </summary>
Public Class Overhang_Gable_CC

    Private Sub Overhang_Gable_CC_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The Closing handler undoes this, so every way of dismissing the form must raise Closing.
        wfMain.Enabled = False
        ' The Long and Tran sets use the same color value for a shared zone. The Long set has 2n
        ' and 3r, and the Tran set has 2e instead.
        Me.LongZ4Neg.BackColor = Color416
        Me.LongZ5Neg.BackColor = Color516
        Me.LongZ2nNeg.BackColor = Color2n
        Me.LongZ3eNeg.BackColor = Color3e
        Me.LongZ3rNeg.BackColor = Color3r
        Me.LongZ4Pos.BackColor = Color416
        Me.LongZ5Pos.BackColor = Color516
        Me.LongZ2nPos.BackColor = Color2n
        Me.LongZ3ePos.BackColor = Color3e
        Me.LongZ3rPos.BackColor = Color3r
        Me.TranZ4Neg.BackColor = Color416
        Me.TranZ5Neg.BackColor = Color516
        Me.TranZ2eNeg.BackColor = Color2e
        Me.TranZ3eNeg.BackColor = Color3e
        Me.TranZ4Pos.BackColor = Color416
        Me.TranZ5Pos.BackColor = Color516
        Me.TranZ2ePos.BackColor = Color2e
        Me.TranZ3ePos.BackColor = Color3e

        ' NulNumtoNA shows "NA" for a zone without a value. Indices 6 and 7 hold zones 4 and 5,
        ' index 2 holds zone 2n, and indices 4 and 5 hold zones 3e and 3r.
        lbl_CC_pr_W1_Z4.Text = DataChecker.NulNumtoNA(arrCCPCase1(6))
        lbl_CC_pr_W1_Z5.Text = DataChecker.NulNumtoNA(arrCCPCase1(7))
        lbl_CC_pr_W1_Z2n.Text = DataChecker.NulNumtoNA(arrCCPCase1(2))
        ' The 1.15 factor is applied before rounding, so 20.3 shows as 23.3.
        lbl_CC_pr_W1_Z3e.Text = DataChecker.NulNumtoNA(1.15 * arrCCPCase1(4))
        lbl_CC_pr_W1_Z3r.Text = DataChecker.NulNumtoNA(1.15 * arrCCPCase1(5))
        ' The case 2 rows use the same indices and factor as the case 1 rows, so any change to one
        ' case must be made to the other.
        lbl_CC_pr_W2_Z4.Text = DataChecker.NulNumtoNA(arrCCPCase2(6))
        lbl_CC_pr_W2_Z5.Text = DataChecker.NulNumtoNA(arrCCPCase2(7))
        lbl_CC_pr_W2_Z2n.Text = DataChecker.NulNumtoNA(arrCCPCase2(2))
        lbl_CC_pr_W2_Z3e.Text = DataChecker.NulNumtoNA(1.15 * arrCCPCase2(4))
        lbl_CC_pr_W2_Z3r.Text = DataChecker.NulNumtoNA(1.15 * arrCCPCase2(5))

        lbl_CC_pr_W1_Z4T.Text = DataChecker.NulNumtoNA(arrCCPCase1(6))
        lbl_CC_pr_W1_Z5T.Text = DataChecker.NulNumtoNA(arrCCPCase1(7))
        ' The length table reads index 1 for zone 2e where the width table reads index 2.
        lbl_CC_pr_W1_Z2eT.Text = DataChecker.NulNumtoNA(arrCCPCase1(1))
        lbl_CC_pr_W1_Z3eT.Text = DataChecker.NulNumtoNA(1.15 * arrCCPCase1(4))
        lbl_CC_pr_W2_Z4T.Text = DataChecker.NulNumtoNA(arrCCPCase2(6))
        lbl_CC_pr_W2_Z5T.Text = DataChecker.NulNumtoNA(arrCCPCase2(7))
        lbl_CC_pr_W2_Z2eT.Text = DataChecker.NulNumtoNA(arrCCPCase2(1))
        lbl_CC_pr_W2_Z3eT.Text = DataChecker.NulNumtoNA(1.15 * arrCCPCase2(4))


        ' Position is copied only at load, so moving wfMain later does not move this form.
        Me.Location = wfMain.Location

    End Sub

    Private Sub Overhang_Gable_CC_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' This also runs when the window's own close box is used.
        wfMain.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Close raises Closing, which re-enables wfMain.
        Me.Close()
    End Sub
End Class
