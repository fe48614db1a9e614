''' <summary>
''' Opens the program's main window once, as the application framework does, and hands its
''' default instance to the tests. The tests share the program's global modules, so they run one
''' at a time (xunit.runner.json).
''' </summary>
Public Module MainWindow
    Public Function Form() As WindSimple.wfMain
        Dim main = WindSimple.My.MyProject.Forms.wfMain
        If Not main.Visible Then main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Puts back the default project, as the program does on start.</summary>
    Public Function DefaultProject() As WindSimple.wfMain
        Dim main = Form()
        main.ChckBxMultiLevel.Checked = False
        ' No story heights are set yet at the start.
        WindSimple.MainDataVariables.AllStoryHts = Nothing
        WindSimple.MainDataVariables.totallevelheights = Nothing
        WindSimple.SaveOpenControls.opendefaultfile()
        main.RefreshInputs()
        Return main
    End Function
End Module
