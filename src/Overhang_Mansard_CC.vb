Imports System.ComponentModel

Public Class Overhang_Mansard_CC
    Private Sub Overhang_Mansard_CC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Re-enabled in the Closing handler, which runs for both the Close button and the window's
        ' close box. The two must stay paired or the main window stays locked.
        wfMain.Enabled = False
        '=================================================================================================================
        LongZ4Neg.BackColor = Color416
        LongZ5Neg.BackColor = Color516
        LongZ2nNeg.BackColor = Color2n
        LongZ3eNeg.BackColor = Color3e
        LongZ3rNeg.BackColor = Color3r
        LongZ2pNeg.BackColor = Color2pp
        LongZ3pNeg.BackColor = Color3pp
        LongZ4Pos.BackColor = Color416
        LongZ5Pos.BackColor = Color516
        LongZ2nPos.BackColor = Color2n
        LongZ3ePos.BackColor = Color3e
        LongZ3rPos.BackColor = Color3r
        LongZ2pPos.BackColor = Color2pp
        LongZ3pPos.BackColor = Color3pp

        ' Uses the same colour per zone as the length table, so a zone matches across both tables.
        TranZ4Neg.BackColor = Color416
        TranZ5Neg.BackColor = Color516
        TranZ2eNeg.BackColor = Color2e
        TranZ3eNeg.BackColor = Color3e
        TranZ4Pos.BackColor = Color416
        TranZ5Pos.BackColor = Color516
        TranZ2ePos.BackColor = Color2e
        TranZ3ePos.BackColor = Color3e
        '=================================================================================================================

        lbl_CC_pr_W1_Z4.Text = Math.Round(Val(NulNumtoNA(arrCCPCase1(9))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W1_Z5.Text = Math.Round(Val(NulNumtoNA(arrCCPCase1(10))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W1_Z2n.Text = Math.Round(Val(NulNumtoNA(arrCCPCase1(2))), 1, MidpointRounding.AwayFromZero)
        ' The 1.15 factor multiplies the already rounded value, so the shown figure can have more
        ' decimals: -20.3 shows as -23.345. Zones 3e, 3r and 3" all get this factor.
        lbl_CC_pr_W1_Z3e.Text = 1.15 * Math.Round(Val(NulNumtoNA(arrCCPCase1(4))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W1_Z3r.Text = 1.15 * Math.Round(Val(NulNumtoNA(arrCCPCase1(5))), 1, MidpointRounding.AwayFromZero)


        lbl_CC_pr_W1_Z2p.Text = Math.Round(Val(NulNumtoNA(arrCCPCase1(7))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W1_Z3p.Text = 1.15 * Math.Round(Val(NulNumtoNA(arrCCPCase1(8))), 1, MidpointRounding.AwayFromZero) '3p"

        lbl_CC_pr_W2_Z4.Text = Math.Round(Val(NulNumtoNA(arrCCPCase2(9))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W2_Z5.Text = Math.Round(Val(NulNumtoNA(arrCCPCase2(10))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W2_Z2n.Text = Math.Round(Val(NulNumtoNA(arrCCPCase2(2))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W2_Z3e.Text = 1.15 * Math.Round(Val(NulNumtoNA(arrCCPCase2(4))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W2_Z3r.Text = 1.15 * Math.Round(Val(NulNumtoNA(arrCCPCase2(5))), 1, MidpointRounding.AwayFromZero)

        lbl_CC_pr_W2_Z2p.Text = Math.Round(Val(NulNumtoNA(arrCCPCase2(7))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W2_Z3p.Text = 1.15 * Math.Round(Val(NulNumtoNA(arrCCPCase2(8))), 1, MidpointRounding.AwayFromZero)

        lbl_CC_pr_W1_Z4T.Text = Math.Round(Val(NulNumtoNA(arrCCPCase1(9))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W1_Z5T.Text = Math.Round(Val(NulNumtoNA(arrCCPCase1(10))), 1, MidpointRounding.AwayFromZero)
        ' Along the width, zone 2e reads index 1; along the length, zone 2n reads index 2. Both
        ' tables read index 4 for 3e, and 9 and 10 for zones 4 and 5.
        lbl_CC_pr_W1_Z2eT.Text = Math.Round(Val(NulNumtoNA(arrCCPCase1(1))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W1_Z3eT.Text = 1.15 * Math.Round(Val(NulNumtoNA(arrCCPCase1(4))), 1, MidpointRounding.AwayFromZero)

        lbl_CC_pr_W2_Z4T.Text = Math.Round(Val(NulNumtoNA(arrCCPCase2(9))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W2_Z5T.Text = Math.Round(Val(NulNumtoNA(arrCCPCase2(10))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W2_Z2eT.Text = Math.Round(Val(NulNumtoNA(arrCCPCase2(1))), 1, MidpointRounding.AwayFromZero)
        lbl_CC_pr_W2_Z3eT.Text = 1.15 * Math.Round(Val(NulNumtoNA(arrCCPCase2(4))), 1, MidpointRounding.AwayFromZero)

        Dim frmMainLoc As System.Drawing.Point = wfMain.Location
        ' Takes effect because StartPosition is Manual, so the dialog opens at the main window's
        ' top-left corner.
        Me.Location = frmMainLoc
    End Sub

    Private Sub Overhang_Mansard_CC_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        wfMain.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
