<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wfReportTypeSelection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wfReportTypeSelection))
        Me.btnReport = New System.Windows.Forms.Button()
        Me.rdbtnSimpleReport = New System.Windows.Forms.RadioButton()
        Me.rdbtnDetailedReport = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'btnReport
        '
        Me.btnReport.Location = New System.Drawing.Point(142, 79)
        Me.btnReport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(95, 30)
        Me.btnReport.TabIndex = 0
        Me.btnReport.Text = "Extract"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'rdbtnSimpleReport
        '
        Me.rdbtnSimpleReport.AutoSize = True
        Me.rdbtnSimpleReport.Checked = True
        Me.rdbtnSimpleReport.Location = New System.Drawing.Point(20, 11)
        Me.rdbtnSimpleReport.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnSimpleReport.Name = "rdbtnSimpleReport"
        Me.rdbtnSimpleReport.Size = New System.Drawing.Size(91, 17)
        Me.rdbtnSimpleReport.TabIndex = 1
        Me.rdbtnSimpleReport.TabStop = True
        Me.rdbtnSimpleReport.Text = "Simple Report"
        Me.rdbtnSimpleReport.UseVisualStyleBackColor = True
        '
        'rdbtnDetailedReport
        '
        Me.rdbtnDetailedReport.AutoSize = True
        Me.rdbtnDetailedReport.Location = New System.Drawing.Point(20, 33)
        Me.rdbtnDetailedReport.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnDetailedReport.Name = "rdbtnDetailedReport"
        Me.rdbtnDetailedReport.Size = New System.Drawing.Size(99, 17)
        Me.rdbtnDetailedReport.TabIndex = 2
        Me.rdbtnDetailedReport.TabStop = True
        Me.rdbtnDetailedReport.Text = "Detailed Report"
        Me.rdbtnDetailedReport.UseVisualStyleBackColor = True
        '
        'wfReportTypeSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(247, 119)
        Me.Controls.Add(Me.rdbtnDetailedReport)
        Me.Controls.Add(Me.rdbtnSimpleReport)
        Me.Controls.Add(Me.btnReport)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "wfReportTypeSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wind Simple V2.0 - Extract Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnReport As Button
    Friend WithEvents rdbtnSimpleReport As RadioButton
    Friend WithEvents rdbtnDetailedReport As RadioButton
End Class
