<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wfKztMapPicture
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
        Me.PcBxKztImage = New System.Windows.Forms.PictureBox()
        CType(Me.PcBxKztImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PcBxKztImage
        '
        Me.PcBxKztImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PcBxKztImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PcBxKztImage.Location = New System.Drawing.Point(0, 0)
        Me.PcBxKztImage.Name = "PcBxKztImage"
        Me.PcBxKztImage.Size = New System.Drawing.Size(422, 131)
        Me.PcBxKztImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PcBxKztImage.TabIndex = 0
        Me.PcBxKztImage.TabStop = False
        '
        'wfKztMapPicture
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.Alert
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 131)
        Me.Controls.Add(Me.PcBxKztImage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(287, 91)
        Me.Name = "wfKztMapPicture"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KztMapPicture"
        Me.TopMost = True
        CType(Me.PcBxKztImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PcBxKztImage As PictureBox
End Class
