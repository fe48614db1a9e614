''' <summary>
''' Shared program-wide state for PDF report output: file and directory paths, a PdfSharp XGraphics
''' drawing surface, page, body and header margins as Single values, and Integer page numbers and
''' X/Y positions, with separate simp_ copies for the simple variant. Module fields last for the
''' whole process, so values left by one report carry into the next unless reset.
''' </summary>
Public Module PdfVariables

    Public Path1, indexchange, IndexRevision As Object
    Public IChange As Object, AltText, Yvalue As String, intX, intY As Object, dpiRATIO As Object
    Public Title As String
    Public PrVersion As String
    Public WriteOutput As String

    Public dirpath, filepath, filepathload As String
    Public reqReport As String

    Public gfx As PdfSharp.Drawing.XGraphics
    Public inch As Single, dispLeftMarg As Single, dispRightMarg As Single, dispTopMarg As Single, dispBotMarg As Single
    Public bodyleft As Single, bodyright As Single, bodytop As Single, bodybot As Single
    Public headerleft As Single, headerright As Single, headertop As Single, headerbot As Single, headergap As Single
    Public disppagenumber As Integer, simp_disppagenumber As Integer, dispallowedL As Integer, dispallowedH As Integer, dispXLOC As Integer, dispYLOC As Integer, simp_dispXLOC As Integer, simp_dispYLOC As Integer, rowwidth As Integer, columnwidth As Integer, tablemargin As Integer
    Public sq_offset As Single
    Public lefttab As Object

    Public run_Done, simprun_Done As Boolean, idd, simp_id, filenameid, simpfilenameid As Integer
End Module
