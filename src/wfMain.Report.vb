Partial Public Class wfMain
    ' The Report button opens the report chooser; its Extract button writes the PDF.
    Private Sub TlStripBtnReport_Click(sender As Object, e As EventArgs) Handles TlStripBtnReport.Click
        wfReportTypeSelection.Show(Me)
    End Sub
End Class
