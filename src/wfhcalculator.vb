''' <summary>
''' Computes a mean roof height h from an eave height, a roof angle in degrees, a roof type and a
''' plan dimension, and shows it rounded to two decimals. On load the form fills the roof-type list
''' and copies the type, angle and dimension from wfMain's controls. The Calculate button calls
''' Calculateh, which first calls readvals to load the boxes into the shared fields. Calculateh then
''' adds the rise over a type-dependent horizontal offset to the eave height. All three text boxes
''' use the same keypress filter: digits and one point, with at most two decimals.
''' </summary>
Public Class wfhcalculator
    ''' <summary>
    ''' Holds the result of Calculateh, which the button handler rounds for display.
    ''' </summary>
    Dim hght As Single
    Dim heave As Single
    Dim rftype As String
    Dim rfang As Single
    Dim Bdis As Single

    Private Sub btncloseh_Click(sender As Object, e As EventArgs) Handles btncloseh.Click
        Me.Close()

    End Sub

    Sub readvals()
        ' Val reads an empty or non-numeric box as 0.
        heave = Val(txtbxheight.Text)
        rfang = Val(txtbxroofangle.Text)
        rftype = cmbbxrooftype.Text
        Bdis = Val(txtbxBdis.Text)

    End Sub
    ''' <summary>
    ''' The result is eave height plus offset times tan(angle). Example: eave 3, Gable, Bdis 8,
    ''' angle 45 gives an offset of 2 and a rise of 2, so h = 5.
    ''' </summary>
    Sub Calculateh()
        readvals()
        'Calculate mean roof height
        Dim hrdis As Single
        ' The match is case-sensitive and exact. Any other text, including an empty box, matches
        ' no case and leaves hrdis at 0, so h equals the eave height.
        Select Case rftype
            Case "Flat"
                hrdis = 0
            Case "Monoslope"
                hrdis = Bdis / 2
            Case "Gable"
                hrdis = Bdis / 4
            Case "Mansard"
                ' The Mansard offset is one sixth of Bdis.
                hrdis = (Bdis / 3) / 2
            Case "Hip"
                hrdis = Bdis / 4


        End Select
        ' Math.Tan takes radians, so the angle is converted from degrees first.
        hght = heave + hrdis * Math.Tan(rfang * Math.PI / 180)

    End Sub

    Private Sub btnCalculateh_Click(sender As Object, e As EventArgs) Handles btnCalculateh.Click
        Calculateh()
        ' A midpoint value rounds away from zero rather than to the nearest even digit.
        lblheight.Text = "h = " & Math.Round(hght, 2, MidpointRounding.AwayFromZero)
        lblheight.Visible = True

    End Sub

    Private Sub wfhcalculator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblheight.Visible = False
        With cmbbxrooftype.Items
            .AddRange(New String() {"Flat", "Monoslope", "Gable", "Hip", "Mansard"})
        End With
        ' The items are added first so that the main form's selection can match an entry in this
        ' list.
        cmbbxrooftype.SelectedItem = wfMain.CmbBxRoofType.SelectedItem
        txtbxroofangle.Text = wfMain.TxtBxRFAngle.Text
        txtbxBdis.Text = wfMain.TxtbxB.Text

    End Sub

    Private Sub txtbxheight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbxheight.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            ' A second point is rejected, unless the selected text that the key will replace holds
            ' the existing point.
            If Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Then
                'check if the value already contains a "." 
                'If the value is only one decimal place
                'Else reject the input
                If e.KeyChar = "." AndAlso txtbxheight.Text.Contains(".") AndAlso Not txtbxheight.SelectedText.Contains(".") Then e.Handled = True
                ' With the caret after the point and nothing selected, a digit is only accepted
                ' while the decimals are fewer than two. For "3.45" with the caret at the end,
                ' Split gives "45", so the key is blocked.
                If txtbxheight.Text.Contains(".") AndAlso txtbxheight.SelectionStart > txtbxheight.Text.IndexOf(".") AndAlso txtbxheight.SelectionLength = 0 Then
                    If txtbxheight.Text.Split("."c)(1).Length < 2 Then
                        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
                    Else
                        e.Handled = True
                    End If
                End If
            Else
                ' Any other printable key is rejected, while control keys such as Backspace skip
                ' every check.
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the same filter as the height box.
    ''' </summary>
    Private Sub txtbxBdis_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbxBdis.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            If Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Then
                'check if the value already contains a "." 
                'If the value is only one decimal place
                'Else reject the input
                If e.KeyChar = "." AndAlso txtbxBdis.Text.Contains(".") AndAlso Not txtbxBdis.SelectedText.Contains(".") Then e.Handled = True
                If txtbxBdis.Text.Contains(".") AndAlso txtbxBdis.SelectionStart > txtbxBdis.Text.IndexOf(".") AndAlso txtbxBdis.SelectionLength = 0 Then
                    If txtbxBdis.Text.Split("."c)(1).Length < 2 Then
                        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
                    Else
                        e.Handled = True
                    End If
                End If
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same filter to the angle, so negative angles can't be typed.
    ''' </summary>
    Private Sub txtbxroofangle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbxroofangle.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            If Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Then
                'check if the value already contains a "." 
                'If the value is only one decimal place
                'Else reject the input
                If e.KeyChar = "." AndAlso txtbxroofangle.Text.Contains(".") AndAlso Not txtbxroofangle.SelectedText.Contains(".") Then e.Handled = True
                If txtbxroofangle.Text.Contains(".") AndAlso txtbxroofangle.SelectionStart > txtbxroofangle.Text.IndexOf(".") AndAlso txtbxroofangle.SelectionLength = 0 Then
                    If txtbxroofangle.Text.Split("."c)(1).Length < 2 Then
                        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
                    Else
                        e.Handled = True
                    End If
                End If
            Else
                e.Handled = True
            End If
        End If

    End Sub
End Class
