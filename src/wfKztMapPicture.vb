''' <summary>
''' Opens a picture window whose top-left corner sits on the centre of the main form's tooltip
''' picture box, showing one of two JPEG files from the executable's folder, chosen by the main
''' form's shape combo box. The image is loaded on each Load and disposed on FormClosed.
''' </summary>
Public Class wfKztMapPicture

    Private Sub wfKztMapPicture_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim hPoint As Point = wfMain.PcBxKztTTip.PointToScreen(New Point(0, 0))
        ' The division yields a Double that is rounded on assignment to Integer, so a width of 25
        ' gives 12.5, which rounds to 12.
        Dim hWinPntAbsPntX As Integer = hPoint.X + (wfMain.PcBxKztTTip.Width / 2)
        Dim hWinPntAbsPntY As Integer = hPoint.Y + (wfMain.PcBxKztTTip.Height / 2)
        Me.Location = New Point(hWinPntAbsPntX, hWinPntAbsPntY)

        '---------------------------------------------------------------------------------------------------
        ' Get KZT image
        MainDataVariables.appPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
        Dim imgKztFName As String
        Dim imgKztPathFName As String

        ' Any other text, including an empty selection, falls through to the ridge image.
        If wfMain.CmbBxKztShape.Text = "Escarpments" Then
            imgKztFName = "Escarpment"
            imgKztPathFName = System.IO.Path.Combine(MainDataVariables.appPath, imgKztFName & ".jpg")
        Else
            imgKztFName = "Ridge"
            imgKztPathFName = System.IO.Path.Combine(MainDataVariables.appPath, imgKztFName & ".jpg")
        End If
        ' FromFile throws if the JPEG is not in the executable's folder.
        Me.PcBxKztImage.Image = System.Drawing.Image.FromFile(imgKztPathFName)

    End Sub

    ''' <summary>
    ''' The image holds its file open until it is disposed; the form is loaded again at each show.
    ''' </summary>
    Private Sub wfKztMapPicture_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.PcBxKztImage.Image.Dispose()
    End Sub

End Class
