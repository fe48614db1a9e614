<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class wfDrawingMWFRS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MWFRSDrawing = New System.Windows.Forms.PictureBox()
        CType(Me.MWFRSDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MWFRSDrawing
        '
        Me.MWFRSDrawing.BackColor = System.Drawing.Color.White
        Me.MWFRSDrawing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MWFRSDrawing.Location = New System.Drawing.Point(0, 0)
        Me.MWFRSDrawing.Name = "MWFRSDrawing"
        Me.MWFRSDrawing.Size = New System.Drawing.Size(600, 300)
        Me.MWFRSDrawing.TabIndex = 0
        Me.MWFRSDrawing.TabStop = False
        '
        'wfDrawingMWFRS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 300)
        Me.Controls.Add(Me.MWFRSDrawing)
        Me.Name = "wfDrawingMWFRS"
        Me.Text = "MWFRS Roof Zones"
        CType(Me.MWFRSDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MWFRSDrawing As PictureBox
End Class
