<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wfhcalculator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wfhcalculator))
        Me.btnCalculateh = New System.Windows.Forms.Button()
        Me.txtbxroofangle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtbxheight = New System.Windows.Forms.TextBox()
        Me.lblheight = New System.Windows.Forms.Label()
        Me.btncloseh = New System.Windows.Forms.Button()
        Me.cmbbxrooftype = New System.Windows.Forms.ComboBox()
        Me.txtbxBdis = New System.Windows.Forms.TextBox()
        Me.lblB = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCalculateh
        '
        Me.btnCalculateh.Location = New System.Drawing.Point(186, 140)
        Me.btnCalculateh.Name = "btnCalculateh"
        Me.btnCalculateh.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculateh.TabIndex = 1
        Me.btnCalculateh.Text = "Calculate"
        Me.btnCalculateh.UseVisualStyleBackColor = True
        '
        'txtbxroofangle
        '
        Me.txtbxroofangle.Location = New System.Drawing.Point(12, 103)
        Me.txtbxroofangle.Name = "txtbxroofangle"
        Me.txtbxroofangle.Size = New System.Drawing.Size(84, 20)
        Me.txtbxroofangle.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Roof Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Roof Angle (deg.)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Eave Height (ft.)"
        '
        'txtbxheight
        '
        Me.txtbxheight.Location = New System.Drawing.Point(12, 25)
        Me.txtbxheight.Name = "txtbxheight"
        Me.txtbxheight.Size = New System.Drawing.Size(84, 20)
        Me.txtbxheight.TabIndex = 7
        '
        'lblheight
        '
        Me.lblheight.AutoSize = True
        Me.lblheight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblheight.Location = New System.Drawing.Point(183, 48)
        Me.lblheight.Name = "lblheight"
        Me.lblheight.Size = New System.Drawing.Size(57, 13)
        Me.lblheight.TabIndex = 8
        Me.lblheight.Text = "h = ---.---"
        Me.lblheight.Visible = False
        '
        'btncloseh
        '
        Me.btncloseh.Location = New System.Drawing.Point(186, 111)
        Me.btncloseh.Name = "btncloseh"
        Me.btncloseh.Size = New System.Drawing.Size(75, 23)
        Me.btncloseh.TabIndex = 9
        Me.btncloseh.Text = "Close"
        Me.btncloseh.UseVisualStyleBackColor = True
        '
        'cmbbxrooftype
        '
        Me.cmbbxrooftype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbxrooftype.Location = New System.Drawing.Point(12, 142)
        Me.cmbbxrooftype.Name = "cmbbxrooftype"
        Me.cmbbxrooftype.Size = New System.Drawing.Size(78, 21)
        Me.cmbbxrooftype.TabIndex = 19
        '
        'txtbxBdis
        '
        Me.txtbxBdis.Location = New System.Drawing.Point(12, 64)
        Me.txtbxBdis.Name = "txtbxBdis"
        Me.txtbxBdis.Size = New System.Drawing.Size(84, 20)
        Me.txtbxBdis.TabIndex = 20
        '
        'lblB
        '
        Me.lblB.AutoSize = True
        Me.lblB.Location = New System.Drawing.Point(9, 48)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(32, 13)
        Me.lblB.TabIndex = 21
        Me.lblB.Text = "B (ft.)"
        '
        'wfhcalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 174)
        Me.Controls.Add(Me.lblB)
        Me.Controls.Add(Me.txtbxBdis)
        Me.Controls.Add(Me.cmbbxrooftype)
        Me.Controls.Add(Me.btncloseh)
        Me.Controls.Add(Me.lblheight)
        Me.Controls.Add(Me.txtbxheight)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtbxroofangle)
        Me.Controls.Add(Me.btnCalculateh)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "wfhcalculator"
        Me.Text = "Mean Height Calculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnCalculateh As System.Windows.Forms.Button
    Friend WithEvents txtbxroofangle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtbxheight As System.Windows.Forms.TextBox
    Friend WithEvents lblheight As System.Windows.Forms.Label
    Friend WithEvents btncloseh As System.Windows.Forms.Button
    Friend WithEvents cmbbxrooftype As System.Windows.Forms.ComboBox
    Friend WithEvents txtbxBdis As System.Windows.Forms.TextBox
    Friend WithEvents lblB As System.Windows.Forms.Label
End Class
