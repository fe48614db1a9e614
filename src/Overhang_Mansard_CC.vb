' Shows a read-only table of component and cladding pressures for two cases and blocks the main
' window while it is open. On load it disables wfMain, colours each zone's cells, fills the W1
' labels from arrCCPCase1 and the W2 labels from arrCCPCase2 through NulNumtoNA, and moves itself
' onto wfMain. Closing the form, by its button or otherwise, re-enables wfMain.
Imports System.ComponentModel

Public Class Overhang_Mansard_CC
    Private Sub Overhang_Mansard_CC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The Closing handler turns wfMain back on, so this form must be closed, not just hidden,
        ' or the main window stays disabled.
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

        TranZ4Neg.BackColor = Color416
        TranZ5Neg.BackColor = Color516
        TranZ2eNeg.BackColor = Color2e
        TranZ3eNeg.BackColor = Color3e
        TranZ4Pos.BackColor = Color416
        TranZ5Pos.BackColor = Color516
        TranZ2ePos.BackColor = Color2e
        TranZ3ePos.BackColor = Color3e
        '=================================================================================================================

        lbl_CC_pr_W1_Z4.Text = NulNumtoNA(arrCCPCase1(9))
        lbl_CC_pr_W1_Z5.Text = NulNumtoNA(arrCCPCase1(10))
        lbl_CC_pr_W1_Z2n.Text = NulNumtoNA(arrCCPCase1(2))
        ' The 1.15 factor multiplies the value before it is rounded, so the shown figure keeps one
        ' decimal: -20.3 shows as -23.3. Zones 3e, 3r and 3" all get this factor.
        lbl_CC_pr_W1_Z3e.Text = NulNumtoNA(1.15 * arrCCPCase1(4))
        lbl_CC_pr_W1_Z3r.Text = NulNumtoNA(1.15 * arrCCPCase1(5))


        lbl_CC_pr_W1_Z2p.Text = NulNumtoNA(arrCCPCase1(7))
        lbl_CC_pr_W1_Z3p.Text = NulNumtoNA(1.15 * arrCCPCase1(8)) '3p"

        ' Case 2 uses the same indices and factors as case 1, so any change to one row should be
        ' made in both.
        lbl_CC_pr_W2_Z4.Text = NulNumtoNA(arrCCPCase2(9))
        lbl_CC_pr_W2_Z5.Text = NulNumtoNA(arrCCPCase2(10))
        lbl_CC_pr_W2_Z2n.Text = NulNumtoNA(arrCCPCase2(2))
        lbl_CC_pr_W2_Z3e.Text = NulNumtoNA(1.15 * arrCCPCase2(4))
        lbl_CC_pr_W2_Z3r.Text = NulNumtoNA(1.15 * arrCCPCase2(5))

        lbl_CC_pr_W2_Z2p.Text = NulNumtoNA(arrCCPCase2(7))
        lbl_CC_pr_W2_Z3p.Text = NulNumtoNA(1.15 * arrCCPCase2(8))

        ' These labels read the same indices as the length labels above, so the zone 4, 5 and 3e
        ' pairs always show the same text.
        lbl_CC_pr_W1_Z4T.Text = NulNumtoNA(arrCCPCase1(9))
        lbl_CC_pr_W1_Z5T.Text = NulNumtoNA(arrCCPCase1(10))
        ' Along the length, zone 2e reads index 1; along the width, zone 2n reads index 2. Both
        ' tables read index 4 for 3e, and 9 and 10 for zones 4 and 5.
        lbl_CC_pr_W1_Z2eT.Text = NulNumtoNA(arrCCPCase1(1))
        lbl_CC_pr_W1_Z3eT.Text = NulNumtoNA(1.15 * arrCCPCase1(4))

        lbl_CC_pr_W2_Z4T.Text = NulNumtoNA(arrCCPCase2(9))
        lbl_CC_pr_W2_Z5T.Text = NulNumtoNA(arrCCPCase2(10))
        lbl_CC_pr_W2_Z2eT.Text = NulNumtoNA(arrCCPCase2(1))
        lbl_CC_pr_W2_Z3eT.Text = NulNumtoNA(1.15 * arrCCPCase2(4))

        ' The form's top-left corner is placed on wfMain's top-left corner.
        Me.Location = wfMain.Location
    End Sub

    Private Sub Overhang_Mansard_CC_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        wfMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Close raises Closing, which re-enables wfMain.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
