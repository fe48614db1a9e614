<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wfMultilevelResults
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
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wfMultilevelResults))
        Me.dgvMultiLevelResults = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.rdbtnlong = New System.Windows.Forms.RadioButton()
        Me.rdbtntran = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ml_lbl_p_int = New System.Windows.Forms.Label()
        Me.InternalPressureCheck = New System.Windows.Forms.CheckBox()
        Me.clmnTotalHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnTotalPressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnwindwardpressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnleewardpressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnsidewallpressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnTotalForce = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvMultiLevelResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvMultiLevelResults
        '
        Me.dgvMultiLevelResults.AllowUserToAddRows = False
        Me.dgvMultiLevelResults.AllowUserToDeleteRows = False
        Me.dgvMultiLevelResults.AllowUserToResizeColumns = False
        Me.dgvMultiLevelResults.AllowUserToResizeRows = False
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMultiLevelResults.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvMultiLevelResults.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvMultiLevelResults.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMultiLevelResults.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvMultiLevelResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMultiLevelResults.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnTotalHeight, Me.clmnTotalPressure, Me.clmnwindwardpressure, Me.clmnleewardpressure, Me.clmnsidewallpressure, Me.clmnTotalForce})
        Me.dgvMultiLevelResults.Location = New System.Drawing.Point(18, 18)
        Me.dgvMultiLevelResults.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgvMultiLevelResults.Name = "dgvMultiLevelResults"
        Me.dgvMultiLevelResults.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvMultiLevelResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvMultiLevelResults.Size = New System.Drawing.Size(1005, 57)
        Me.dgvMultiLevelResults.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 114)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Internal Pressure:"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(442, 175)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 35)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'rdbtnlong
        '
        Me.rdbtnlong.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdbtnlong.AutoSize = True
        Me.rdbtnlong.Checked = True
        Me.rdbtnlong.Location = New System.Drawing.Point(592, 114)
        Me.rdbtnlong.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdbtnlong.Name = "rdbtnlong"
        Me.rdbtnlong.Size = New System.Drawing.Size(120, 24)
        Me.rdbtnlong.TabIndex = 10
        Me.rdbtnlong.TabStop = True
        Me.rdbtnlong.Text = "Longitudinal"
        Me.rdbtnlong.UseVisualStyleBackColor = True
        '
        'rdbtntran
        '
        Me.rdbtntran.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdbtntran.AutoSize = True
        Me.rdbtntran.Location = New System.Drawing.Point(730, 114)
        Me.rdbtntran.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdbtntran.Name = "rdbtntran"
        Me.rdbtntran.Size = New System.Drawing.Size(112, 24)
        Me.rdbtntran.TabIndex = 11
        Me.rdbtntran.Text = "Transverse"
        Me.rdbtntran.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(464, 114)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Wind Direction:"
        '
        'ml_lbl_p_int
        '
        Me.ml_lbl_p_int.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ml_lbl_p_int.BackColor = System.Drawing.Color.White
        Me.ml_lbl_p_int.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ml_lbl_p_int.Location = New System.Drawing.Point(154, 111)
        Me.ml_lbl_p_int.Margin = New System.Windows.Forms.Padding(0)
        Me.ml_lbl_p_int.Name = "ml_lbl_p_int"
        Me.ml_lbl_p_int.Size = New System.Drawing.Size(102, 26)
        Me.ml_lbl_p_int.TabIndex = 82
        Me.ml_lbl_p_int.Text = "ph"
        Me.ml_lbl_p_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InternalPressureCheck
        '
        Me.InternalPressureCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InternalPressureCheck.AutoSize = True
        Me.InternalPressureCheck.Location = New System.Drawing.Point(22, 151)
        Me.InternalPressureCheck.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.InternalPressureCheck.Name = "InternalPressureCheck"
        Me.InternalPressureCheck.Size = New System.Drawing.Size(212, 24)
        Me.InternalPressureCheck.TabIndex = 83
        Me.InternalPressureCheck.Text = "Include Internal Pressure"
        Me.InternalPressureCheck.UseVisualStyleBackColor = True
        '
        'clmnTotalHeight
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmnTotalHeight.DefaultCellStyle = DataGridViewCellStyle16
        Me.clmnTotalHeight.HeaderText = "Height, z (ft.)"
        Me.clmnTotalHeight.Name = "clmnTotalHeight"
        Me.clmnTotalHeight.ReadOnly = True
        '
        'clmnTotalPressure
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmnTotalPressure.DefaultCellStyle = DataGridViewCellStyle17
        Me.clmnTotalPressure.HeaderText = "Net Pressure (psf)"
        Me.clmnTotalPressure.Name = "clmnTotalPressure"
        Me.clmnTotalPressure.ReadOnly = True
        Me.clmnTotalPressure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmnwindwardpressure
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmnwindwardpressure.DefaultCellStyle = DataGridViewCellStyle18
        Me.clmnwindwardpressure.HeaderText = "Windward Pressure (psf)"
        Me.clmnwindwardpressure.Name = "clmnwindwardpressure"
        Me.clmnwindwardpressure.ReadOnly = True
        Me.clmnwindwardpressure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmnleewardpressure
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmnleewardpressure.DefaultCellStyle = DataGridViewCellStyle19
        Me.clmnleewardpressure.HeaderText = "Leeward Pressure (psf)"
        Me.clmnleewardpressure.Name = "clmnleewardpressure"
        Me.clmnleewardpressure.ReadOnly = True
        Me.clmnleewardpressure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmnsidewallpressure
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmnsidewallpressure.DefaultCellStyle = DataGridViewCellStyle20
        Me.clmnsidewallpressure.HeaderText = "Sidewall Pressure (psf)"
        Me.clmnsidewallpressure.Name = "clmnsidewallpressure"
        Me.clmnsidewallpressure.ReadOnly = True
        '
        'clmnTotalForce
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmnTotalForce.DefaultCellStyle = DataGridViewCellStyle24
        Me.clmnTotalForce.HeaderText = "Total Force (kips)"
        Me.clmnTotalForce.Name = "clmnTotalForce"
        Me.clmnTotalForce.ReadOnly = True
        Me.clmnTotalForce.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'wfMultilevelResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1041, 229)
        Me.Controls.Add(Me.InternalPressureCheck)
        Me.Controls.Add(Me.ml_lbl_p_int)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rdbtntran)
        Me.Controls.Add(Me.rdbtnlong)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dgvMultiLevelResults)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "wfMultilevelResults"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Floor Level Pressures and Forces"
        Me.TopMost = True
        CType(Me.dgvMultiLevelResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvMultiLevelResults As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents rdbtnlong As RadioButton
    Friend WithEvents rdbtntran As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents ml_lbl_p_int As Label
    Friend WithEvents InternalPressureCheck As CheckBox
    Friend WithEvents clmnTotalHeight As DataGridViewTextBoxColumn
    Friend WithEvents clmnTotalPressure As DataGridViewTextBoxColumn
    Friend WithEvents clmnwindwardpressure As DataGridViewTextBoxColumn
    Friend WithEvents clmnleewardpressure As DataGridViewTextBoxColumn
    Friend WithEvents clmnsidewallpressure As DataGridViewTextBoxColumn
    Friend WithEvents clmnTotalForce As DataGridViewTextBoxColumn
End Class
