''' <summary>
''' Fixed-size dialog: the button writes the simple report when its radio button is checked,
''' otherwise the detailed report, then closes. Load locks the window to its initial size.
''' </summary>
Public Class wfReportTypeSelection

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        If rdbtnSimpleReport.Checked = True Then
            Call WriteSimpleReport()
        Else
            Call WriteDetailedReport()
        End If
        Me.Close()
    End Sub
    Private Sub wfReportTypeSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MinimumSize = New Size(Me.Width, Me.Height)
        Me.MaximumSize = New Size(Me.Width, Me.Height)
    End Sub
End Class
