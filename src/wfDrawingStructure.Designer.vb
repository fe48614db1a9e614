<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class wfDrawingStructure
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Maindrawing = New System.Windows.Forms.PictureBox()
        CType(Me.Maindrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Maindrawing
        '
        Me.Maindrawing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Maindrawing.Location = New System.Drawing.Point(0, 0)
        Me.Maindrawing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Maindrawing.Name = "Maindrawing"
        Me.Maindrawing.Size = New System.Drawing.Size(281, 71)
        Me.Maindrawing.TabIndex = 5
        Me.Maindrawing.TabStop = False
        '
        'wfDrawingStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(281, 71)
        Me.Controls.Add(Me.Maindrawing)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "wfDrawingStructure"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Structure Drawing"
        CType(Me.Maindrawing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Maindrawing As PictureBox
End Class
