' Saves and restores the main form's inputs through a plain text project file with one field per
' line. savefile writes each field as a four-character key, a readable label and, from column 40,
' the control's text. openfile reads the file at prjfilepath back line by line, picks the field by
' those four characters and takes the value from column 40. opendefaultfile loads DefaultInput.txt
' beside the executable through openfile, or fills in fixed starting values when that file is
' absent. Both openfile and savefile use prjfilepath, so it must be set before either is called.
Option Explicit On
Imports System.IO

Public Module SaveOpenControls

    ''' <summary>
    ''' Loads the startup inputs. A DefaultInput.txt in the executable's folder takes priority;
    ''' otherwise the controls below get fixed values. The fallback touches only those listed
    ''' controls, so the overhang, multi-level and topographic-shape controls keep whatever they
    ''' already hold.
    ''' </summary>
    Public Sub opendefaultfile()

        appPath = Path.GetDirectoryName(Application.ExecutablePath)

        ' prjfilepath is pointed at the default file so that openfile reads it. savefile writes to
        ' whatever prjfilepath holds when it is called.
        If My.Computer.FileSystem.FileExists(appPath & "\DefaultInput.txt") Then
            prjfilepath = appPath & "\DefaultInput.txt"
            openfile(4)

        Else

            'New Project

            'Basic information

            wfMain.TxtBxProjectTitle.Text = ""
            wfMain.TxtBxPreparedBy.Text = ""
            wfMain.TxtBxCompany.Text = ""
            wfMain.TxtBxPhone.Text = ""
            wfMain.TxtBxEmail.Text = ""

            'Selecting Standard
            wfMain.CmbBxCode.SelectedIndex = 1

            'Basic wind parameters
            wfMain.TxtbxV.Text = "130"
            wfMain.CmbBxExpCat.SelectedIndex = 1

            'Building data
            wfMain.Txtbxh.Text = "70"
            wfMain.TxtbxB.Text = "100"
            wfMain.TxtbxL.Text = "100"

            'Roof data
            wfMain.CmbBxRoofType.SelectedIndex = 0
            wfMain.TxtBxRFAngle.Text = "0"
            wfMain.TxtBxSlopeSideWidth.Text = "0"

            'Parapet
            wfMain.ChckBxParapetHeight.Checked = True
            wfMain.TxtBxParapetHeight.Text = "74"

            'Kz and Kzt default values
            wfMain.ChckBxKztUserDefined.Checked = True
            wfMain.TxtBxKztWall.Text = "1"
            wfMain.TxtBxKztRoof.Text = "1"
            wfMain.TxtBxKztParapet.Text = "1"

        End If

    End Sub


    ''' <summary>
    ''' Applies each recognised line of the project file to the form. Lines whose first four
    ''' characters match no key are skipped. Controls with no line in the file keep their current
    ''' contents, and a key that appears twice takes the later value. The value is Mid(l, 40, 75):
    ''' at most 75 characters starting at column 40, where savefile's TAB(40) places it. It is an
    ''' empty string when the line is shorter than 40 characters.
    ''' </summary>
    Public Sub openfile(ByVal i As Integer)

        ' File number i must not already be open. The same number is closed at the end, also
        ' when a line fails to read.
        FileOpen(i, prjfilepath, OpenMode.Input)
        Try
        Do While Not EOF(i)
            Dim l As String = LineInput(i)
            Dim mybuf As String
            mybuf = Mid(l, 1, 4)

            'Basic information

            If mybuf = "PROJ" Then
                wfMain.TxtBxProjectTitle.Text = Mid(l, 40, 75)
            End If
            If mybuf = "PREP" Then
                wfMain.TxtBxPreparedBy.Text = Mid(l, 40, 75)
            End If
            If mybuf = "COMP" Then
                wfMain.TxtBxCompany.Text = Mid(l, 40, 75)
            End If
            If mybuf = "PHON" Then
                wfMain.TxtBxPhone.Text = Mid(l, 40, 75)
            End If
            If mybuf = "MAIL" Then
                wfMain.TxtBxEmail.Text = Mid(l, 40, 75)
            End If


            'Selecting Standard
            If mybuf = "CODE" Then
                wfMain.CmbBxCode.Text = Mid(l, 40, 75)
            End If

            'Basic wind parameters
            If mybuf = "VELO" Then
                wfMain.TxtbxV.Text = Mid(l, 40, 75)
            End If
            If mybuf = "ECAT" Then
                wfMain.CmbBxExpCat.Text = Mid(l, 40, 75)
            End If

            'Building data
            If mybuf = "HEIT" Then
                wfMain.Txtbxh.Text = Mid(l, 40, 75)
            End If
            If mybuf = "BDIS" Then
                wfMain.TxtbxB.Text = Mid(l, 40, 75)
            End If
            If mybuf = "LDIS" Then
                wfMain.TxtbxL.Text = Mid(l, 40, 75)
            End If

            'Roof Data
            If mybuf = "RFTY" Then
                wfMain.CmbBxRoofType.Text = Mid(l, 40, 75)
            End If
            If mybuf = "RFAN" Then
                wfMain.TxtBxRFAngle.Text = Mid(l, 40, 75)
            End If

            ' This runs after every line, not only after the building and roof lines. By the time
            ' an MTHT line arrives, it has already run after the HEIT, RFTY and RFAN lines, which
            ' savefile writes earlier in the file.
            CalculateMeanRoofHeight()


            If mybuf = "OVR?" Then
                Dim qbufa As String
                qbufa = Mid(l, 40, 75)
                ' Only the exact text YES turns the option on; any other value, including an empty
                ' one, turns it off.
                If qbufa = "YES" Then
                    wfMain.ChckBxOverhang.Checked = True
                Else
                    wfMain.ChckBxOverhang.Checked = False
                End If
            End If

            'Parapet presence
            If mybuf = "HPCH" Then
                Dim qbufa As String
                qbufa = Mid(l, 40, 75)
                If qbufa = "YES" Then
                    wfMain.ChckBxParapetHeight.Checked = True
                Else
                    wfMain.ChckBxParapetHeight.Checked = False
                    ' savefile writes no HPAR line after a NO, so the height box is cleared here
                    ' rather than left holding an older value.
                    wfMain.TxtBxParapetHeight.Text = ""
                End If
            End If
            If mybuf = "HPAR" Then
                wfMain.TxtBxParapetHeight.Text = Mid(l, 40, 75)
            End If

            'Multi level
            If mybuf = "MTLV" Then
                Dim qbufa As String
                qbufa = Mid(l, 40, 75)
                If qbufa = "YES" Then
                    wfMain.ChckBxMultiLevel.Checked = True
                Else
                    wfMain.ChckBxMultiLevel.Checked = False
                    wfMain.TxtBxMultiLevel.Text = ""
                    wfMain.BtnMultiLevel.Enabled = False
                    ' Clearing both arrays stops heights from an earlier load from staying in
                    ' memory when this project has a single level.
                    AllStoryHts = Nothing
                    totallevelheights = Nothing
                End If
            End If

            'Multi-level text box
            If mybuf = "MTLN" Then
                wfMain.TxtBxMultiLevel.Text = Mid(l, 40, 75)
            End If

            'Multi-level heights; savefile leaves them blank when they were never set.
            If mybuf = "MTHT" And Mid(l, 40, 1000) <> "" Then
                Dim bufAllStoryHts As String = Mid(l, 40, 1000)
                Dim words As String() = bufAllStoryHts.Split(New Char() {","c})
                ' One slot per height in the file. Heights saved for another story count are
                ' dropped where they are used, as wfMultilevel and MultiLevelForces check the count.
                ReDim AllStoryHts(words.Count - 1)
                ReDim totallevelheights(words.Count - 1)
                For n As Integer = 0 To words.Count - 1
                    ' A non-numeric entry throws here; FileClose still runs.
                    AllStoryHts(n) = Convert.ToSingle(words(n))
                    If n = 0 Then
                        totallevelheights(n) = AllStoryHts(n)
                    End If
                    If n > 0 Then
                        ' Running total. For the text "10,12,15", AllStoryHts holds 10, 12, 15 and
                        ' totallevelheights holds 10, 22, 37.
                        totallevelheights(n) = totallevelheights(n - 1) + AllStoryHts(n)
                    End If
                Next

                ' The last running total must match h within 0.001, which absorbs single-precision
                ' rounding of the sum; in the example, 37 is compared with h. On a mismatch a
                ' message is shown and blnMultiHeightsEdited is left unchanged, although the
                ' arrays keep the loaded heights.
                If Math.Abs(totallevelheights(words.Count - 1) - h) > 0.001 Then
                    MsgBox("Error: Total height is different from mean roof height")
                Else
                    blnMultiHeightsEdited = True
                End If

            End If


            'k z and k zt
            'K z and k zt user defined?
            If mybuf = "KUSR" Then
                Dim qbufa As String
                qbufa = Mid(l, 40, 75)
                If qbufa = "YES" Then
                    wfMain.ChckBxKztUserDefined.Checked = True
                Else
                    wfMain.ChckBxKztUserDefined.Checked = False
                    ' savefile writes no KWAL, KROF or KPAR line then, so these fields are cleared.
                    wfMain.TxtBxKztWall.Text = ""
                    wfMain.TxtBxKztRoof.Text = ""
                    wfMain.TxtBxKztParapet.Text = ""

                End If
            End If

            If mybuf = "KWAL" Then
                wfMain.TxtBxKztWall.Text = Mid(l, 40, 75)
            End If
            If mybuf = "KROF" Then
                wfMain.TxtBxKztRoof.Text = Mid(l, 40, 75)
            End If
            If mybuf = "KPAR" Then
                wfMain.TxtBxKztParapet.Text = Mid(l, 40, 75)
            End If

            'K zt shape
            If mybuf = "KZTS" Then
                wfMain.CmbBxKztShape.Text = Mid(l, 40, 75)
            End If

            If mybuf = "KZTD" Then
                Dim qbufa As String
                qbufa = Mid(l, 40, 75)
                ' A KZTD value other than UPWIND or DOWNWIND changes neither radio button.
                If qbufa = "UPWIND" Then
                    wfMain.RBUpwind.Checked = True
                End If
                If qbufa = "DOWNWIND" Then
                    wfMain.RBDownwind.Checked = True
                End If
            End If


            'Topographic height and horizontal distance from hilltop
            If mybuf = "KZTH" Then
                wfMain.TxtBxKztH.Text = Mid(l, 40, 75)
            End If
            If mybuf = "KZTX" Then
                wfMain.TxtBxKztx.Text = Mid(l, 40, 75)
            End If
            If mybuf = "KZTL" Then
                wfMain.TxtBxKztLh.Text = Mid(l, 40, 75)
            End If


        Loop
        Finally
            FileClose(i)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the form to prjfilepath in a fixed order, creating the file or replacing its
    ''' contents. Value lines are written only for the options in effect: HPAR only with a parapet,
    ''' and MTLN and MTHT only with multiple levels. KWAL and KROF are written only with
    ''' user-defined Kzt, KPAR only when both apply, and the topographic lines only without
    ''' user-defined Kzt. Each YES/NO line comes before the values it governs, which lets openfile
    ''' clear those fields on a NO.
    ''' </summary>
    Public Sub savefile(ByVal i As Integer)

        FileOpen((i), prjfilepath, OpenMode.Output)

        'Basic information
        PrintLine((i), "PROJ. Project Name:", TAB(40), wfMain.TxtBxProjectTitle.Text)
        PrintLine((i), "PREP. Prepared by:", TAB(40), wfMain.TxtBxPreparedBy.Text)
        PrintLine((i), "COMP. Company:", TAB(40), wfMain.TxtBxCompany.Text)
        PrintLine((i), "PHON. Phone:", TAB(40), wfMain.TxtBxPhone.Text)
        PrintLine((i), "MAIL. Email:", TAB(40), wfMain.TxtBxEmail.Text)

        'Selecting Standard
        PrintLine((i), "CODE. Code:", TAB(40), wfMain.CmbBxCode.Text)

        'Basic wind parameters
        PrintLine((i), "VELO. Velocity(mph):", TAB(40), wfMain.TxtbxV.Text)
        PrintLine((i), "ECAT. Exposure Category:", TAB(40), wfMain.CmbBxExpCat.Text)

        'Building data
        PrintLine((i), "HEIT. he =", TAB(40), wfMain.Txtbxh.Text)
        PrintLine((i), "BDIS. B =", TAB(40), wfMain.TxtbxB.Text)
        PrintLine((i), "LDIS. L =", TAB(40), wfMain.TxtbxL.Text)

        'Roof Data
        PrintLine((i), "RFTY. Roof Type =", TAB(40), wfMain.CmbBxRoofType.Text)
        PrintLine((i), "RFAN. Roof Angle =", TAB(40), wfMain.TxtBxRFAngle.Text)
        'If Mean roof height is calculated from height and roof angle, it does not need to be saved
        'Roof Overhangs.
        If wfMain.ChckBxOverhang.Checked = True Then
            PrintLine((i), "OVR?. Is overhang present?", TAB(40), "YES")
        Else
            PrintLine((i), "OVR?. Is overhang present?", TAB(40), "NO")
        End If

        'Parapet presence
        If wfMain.ChckBxParapetHeight.Checked = True Then
            PrintLine((i), "HPCH. Is parapet present?", TAB(40), "YES")
            PrintLine((i), "HPAR. Parapet height", TAB(40), wfMain.TxtBxParapetHeight.Text)
        Else
            PrintLine((i), "HPCH. Is parapet present?", TAB(40), "NO")
        End If

        'Multi level
        If wfMain.ChckBxMultiLevel.Checked = True Then
            PrintLine((i), "MTLV. Multiple levels?", TAB(40), "YES")
            ' MTLN is the story count that the MTHT heights are for.
            PrintLine((i), "MTLN. Number of levels", TAB(40), wfMain.TxtBxMultiLevel.Text)
            ' openfile splits this text on commas and converts each part to a number, so it must
            ' be a comma-separated list of heights.
            PrintLine((i), "MTHT. Story heights", TAB(40), StoryHtString)

        Else
            PrintLine((i), "MTLV. Multiple levels?", TAB(40), "NO")
        End If

        'K z and k zt
        'K z and k zt user defined?
        If wfMain.ChckBxKztUserDefined.Checked = True Then

            PrintLine((i), "KUSR. Kzt user defined?", TAB(40), "YES")
            PrintLine((i), "KWAL. Kzt Wall =", TAB(40), wfMain.TxtBxKztWall.Text)
            PrintLine((i), "KROF. Kzt Roof =", TAB(40), wfMain.TxtBxKztRoof.Text)
            If wfMain.ChckBxParapetHeight.Checked = True Then
                PrintLine((i), "KPAR. Kzt Parapet =", TAB(40), wfMain.TxtBxKztParapet.Text)
            End If
        Else
            PrintLine((i), "KUSR. Kzt user defined?", TAB(40), "NO")
            'K zt shape
            PrintLine((i), "KZTS. Topographic Factor Shape:", TAB(40), wfMain.CmbBxKztShape.Text)

            'Upwind or downwind
            If wfMain.RBUpwind.Checked = True Then
                PrintLine((i), "KZTD. Direction of Feature:", TAB(40), "UPWIND")
            End If
            If wfMain.RBDownwind.Checked = True Then
                PrintLine((i), "KZTD. Direction of Feature:", TAB(40), "DOWNWIND")
            End If

            PrintLine((i), "KZTH. H (ft.) =", TAB(40), wfMain.TxtBxKztH.Text)
            PrintLine((i), "KZTX. x (ft.) =", TAB(40), wfMain.TxtBxKztx.Text)
            PrintLine((i), "KZTL. Lh (ft.) =", TAB(40), wfMain.TxtBxKztLh.Text)
        End If


        FileClose(i)

    End Sub

End Module
