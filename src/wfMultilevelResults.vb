''' <summary>
''' Shows per-level wind results in a fixed-size window while the main form is locked. On load it
''' sizes a grid to one row per level (StoryNumber + 1), calls CalculateMultiLevelForces and then
''' fills a label and the grid. The rdbtnlong and rdbtntran radio buttons choose which set of
''' computed values is shown: the plain values or the "R" variants. The internal-pressure checkbox
''' mirrors the main form's checkbox and reruns the calculation whenever it changes. Closing the
''' window unlocks the main form.
''' </summary>
Public Class wfMultilevelResults

    Private Sub wfMultilevelResults_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only the Closed handler re-enables the main form, so every way out of this form must
        ' close it.
        wfMain.Enabled = False

        ' Adds StoryNumber + 1 rows. writeResultstotable reads totallevelheights and the height
        ' lists by row index, so each must hold at least this many entries.
        dgvMultiLevelResults.Rows.Add(StoryNumber + 1)

        Dim MaxLevelNumber As Integer = 15

        ' The extra height is capped at 15 levels. For example, StoryNumber 4 adds 96 to the grid
        ' and 100 to the form, while 20 adds the same as 15 (360 and 375).
        If StoryNumber <= MaxLevelNumber Then
            dgvMultiLevelResults.Height = dgvMultiLevelResults.Height + 24 * StoryNumber
            Me.Height = Me.Height + 25 * StoryNumber
        Else
            dgvMultiLevelResults.Height = dgvMultiLevelResults.Height + 24 * MaxLevelNumber
            Me.Height = Me.Height + 25 * MaxLevelNumber
        End If

        ' Setting the minimum and maximum to the same size stops the user resizing the form.
        Me.MinimumSize = New Size(Me.Width, Me.Height)
        Me.MaximumSize = New Size(Me.Width, Me.Height)

        ' The forces must be computed before either writer reads them.
        CalculateMultiLevelForces()
        writeResultstolabels()
        writeResultstotable()

        ' If this changes the box's state, its CheckedChanged handler runs and recalculates the
        ' results a second time.
        If wfMain.ChckBxIncludeInternalPr.Checked = True Then
            InternalPressureCheck.Checked = True
        Else
            InternalPressureCheck.Checked = False
        End If
    End Sub

    Private Sub wfMultilevelResults_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        wfMain.Enabled = True
    End Sub

    Sub writeResultstolabels()
        ' If neither radio button is checked, the label keeps its old text.
        If rdbtnlong.Checked = True Then
            ml_lbl_p_int.Text = "+/- " & Math.Round(MWFRSPInternal, 2, MidpointRounding.AwayFromZero) & " psf"
        ElseIf rdbtntran.Checked = True Then
            ml_lbl_p_int.Text = "+/- " & Math.Round(MWFRSPInternalR, 2, MidpointRounding.AwayFromZero) & " psf"
        End If
    End Sub

    Sub writeResultstotable()
        For i = 0 To (dgvMultiLevelResults.Rows.Count - 1)

            dgvMultiLevelResults.Rows(i).Cells(0).Value = Math.Round(totallevelheights(i), 2, MidpointRounding.AwayFromZero)

            If rdbtnlong.Checked = True Then
                dgvMultiLevelResults.Rows(i).Cells(1).Value = Math.Round(heightpressure.Item(i), 2, MidpointRounding.AwayFromZero)
                dgvMultiLevelResults.Rows(i).Cells(2).Value = Math.Round(heightpressurewindward.Item(i), 2, MidpointRounding.AwayFromZero)
                ' The leeward and side pressures are single values, so every row repeats them,
                ' negated.
                dgvMultiLevelResults.Rows(i).Cells(3).Value = Math.Round(-MWFRSPLeeward, 2, MidpointRounding.AwayFromZero)
                dgvMultiLevelResults.Rows(i).Cells(4).Value = Math.Round(-MWFRSPSide, 2, MidpointRounding.AwayFromZero)
                ' The force is divided by 1000 for display, so 2500 shows as 2.5.
                dgvMultiLevelResults.Rows(i).Cells(5).Value = Math.Round(heightforce.Item(i) / 1000, 2, MidpointRounding.AwayFromZero)
            ElseIf rdbtntran.Checked = True Then
                dgvMultiLevelResults.Rows(i).Cells(1).Value = Math.Round(heightpressureR.Item(i), 2, MidpointRounding.AwayFromZero)
                dgvMultiLevelResults.Rows(i).Cells(2).Value = Math.Round(heightpressurewindwardR.Item(i), 2, MidpointRounding.AwayFromZero)
                dgvMultiLevelResults.Rows(i).Cells(3).Value = Math.Round(-MWFRSPLeewardR, 2, MidpointRounding.AwayFromZero)
                dgvMultiLevelResults.Rows(i).Cells(4).Value = Math.Round(-MWFRSPSideR, 2, MidpointRounding.AwayFromZero)
                dgvMultiLevelResults.Rows(i).Cells(5).Value = Math.Round(heightforceR.Item(i) / 1000, 2, MidpointRounding.AwayFromZero)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Switching choices raises CheckedChanged on both buttons, once for the uncheck and once for
    ''' the check, so the outputs are rewritten twice.
    ''' </summary>
    Private Sub rdbtnlong_CheckedChanged(sender As Object, e As EventArgs) Handles rdbtnlong.CheckedChanged
        writeResultstolabels()
        writeResultstotable()
    End Sub

    Private Sub rdbtntran_CheckedChanged(sender As Object, e As EventArgs) Handles rdbtntran.CheckedChanged
        writeResultstolabels()
        writeResultstotable()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the choice to the main form's checkbox before recomputing, so both forms stay in
    ''' agreement.
    ''' </summary>
    Private Sub InternalPressureCheck_CheckedChanged(sender As Object, e As EventArgs) Handles InternalPressureCheck.CheckedChanged
        If InternalPressureCheck.Checked = True Then
            wfMain.ChckBxIncludeInternalPr.Checked = True
        Else
            wfMain.ChckBxIncludeInternalPr.Checked = False
        End If
        CalculateMultiLevelForces()
        writeResultstolabels()
        writeResultstotable()
    End Sub
End Class
