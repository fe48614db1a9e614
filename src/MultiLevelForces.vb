''' <summary>
''' Wall pressures and wind forces at the floor levels of a multi-level building, for
''' wfMultilevelResults and the report's "Wind Forces at Floor Levels" table.
''' </summary>
Public Module MultiLevelForces
    ''' <summary>
    ''' Fills heightpressure, heightpressurewindward and heightforce (longitudinal, wind along L on
    ''' the face of width B) and their R twins (transverse, wind along B on the face of width L),
    ''' one entry per level of totallevelheights (0 = ground .. StoryNumber = roof), forces in lb.
    ''' The rule is the one of the wall table the results come from (Table 27.5-1 / 27.6-1, whose
    ''' name the report prints): the net wall pressure runs linearly from p0 at the ground to ph at
    ''' the mean roof height h, the windward pressure is the net less the leeward one
    ''' (pdfReportText.MWFRSCalculations.vb), and each floor takes the wind on the wall band
    ''' halfway to the floor below and halfway to the floor above (the roof half its story, the
    ''' ground half the first story). The force is the net pressure integrated over that band
    ''' times the face width, so the forces of all levels add up to (p0 + ph) / 2 * h * width.
    ''' Internal pressure acts on both walls alike and cancels in the net pressure and the forces; with
    ''' wfMain.ChckBxIncludeInternalPr checked it is added to the windward pressure, as the "+/-"
    ''' internal pressure beside the table says.
    ''' </summary>
    Public Sub CalculateMultiLevelForces()
        ' Heights never set in wfMultilevel get its default: equal stories, the remainder on top;
        ' the report prints the story heights.
        If totallevelheights Is Nothing OrElse totallevelheights.Length <> StoryNumber + 1 Then
            ReDim totallevelheights(StoryNumber)
            ReDim AllStoryHts(StoryNumber)
            For i = 1 To StoryNumber
                totallevelheights(i) = If(i = StoryNumber, h, Math.Round(i * Math.Round(h / StoryNumber, 2), 2))
                AllStoryHts(i) = Math.Round(totallevelheights(i) - totallevelheights(i - 1), 2)
            Next
        End If
        Dim withInternal As Boolean = wfMain.ChckBxIncludeInternalPr.Checked
        FillLevels(heightpressure, heightpressurewindward, heightforce, MWFRSP0Net, MWFRSPhNet, MWFRSPLeeward, If(withInternal, MWFRSPInternal, 0), B)
        FillLevels(heightpressureR, heightpressurewindwardR, heightforceR, MWFRSP0NetR, MWFRSPhNetR, MWFRSPLeewardR, If(withInternal, MWFRSPInternalR, 0), L)
    End Sub

    Private Sub FillLevels(pressure As List(Of Single), windward As List(Of Single), force As List(Of Single), p0 As Single, ph As Single, leeward As Single, internal As Single, width As Single)
        pressure.Clear() : windward.Clear() : force.Clear()
        Dim z = totallevelheights
        For i = 0 To StoryNumber
            Dim bandLow As Single = If(i = 0, z(0), (z(i - 1) + z(i)) / 2)
            Dim bandHigh As Single = If(i = StoryNumber, z(i), (z(i) + z(i + 1)) / 2)
            pressure.Add(NetPressureAt(z(i), p0, ph))
            windward.Add(NetPressureAt(z(i), p0, ph) - leeward + internal)
            force.Add(NetPressureAt((bandLow + bandHigh) / 2, p0, ph) * (bandHigh - bandLow) * width)
        Next
    End Sub

    Private Function NetPressureAt(z As Single, p0 As Single, ph As Single) As Single
        Return p0 + (ph - p0) * z / h
    End Function
End Module
