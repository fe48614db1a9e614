''' <summary>
''' Font source for the PDF reports. PDFsharp 1.50 finds no system fonts under Mono, so every
''' family the reports ask for ("Times New Roman") is served from Liberation Serif, which has the
''' same metrics (Debian package fonts-liberation).
''' </summary>
Public Class ReportFontResolver
    Implements PdfSharp.Fonts.IFontResolver

    Private Const FontDir As String = "/usr/share/fonts/truetype/liberation/"

    ''' <summary>
    ''' Installs the resolver once, before the first font is made; where the Liberation fonts are
    ''' missing (Windows) PDFsharp keeps its own lookup.
    ''' </summary>
    Public Shared Sub Register()
        If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing And System.IO.Directory.Exists(FontDir) Then
            PdfSharp.Fonts.GlobalFontSettings.FontResolver = New ReportFontResolver
        End If
    End Sub

    Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
        Return New PdfSharp.Fonts.FontResolverInfo("LiberationSerif-" & If(isBold, If(isItalic, "BoldItalic", "Bold"), If(isItalic, "Italic", "Regular")))
    End Function

    Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
        Return System.IO.File.ReadAllBytes(FontDir & faceName & ".ttf")
    End Function
End Class
