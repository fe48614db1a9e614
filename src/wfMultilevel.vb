''' <summary>
''' Lets the user edit the story heights of a multi-story building in a grid whose row 0 is the
''' ground and rows 1 to StoryNumber are stories, with column 1 holding each story's height and
''' column 0 the running elevation. On load the grid is filled either evenly from h or from the
''' saved AllStoryHts, elevations are summed upward, and both columns are copied back into
''' totallevelheights and AllStoryHts. Each edit re-sums elevations and turns the grid lines red
''' when the top exceeds h. OK accepts only a top elevation within 0.001 of h, and Cancel refills
''' from the saved heights. wfMain stays disabled while this form is open.
''' </summary>
Public Class wfMultilevel

    Private Sub wfMultilevel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        wfMain.Enabled = False
        ' Adds one row for the ground plus one per story, so row StoryNumber is always the top.
        dgvMultiLevel.Rows.Add(StoryNumber + 1)
        Dim intMaxGrowthRows As Integer = 15
        ' Growth is capped at 15 rows of 25 pixels, and the min and max sizes then pin the form at
        ' that size.
        If StoryNumber > intMaxGrowthRows Then
            dgvMultiLevel.Height += (intMaxGrowthRows * 25)
            Me.Height += (intMaxGrowthRows * 25)
        Else
            dgvMultiLevel.Height += (StoryNumber * 25)
            Me.Height += (StoryNumber * 25)
        End If
        Me.MinimumSize = New System.Drawing.Size(Me.Width, Me.Height)
        Me.MaximumSize = New System.Drawing.Size(Me.Width, Me.Height)
        AutofillStoryHeights()
        AutofillzHeight()

        totallevelheights = SaveHeightstoArray()
        AllStoryHts = SaveStoryHeightstoArray()
    End Sub

    Private Sub wfMultilevel_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        wfMain.Enabled = True
    End Sub

    Private Sub dgvMultiLevel_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvMultiLevel.CellEndEdit
        Dim rowindex As Integer = e.RowIndex
        ' A cleared or non-numeric story height is stored as the number Val reads from it (0).
        dgvMultiLevel.Rows(rowindex).Cells(1).Value = Val(dgvMultiLevel.Rows(rowindex).Cells(1).Value & "")
        ' Only the edited row and the rows above it change, since each elevation depends only on
        ' the rows below it.
        For r As Integer = rowindex To StoryNumber
            If r <= 0 Then
                dgvMultiLevel.Rows(r).Cells(0).Value = CDbl(dgvMultiLevel.Rows(r).Cells(1).Value)
            Else
                dgvMultiLevel.Rows(r).Cells(0).Value = CDbl(dgvMultiLevel.Rows(r).Cells(1).Value) + CDbl(dgvMultiLevel.Rows(r - 1).Cells(0).Value)
            End If
        Next
        If dgvMultiLevel.Rows(StoryNumber).Cells(0).Value > h Then
            dgvMultiLevel.GridColor = Color.Red
        Else
            dgvMultiLevel.GridColor = SystemColors.ControlDark
        End If
    End Sub

    Public Sub AutofillStoryHeights()
        Dim useSavedHeights As Integer = 0
        If AllStoryHts IsNot Nothing Then
            If AllStoryHts.Count > 0 Then
                useSavedHeights = 1
                ' Saved heights are reused only when there is one per row (StoryNumber + 1).
                ' Otherwise both saved arrays are dropped and the heights are spread evenly.
                If AllStoryHts.Count - 1 <> StoryNumber Then
                    AllStoryHts = Nothing
                    totallevelheights = Nothing
                    useSavedHeights = 0
                End If
            End If
        End If
        dgvMultiLevel.Rows(0).Cells(1).Value = 0
        For r As Integer = 1 To StoryNumber
            Dim row As DataGridViewRow = dgvMultiLevel.Rows(r)
            If useSavedHeights = 0 Then
                row.Cells(1).Value = Math.Round(h / StoryNumber, 2)
                ' The top story takes the rounding remainder so the total equals h. For example, h
                ' = 10 with 3 stories gives 3.33, 3.33 and 10 − 6.66 = 3.34.
                If r = StoryNumber Then row.Cells(1).Value = Math.Round(h - (r - 1) * Math.Round(h / StoryNumber, 2), 2)
            End If
            If useSavedHeights = 1 Then row.Cells(1).Value = AllStoryHts(r)
        Next
    End Sub

    Public Sub AutofillzHeight()
        Dim groundRow As DataGridViewRow = dgvMultiLevel.Rows(0)
        groundRow.Cells(0).Value = groundRow.Cells(1).Value
        For r As Integer = 1 To StoryNumber
            Dim rowBelow As DataGridViewRow = dgvMultiLevel.Rows(r - 1)
            Dim row As DataGridViewRow = dgvMultiLevel.Rows(r)
            ' Elevation is the elevation below plus this story's height. With heights 0, 3.33 and
            ' 3.33, rows 1 and 2 get 3.33 and 6.66.
            row.Cells(0).Value = Math.Round(rowBelow.Cells(0).Value + row.Cells(1).Value, 2)
        Next
    End Sub

    Public Function SaveHeightstoArray() As Single()
        Dim Levelheights(dgvMultiLevel.Rows.Count - 1) As Single
        For r As Integer = 0 To dgvMultiLevel.Rows.Count - 1
            Levelheights(r) = dgvMultiLevel.Rows(r).Cells(0).Value
        Next
        Return Levelheights
    End Function

    Public Function SaveStoryHeightstoArray() As Single()
        Dim StoryHts(dgvMultiLevel.Rows.Count - 1) As Single
        For r As Integer = 0 To dgvMultiLevel.Rows.Count - 1
            StoryHts(r) = dgvMultiLevel.Rows(r).Cells(1).Value
        Next
        ' Also keeps the heights as one comma-separated string.
        StoryHtString = String.Join(Of Single)(",", StoryHts)
        Return StoryHts
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Allows a tolerance of 0.001 so that rounding in the Single and Double values does not
        ' block a valid total.
        If Math.Abs(dgvMultiLevel.Rows(StoryNumber).Cells(0).Value - h) > 0.001 Then
            MsgBox("Error: Total height is different from mean roof height")
        Else
            totallevelheights = SaveHeightstoArray()
            AllStoryHts = SaveStoryHeightstoArray()
            blnMultiHeightsEdited = True
            Me.Close()
        End If
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Rebuilds the grid from the heights saved when the form was loaded, which discards the
        ' edits before they are saved again.
        AutofillStoryHeights()
        AutofillzHeight()
        totallevelheights = SaveHeightstoArray()
        AllStoryHts = SaveStoryHeightstoArray()
        Me.Close()
    End Sub
End Class
