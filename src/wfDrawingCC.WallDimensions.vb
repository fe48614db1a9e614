' Builds, for the current design code and roof type, a numbered list of Element objects, each
' pairing two dimension nodes held in the form's aDim fields. GetCCWallAreasDimensions first calls
' DefineCCWallDimensionNodes, then picks one fixed list by MainDataVariables.Code and strRoofType,
' and for the ASCE 7-16 flat roof also by MainDataVariables.h. Each list is built new on every
' call from whatever the aDim fields hold at that moment. Any code or roof type the branches do
' not name gets Nothing back.
Partial Public Class wfDrawingCC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result is a new List on each call, so callers can change it without touching the aDim
    ''' fields. Element numbers run from 1 with no gaps in every branch, so the last number equals
    ''' the list's length. Callers must expect Nothing when neither Select matches.
    ''' </summary>
    Public Function GetCCWallAreasDimensions() As IEnumerable(Of Element)
        ' Runs before any list is built, because every Element below reads the aDim fields when it
        ' is constructed. Reordering this call after the Select would pair stale node values.
        DefineCCWallDimensionNodes()
        ' Only the two code strings below are handled; any other value of MainDataVariables.Code
        ' reaches Case Else and the function ends without a Return.
        Select Case MainDataVariables.Code
            Case "ASCE 7-10"
                ' The ASCE 7-10 lists follow a repeating group of three: a pair of two base nodes,
                ' such as aDim1 with aDim2, then each of those nodes' own pr1/pr2 pair. For
                ' example, aDim3 and aDim4 give Elements 4, 5 and 6.
                Select Case strRoofType
                    Case "Flat"
                        ' Six groups of three, aDim1 through aDim12, give 18 Elements.
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim11, aDim12), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12pr1, aDim12pr2)}
                    Case "Monoslope"
                        ' The same pattern extended to aDim16: eight groups, 24 Elements.
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim11, aDim12), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12pr1, aDim12pr2), New Element(19, aDim13, aDim14), New Element(20, aDim13pr1, aDim13pr2), New Element(21, aDim14pr1, aDim14pr2), New Element(22, aDim15, aDim16), New Element(23, aDim15pr1, aDim15pr2), New Element(24, aDim16pr1, aDim16pr2)}
                    Case "Gable"
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim11, aDim12), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12pr1, aDim12pr2)}
                    Case "Mansard"
                        ' Mansard breaks the group pattern after Element 15. Element 16 reuses
                        ' aDim10, which Element 13 already ends on, and Elements 18 and 19 chain
                        ' aDim12 to aDim13 to aDim14, sharing aDim13. The pr pairs for 12, 13 and
                        ' 14 follow at 20 to 22, for 22 Elements in all.
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim10, aDim11), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12, aDim13), New Element(19, aDim13, aDim14), New Element(20, aDim12pr1, aDim12pr2), New Element(21, aDim13pr1, aDim13pr2), New Element(22, aDim14pr1, aDim14pr2)}
                    Case "Hip"
                        ' Hip stops the groups at aDim8 (Elements 1 to 12). Element 13 then joins
                        ' aDim9pr1 to aDim10pr1, and Elements 14 and 15 tie each of those back to
                        ' its base node, aDim9 and aDim10, for 15 Elements.
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9pr1, aDim10pr1), New Element(14, aDim9pr1, aDim9), New Element(15, aDim10pr1, aDim10)}
                    ' No Return follows, so for an unlisted roof type control leaves the outer
                    ' Select and the function returns Nothing.
                    Case Else
                End Select
            ' Apart from the flat roof, each ASCE 7-16 branch builds the same list as its ASCE
            ' 7-10 counterpart. A change to one usually needs the matching change in the other.
            Case "ASCE 7-16"
                Select Case strRoofType
                    Case "Flat"
                        ' The test is strict, so h = 60 takes the 21-Element list and only values
                        ' above 60 take the 18-Element one.
                        If MainDataVariables.h > 60 Then
                            ' This is the same six-group list as the ASCE 7-10 flat roof, aDim1
                            ' through aDim12.
                            Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim11, aDim12), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12pr1, aDim12pr2)}
                        Else
                            ' For h up to 60, three Elements are added after the six groups.
                            ' Elements 19 and 20 are the pr pairs of aDim13 and aDim14, and
                            ' Element 21 is the base pair aDim13 to aDim14, the reverse of the
                            ' usual order within a group.
                            Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim11, aDim12), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12pr1, aDim12pr2), New Element(19, aDim13pr1, aDim13pr2), New Element(20, aDim14pr1, aDim14pr2), New Element(21, aDim13, aDim14)}
                        End If
                    Case "Monoslope"
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim11, aDim12), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12pr1, aDim12pr2), New Element(19, aDim13, aDim14), New Element(20, aDim13pr1, aDim13pr2), New Element(21, aDim14pr1, aDim14pr2), New Element(22, aDim15, aDim16), New Element(23, aDim15pr1, aDim15pr2), New Element(24, aDim16pr1, aDim16pr2)}
                    Case "Gable"
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim11, aDim12), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12pr1, aDim12pr2)}
                    Case "Mansard"
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9, aDim10), New Element(14, aDim9pr1, aDim9pr2), New Element(15, aDim10pr1, aDim10pr2), New Element(16, aDim10, aDim11), New Element(17, aDim11pr1, aDim11pr2), New Element(18, aDim12, aDim13), New Element(19, aDim13, aDim14), New Element(20, aDim12pr1, aDim12pr2), New Element(21, aDim13pr1, aDim13pr2), New Element(22, aDim14pr1, aDim14pr2)}
                    Case "Hip"
                        Return New List(Of Element) From {New Element(1, aDim1, aDim2), New Element(2, aDim1pr1, aDim1pr2), New Element(3, aDim2pr1, aDim2pr2), New Element(4, aDim3, aDim4), New Element(5, aDim3pr1, aDim3pr2), New Element(6, aDim4pr1, aDim4pr2), New Element(7, aDim5, aDim6), New Element(8, aDim5pr1, aDim5pr2), New Element(9, aDim6pr1, aDim6pr2), New Element(10, aDim7, aDim8), New Element(11, aDim7pr1, aDim7pr2), New Element(12, aDim8pr1, aDim8pr2), New Element(13, aDim9pr1, aDim10pr1), New Element(14, aDim9pr1, aDim9), New Element(15, aDim10pr1, aDim10)}
                    ' An unmatched roof type under ASCE 7-16 also falls through to the end of the
                    ' function and returns Nothing.
                    Case Else
                End Select
            ' Reached for any code string other than the two above; the function then returns
            ' Nothing.
            Case Else
        End Select
    End Function

End Class
