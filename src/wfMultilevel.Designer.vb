<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class wfMultilevel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wfMultilevel))
        Me.dgvMultiLevel = New System.Windows.Forms.DataGridView()
        Me.clmnTotalHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnLevelHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        CType(Me.dgvMultiLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvMultiLevel
        '
        Me.dgvMultiLevel.AllowUserToAddRows = False
        Me.dgvMultiLevel.AllowUserToDeleteRows = False
        Me.dgvMultiLevel.AllowUserToResizeColumns = False
        Me.dgvMultiLevel.AllowUserToResizeRows = False
        Me.dgvMultiLevel.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvMultiLevel.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvMultiLevel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMultiLevel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnTotalHeight, Me.clmnLevelHeight})
        Me.dgvMultiLevel.Location = New System.Drawing.Point(18, 19)
        Me.dgvMultiLevel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgvMultiLevel.Name = "dgvMultiLevel"
        Me.dgvMultiLevel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvMultiLevel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvMultiLevel.Size = New System.Drawing.Size(289, 46)
        Me.dgvMultiLevel.TabIndex = 0
        '
        'clmnTotalHeight
        '
        Me.clmnTotalHeight.HeaderText = "Height, z (ft.)"
        Me.clmnTotalHeight.Name = "clmnTotalHeight"
        Me.clmnTotalHeight.ReadOnly = True
        Me.clmnTotalHeight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmnLevelHeight
        '
        Me.clmnLevelHeight.HeaderText = "Story Height (ft.)"
        Me.clmnLevelHeight.Name = "clmnLevelHeight"
        Me.clmnLevelHeight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(316, -6)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 35)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(316, 39)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 35)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'wfMultilevel
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(447, 94)
        Me.Controls.Add(Me.dgvMultiLevel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "wfMultilevel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Multi-level Heights"
        Me.TopMost = True
        CType(Me.dgvMultiLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgvMultiLevel As DataGridView
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOK As Button
    Friend WithEvents clmnTotalHeight As DataGridViewTextBoxColumn
    Friend WithEvents clmnLevelHeight As DataGridViewTextBoxColumn
End Class
