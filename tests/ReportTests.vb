''' <summary>
''' The PDF reports, written through the report dialog after a Calculate and read back with
''' pdftotext (poppler-utils).
''' </summary>
Public Class ReportTests

    Public Sub New()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    End Sub

    ' Opens the report dialog from the Report button, presses Extract for the chosen kind and
    ' returns the text of the PDF it saves without white space (pdftotext spaces the pieces of a
    ' line as it sees fit). Mono's Process.Start cannot hand a PDF to a viewer, so the report then
    ' shows its message box, which a timer closes.
    Friend Shared Function Report(simple As Boolean, file As String) As String
        IO.File.Delete(file)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If f.GetType().Name = "MessageBoxForm" Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        MainWindow.Form().TlStripBtnReport.PerformClick()
        Dim dialog = WindSimple.My.MyProject.Forms.wfReportTypeSelection
        dialog.rdbtnSimpleReport.Checked = simple
        dialog.rdbtnDetailedReport.Checked = Not simple
        dialog.btnReport.PerformClick()
        closer.Dispose()
        Assert.True(IO.File.Exists(file))
        Return System.Text.RegularExpressions.Regex.Replace(PdfToText("-layout """ & file & """"), "\s+", "")
    End Function

    Private Shared Function PdfToText(arguments As String) As String
        Dim info As New ProcessStartInfo("pdftotext", arguments & " -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(info)
            Dim text = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function

    ' The page and the top of a heading, from the word boxes pdftotext gives.
    Private Shared Function HeadingPlace(file As String, heading As String) As (page As Integer, y As Double)
        Dim pages = PdfToText("-bbox """ & file & """").Split({"<page "}, StringSplitOptions.None)
        For i = 1 To pages.Length - 1
            Dim m = System.Text.RegularExpressions.Regex.Match(pages(i), "yMin=""([\d.]+)""[^>]*>" & heading & "<")
            If m.Success Then Return (i, Double.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture))
        Next
        Return (0, 0)
    End Function

    ' A project without levels, as openfile leaves it for "MTLV NO".
    Private Shared Function SingleLevelProject() As WindSimple.wfMain
        Dim main = MainWindow.DefaultProject()
        main.ChckBxMultiLevel.Checked = False
        main.TxtBxMultiLevel.Text = ""
        Return main
    End Function

    ' The report text holds the expected words, white space aside.
    Private Shared Sub Holds(text As String, expected As String)
        Assert.Contains(expected.Replace(" ", ""), text)
    End Sub

    Private Shared Function Shown(value As Single) As String
        Return DataChecker.NulNumtoNA(value)
    End Function

    <Fact>
    Public Sub SimpleReportHoldsInputsAndResults()
        ' ASCE 7-16 Gable with parapet and overhang.
        Dim main = SingleLevelProject()
        main.TxtBxProjectTitle.Text = "Depot 12"
        main.TxtBxRFAngle.Text = "20"
        main.CmbBxRoofType.SelectedItem = "Gable"
        main.ChckBxParapetHeight.Checked = True
        main.ChckBxOverhang.Checked = True
        main.TlStripBtnCalculate.PerformClick()
        Dim text = Report(True, "WindSimple_Report.pdf")

        Holds(text, "Project: Depot 12")
        Holds(text, "Exposure Category C")
        Holds(text, "Code: ASCE 7-16")
        Holds(text, "Design Wind Velocity: 130 mph.")
        Holds(text, "Roof Type: Gable Roof with 20 degrees inclination")
        Holds(text, "Ph " & Format(MainDataVariables.MWFRSPhNet, "0.00") & " " & Format(MainDataVariables.MWFRSPhWindward, "0.00"))
        Dim roof = String.Join(" ", MainDataVariables.arrMWFRSPRfCase1.Take(5).Select(AddressOf Shown))
        Holds(text, "Load Case 1 " & roof)
        Holds(text, "1.0 " & Math.Round(MainDataVariables.MWFRSPParapetTotal, 1, MidpointRounding.AwayFromZero))
        Holds(text, "Along length L Zone 1 " & Shown(CSng(Math.Round(MainDataVariables.MWFRSPOverhangZ1(0), 1, MidpointRounding.AwayFromZero))))
        Holds(text, "Zone 1 Zone 2e Zone 2n Zone 2r Zone 3e Zone 3r Zone 4 Zone 5 Load Case 1 " & String.Join(" ", MainDataVariables.arrCCPCase1.Select(AddressOf Shown)))
        Holds(text, "Page 1 of ")
    End Sub

    <Fact>
    Public Sub DetailedReportHoldsTheWallEquationsAndStoryHeights()
        ' ASCE 7-10 Flat, three stories, Kzt from an escarpment.
        Dim main = MainWindow.DefaultProject()
        main.CmbBxCode.SelectedItem = "ASCE 7-10"
        main.ChckBxMultiLevel.Checked = True
        ' Story heights never set: Calculate gives the even defaults.
        main.TxtBxMultiLevel.Text = "3"
        main.ChckBxKztUserDefined.Checked = False
        main.CmbBxKztShape.SelectedItem = "Escarpments"
        main.TxtBxKztH.Text = "60" : main.TxtBxKztx.Text = "-50" : main.TxtBxKztLh.Text = "150"
        Try
            main.TlStripBtnCalculate.PerformClick()
            Dim text = Report(False, "WindSimple_SummaryReport.pdf")

            Holds(text, "Code: ASCE 7-10")
            Holds(text, "Number of Stories = 3")
            Holds(text, "Story Heights - Story 1: 23.33 ft Story 2: 23.33 ft Story 3: 23.34 ft")
            Holds(text, "MWFRS Wall pressure obtained from Table 27.6-1")
            Holds(text, "hNet = " & MainDataVariables.MWFRSPhNet)
            Holds(text, "= " & MainDataVariables.K1Table & " * " & MainDataVariables.KztHLhRatio & " = " & MainDataVariables.K1)
            Holds(text, "γ = " & MainDataVariables.row)
            Holds(text, "μ = " & MainDataVariables.mu)
            Holds(text, "(@ h)) 2 = " & MainDataVariables.KztRoof)
            ' K3 of the parapet is taken at hp = 74 ft.
            Holds(text, "(@ h p) = 1 / eγz/Lh = 1 / e(" & MainDataVariables.row & ")(74) / 150 = " & MainDataVariables.K3Parapet)
            ' The next heading comes after the whole longitudinal drawing, 347 high for L = B.
            Dim longitudinal = HeadingPlace("WindSimple_SummaryReport.pdf", "LONGITUDINAL")
            Dim transverse = HeadingPlace("WindSimple_SummaryReport.pdf", "TRANSVERSE")
            Assert.True(longitudinal.page < transverse.page OrElse transverse.y - longitudinal.y > 347)
            Holds(text, "Zone 1 Zone 2 Zone 3 Zone 4 Zone 5 Load Case 1 " & String.Join(" ", MainDataVariables.arrCCPCase1.Select(AddressOf Shown)))
        Finally
            ' A multi-level Calculate opens the floor forces, which holds the main window disabled.
            WindSimple.My.MyProject.Forms.wfMultilevelResults.Close()
            main.ChckBxMultiLevel.Checked = False
            main.TxtBxKztH.Text = "" : main.TxtBxKztx.Text = "" : main.TxtBxKztLh.Text = ""
        End Try
    End Sub

    <Fact>
    Public Sub MansardOverhangTableTakesZones4And5FromTheLastTwoEntries()
        Dim main = SingleLevelProject()
        main.TxtBxRFAngle.Text = "20"
        main.CmbBxRoofType.SelectedItem = "Mansard"
        main.ChckBxOverhang.Checked = True
        main.TlStripBtnCalculate.PerformClick()
        Dim text = Report(True, "WindSimple_Report.pdf")

        Dim c1 = MainDataVariables.arrCCPCase1, c2 = MainDataVariables.arrCCPCase2
        ' Zones 3e, 3r and 3" take 1.15 times the roof pressure, rounded like the others.
        Dim f = Function(v As Single) Shown(1.15F * v)
        ' Width-B table, Load Case 2: zones 2n, 3e, 3r, 2", 3", 4 and 5.
        Holds(text, "Load Case 2 " & String.Join(" ", Shown(c2(2)), f(c2(4)), f(c2(5)), Shown(c2(7)), f(c2(8)), Shown(c2(9)), Shown(c2(10))))
        ' Length-L table: zones 2e, 3e, 4 and 5 for both load cases.
        Holds(text, "Load Case 1 " & String.Join(" ", Shown(c1(1)), f(c1(4)), Shown(c1(9)), Shown(c1(10))))
        Holds(text, "Load Case 2 " & String.Join(" ", Shown(c2(1)), f(c2(4)), Shown(c2(9)), Shown(c2(10))))
    End Sub

End Class
