<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Parapet_Mansard_CC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Parapet_Mansard_CC))
        Me.pnlCCParapet = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TranZ4pos = New System.Windows.Forms.Label()
        Me.TranZ5pos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_W4T = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_W5T = New System.Windows.Forms.Label()
        Me.TranZ2e = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_L2eT = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_L3eT = New System.Windows.Forms.Label()
        Me.TranZ3e = New System.Windows.Forms.Label()
        Me.TranZ5neg = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_L5T = New System.Windows.Forms.Label()
        Me.TranZ4neg = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_L4T = New System.Windows.Forms.Label()
        Me.TranZ5pos2 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_W5T = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_W4T = New System.Windows.Forms.Label()
        Me.TranZ4pos2 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tableParapet_CC = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_CC_pr_WA_L3p = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_L2p = New System.Windows.Forms.Label()
        Me.LongZ3p = New System.Windows.Forms.Label()
        Me.LongZ2p = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_L3r = New System.Windows.Forms.Label()
        Me.LongZ3r = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LongZ4pos = New System.Windows.Forms.Label()
        Me.LongZ5pos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_W4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_W5 = New System.Windows.Forms.Label()
        Me.LongZ2n = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_L2n = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_L3e = New System.Windows.Forms.Label()
        Me.LongZ3e = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LongZ5neg = New System.Windows.Forms.Label()
        Me.LongZ4neg = New System.Windows.Forms.Label()
        Me.LongZ5pos2 = New System.Windows.Forms.Label()
        Me.LongZ4pos2 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_L5 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_L4 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_W5 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_W4 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.pnlCCParapet.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tableParapet_CC.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCCParapet
        '
        Me.pnlCCParapet.BackColor = System.Drawing.Color.White
        Me.pnlCCParapet.Controls.Add(Me.Button1)
        Me.pnlCCParapet.Controls.Add(Me.Label4)
        Me.pnlCCParapet.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlCCParapet.Controls.Add(Me.Label2)
        Me.pnlCCParapet.Controls.Add(Me.Label8)
        Me.pnlCCParapet.Controls.Add(Me.tableParapet_CC)
        Me.pnlCCParapet.Location = New System.Drawing.Point(3, 5)
        Me.pnlCCParapet.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCCParapet.Name = "pnlCCParapet"
        Me.pnlCCParapet.Size = New System.Drawing.Size(556, 934)
        Me.pnlCCParapet.TabIndex = 99
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(186, 845)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(172, 57)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 500)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 26)
        Me.Label4.TabIndex = 78
        Me.Label4.Text = "Transverse Wind (psf)"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ4pos, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ5pos, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_WA_W4T, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_WA_W5T, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ2e, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_WA_L2eT, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_WA_L3eT, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ3e, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ5neg, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_WB_L5T, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ4neg, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_WB_L4T, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ5pos2, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_WB_W5T, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_WB_W4T, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ4pos2, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 4)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(14, 543)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(528, 274)
        Me.TableLayoutPanel1.TabIndex = 77
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(146, 1)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label7, 2)
        Me.Label7.Size = New System.Drawing.Size(111, 67)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Windward Face"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ4pos
        '
        Me.TranZ4pos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ4pos.BackColor = System.Drawing.Color.White
        Me.TranZ4pos.ForeColor = System.Drawing.Color.Black
        Me.TranZ4pos.Location = New System.Drawing.Point(258, 1)
        Me.TranZ4pos.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ4pos.Name = "TranZ4pos"
        Me.TranZ4pos.Size = New System.Drawing.Size(134, 33)
        Me.TranZ4pos.TabIndex = 18
        Me.TranZ4pos.Text = "Zone 4 (+)"
        Me.TranZ4pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ5pos
        '
        Me.TranZ5pos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ5pos.BackColor = System.Drawing.Color.White
        Me.TranZ5pos.ForeColor = System.Drawing.Color.Black
        Me.TranZ5pos.Location = New System.Drawing.Point(258, 35)
        Me.TranZ5pos.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ5pos.Name = "TranZ5pos"
        Me.TranZ5pos.Size = New System.Drawing.Size(134, 33)
        Me.TranZ5pos.TabIndex = 19
        Me.TranZ5pos.Text = "Zone 5 (+)"
        Me.TranZ5pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_W4T
        '
        Me.lbl_CC_pr_WA_W4T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_W4T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_W4T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_W4T.Location = New System.Drawing.Point(393, 1)
        Me.lbl_CC_pr_WA_W4T.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_W4T.Name = "lbl_CC_pr_WA_W4T"
        Me.lbl_CC_pr_WA_W4T.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_WA_W4T.TabIndex = 5
        Me.lbl_CC_pr_WA_W4T.Text = "0"
        Me.lbl_CC_pr_WA_W4T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_W5T
        '
        Me.lbl_CC_pr_WA_W5T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_W5T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_W5T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_W5T.Location = New System.Drawing.Point(393, 35)
        Me.lbl_CC_pr_WA_W5T.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_W5T.Name = "lbl_CC_pr_WA_W5T"
        Me.lbl_CC_pr_WA_W5T.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_WA_W5T.TabIndex = 14
        Me.lbl_CC_pr_WA_W5T.Text = "0"
        Me.lbl_CC_pr_WA_W5T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ2e
        '
        Me.TranZ2e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ2e.BackColor = System.Drawing.Color.White
        Me.TranZ2e.ForeColor = System.Drawing.Color.Black
        Me.TranZ2e.Location = New System.Drawing.Point(258, 69)
        Me.TranZ2e.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ2e.Name = "TranZ2e"
        Me.TranZ2e.Size = New System.Drawing.Size(134, 33)
        Me.TranZ2e.TabIndex = 22
        Me.TranZ2e.Text = "Zone 2e (-)"
        Me.TranZ2e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_L2eT
        '
        Me.lbl_CC_pr_WA_L2eT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_L2eT.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_L2eT.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_L2eT.Location = New System.Drawing.Point(393, 69)
        Me.lbl_CC_pr_WA_L2eT.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_L2eT.Name = "lbl_CC_pr_WA_L2eT"
        Me.lbl_CC_pr_WA_L2eT.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_WA_L2eT.TabIndex = 26
        Me.lbl_CC_pr_WA_L2eT.Text = "0"
        Me.lbl_CC_pr_WA_L2eT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_L3eT
        '
        Me.lbl_CC_pr_WA_L3eT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_L3eT.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_L3eT.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_L3eT.Location = New System.Drawing.Point(393, 103)
        Me.lbl_CC_pr_WA_L3eT.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_L3eT.Name = "lbl_CC_pr_WA_L3eT"
        Me.lbl_CC_pr_WA_L3eT.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_WA_L3eT.TabIndex = 27
        Me.lbl_CC_pr_WA_L3eT.Text = "0"
        Me.lbl_CC_pr_WA_L3eT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ3e
        '
        Me.TranZ3e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ3e.BackColor = System.Drawing.Color.White
        Me.TranZ3e.ForeColor = System.Drawing.Color.Black
        Me.TranZ3e.Location = New System.Drawing.Point(258, 103)
        Me.TranZ3e.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ3e.Name = "TranZ3e"
        Me.TranZ3e.Size = New System.Drawing.Size(134, 33)
        Me.TranZ3e.TabIndex = 23
        Me.TranZ3e.Text = "Zone 3e (-)"
        Me.TranZ3e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ5neg
        '
        Me.TranZ5neg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ5neg.BackColor = System.Drawing.Color.White
        Me.TranZ5neg.ForeColor = System.Drawing.Color.Black
        Me.TranZ5neg.Location = New System.Drawing.Point(258, 239)
        Me.TranZ5neg.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ5neg.Name = "TranZ5neg"
        Me.TranZ5neg.Size = New System.Drawing.Size(134, 34)
        Me.TranZ5neg.TabIndex = 34
        Me.TranZ5neg.Text = "Zone 5 (-)"
        Me.TranZ5neg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WB_L5T
        '
        Me.lbl_CC_pr_WB_L5T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WB_L5T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WB_L5T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WB_L5T.Location = New System.Drawing.Point(397, 239)
        Me.lbl_CC_pr_WB_L5T.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_WB_L5T.Name = "lbl_CC_pr_WB_L5T"
        Me.lbl_CC_pr_WB_L5T.Size = New System.Drawing.Size(126, 34)
        Me.lbl_CC_pr_WB_L5T.TabIndex = 28
        Me.lbl_CC_pr_WB_L5T.Text = "0"
        Me.lbl_CC_pr_WB_L5T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ4neg
        '
        Me.TranZ4neg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ4neg.BackColor = System.Drawing.Color.White
        Me.TranZ4neg.ForeColor = System.Drawing.Color.Black
        Me.TranZ4neg.Location = New System.Drawing.Point(258, 205)
        Me.TranZ4neg.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ4neg.Name = "TranZ4neg"
        Me.TranZ4neg.Size = New System.Drawing.Size(134, 33)
        Me.TranZ4neg.TabIndex = 33
        Me.TranZ4neg.Text = "Zone 4 (-)"
        Me.TranZ4neg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WB_L4T
        '
        Me.lbl_CC_pr_WB_L4T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WB_L4T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WB_L4T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WB_L4T.Location = New System.Drawing.Point(397, 205)
        Me.lbl_CC_pr_WB_L4T.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_WB_L4T.Name = "lbl_CC_pr_WB_L4T"
        Me.lbl_CC_pr_WB_L4T.Size = New System.Drawing.Size(126, 33)
        Me.lbl_CC_pr_WB_L4T.TabIndex = 29
        Me.lbl_CC_pr_WB_L4T.Text = "0"
        Me.lbl_CC_pr_WB_L4T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ5pos2
        '
        Me.TranZ5pos2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ5pos2.BackColor = System.Drawing.Color.White
        Me.TranZ5pos2.ForeColor = System.Drawing.Color.Black
        Me.TranZ5pos2.Location = New System.Drawing.Point(258, 171)
        Me.TranZ5pos2.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ5pos2.Name = "TranZ5pos2"
        Me.TranZ5pos2.Size = New System.Drawing.Size(134, 33)
        Me.TranZ5pos2.TabIndex = 32
        Me.TranZ5pos2.Text = "Zone 5 (+)"
        Me.TranZ5pos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WB_W5T
        '
        Me.lbl_CC_pr_WB_W5T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WB_W5T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WB_W5T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WB_W5T.Location = New System.Drawing.Point(393, 171)
        Me.lbl_CC_pr_WB_W5T.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WB_W5T.Name = "lbl_CC_pr_WB_W5T"
        Me.lbl_CC_pr_WB_W5T.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_WB_W5T.TabIndex = 13
        Me.lbl_CC_pr_WB_W5T.Text = "0"
        Me.lbl_CC_pr_WB_W5T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WB_W4T
        '
        Me.lbl_CC_pr_WB_W4T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WB_W4T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WB_W4T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WB_W4T.Location = New System.Drawing.Point(393, 137)
        Me.lbl_CC_pr_WB_W4T.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WB_W4T.Name = "lbl_CC_pr_WB_W4T"
        Me.lbl_CC_pr_WB_W4T.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_WB_W4T.TabIndex = 6
        Me.lbl_CC_pr_WB_W4T.Text = "0"
        Me.lbl_CC_pr_WB_W4T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ4pos2
        '
        Me.TranZ4pos2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ4pos2.BackColor = System.Drawing.Color.White
        Me.TranZ4pos2.ForeColor = System.Drawing.Color.Black
        Me.TranZ4pos2.Location = New System.Drawing.Point(258, 137)
        Me.TranZ4pos2.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ4pos2.Name = "TranZ4pos2"
        Me.TranZ4pos2.Size = New System.Drawing.Size(134, 33)
        Me.TranZ4pos2.TabIndex = 20
        Me.TranZ4pos2.Text = "Zone 4 (+)"
        Me.TranZ4pos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(146, 69)
        Me.Label35.Margin = New System.Windows.Forms.Padding(0)
        Me.Label35.Name = "Label35"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label35, 2)
        Me.Label35.Size = New System.Drawing.Size(111, 67)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "Leeward Face"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(1, 1)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label36, 4)
        Me.Label36.Size = New System.Drawing.Size(144, 135)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Windward Parapet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Load Case A)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(146, 137)
        Me.Label38.Margin = New System.Windows.Forms.Padding(0)
        Me.Label38.Name = "Label38"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label38, 2)
        Me.Label38.Size = New System.Drawing.Size(111, 67)
        Me.Label38.TabIndex = 35
        Me.Label38.Text = "Windward Face"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(146, 215)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label39, 2)
        Me.Label39.Size = New System.Drawing.Size(111, 48)
        Me.Label39.TabIndex = 36
        Me.Label39.Text = "Leeward Face"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(1, 137)
        Me.Label40.Margin = New System.Windows.Forms.Padding(0)
        Me.Label40.Name = "Label40"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label40, 4)
        Me.Label40.Size = New System.Drawing.Size(144, 136)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "Leeward Parapet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Load Case B)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 69)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(257, 26)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Longitudinal Wind (psf)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(39, 22)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(459, 26)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "MANSARD ROOF PARAPET PRESSURE"
        '
        'tableParapet_CC
        '
        Me.tableParapet_CC.BackColor = System.Drawing.Color.White
        Me.tableParapet_CC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tableParapet_CC.ColumnCount = 4
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_L3p, 3, 6)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_L2p, 3, 5)
        Me.tableParapet_CC.Controls.Add(Me.LongZ3p, 2, 6)
        Me.tableParapet_CC.Controls.Add(Me.LongZ2p, 2, 5)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_L3r, 3, 4)
        Me.tableParapet_CC.Controls.Add(Me.LongZ3r, 2, 4)
        Me.tableParapet_CC.Controls.Add(Me.Label33, 1, 0)
        Me.tableParapet_CC.Controls.Add(Me.LongZ4pos, 2, 0)
        Me.tableParapet_CC.Controls.Add(Me.LongZ5pos, 2, 1)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_W4, 3, 0)
        Me.tableParapet_CC.Controls.Add(Me.Label18, 0, 7)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_W5, 3, 1)
        Me.tableParapet_CC.Controls.Add(Me.LongZ2n, 2, 2)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_L2n, 3, 2)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_L3e, 3, 3)
        Me.tableParapet_CC.Controls.Add(Me.LongZ3e, 2, 3)
        Me.tableParapet_CC.Controls.Add(Me.Label15, 1, 2)
        Me.tableParapet_CC.Controls.Add(Me.Label19, 0, 0)
        Me.tableParapet_CC.Controls.Add(Me.LongZ5neg, 2, 10)
        Me.tableParapet_CC.Controls.Add(Me.LongZ4neg, 2, 9)
        Me.tableParapet_CC.Controls.Add(Me.LongZ5pos2, 2, 8)
        Me.tableParapet_CC.Controls.Add(Me.LongZ4pos2, 2, 7)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WB_L5, 3, 10)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WB_L4, 3, 9)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WB_W5, 3, 8)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WB_W4, 3, 7)
        Me.tableParapet_CC.Controls.Add(Me.Label70, 1, 9)
        Me.tableParapet_CC.Controls.Add(Me.Label55, 1, 7)
        Me.tableParapet_CC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tableParapet_CC.Location = New System.Drawing.Point(12, 112)
        Me.tableParapet_CC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tableParapet_CC.Name = "tableParapet_CC"
        Me.tableParapet_CC.RowCount = 11
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableParapet_CC.Size = New System.Drawing.Size(528, 358)
        Me.tableParapet_CC.TabIndex = 75
        '
        'lbl_CC_pr_WA_L3p
        '
        Me.lbl_CC_pr_WA_L3p.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_L3p.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_L3p.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_L3p.Location = New System.Drawing.Point(393, 193)
        Me.lbl_CC_pr_WA_L3p.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_L3p.Name = "lbl_CC_pr_WA_L3p"
        Me.lbl_CC_pr_WA_L3p.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WA_L3p.TabIndex = 81
        Me.lbl_CC_pr_WA_L3p.Text = "0"
        Me.lbl_CC_pr_WA_L3p.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_L2p
        '
        Me.lbl_CC_pr_WA_L2p.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_L2p.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_L2p.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_L2p.Location = New System.Drawing.Point(393, 161)
        Me.lbl_CC_pr_WA_L2p.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_L2p.Name = "lbl_CC_pr_WA_L2p"
        Me.lbl_CC_pr_WA_L2p.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WA_L2p.TabIndex = 80
        Me.lbl_CC_pr_WA_L2p.Text = "0"
        Me.lbl_CC_pr_WA_L2p.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ3p
        '
        Me.LongZ3p.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ3p.BackColor = System.Drawing.Color.White
        Me.LongZ3p.ForeColor = System.Drawing.Color.Black
        Me.LongZ3p.Location = New System.Drawing.Point(258, 193)
        Me.LongZ3p.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ3p.Name = "LongZ3p"
        Me.LongZ3p.Size = New System.Drawing.Size(134, 31)
        Me.LongZ3p.TabIndex = 81
        Me.LongZ3p.Text = "Zone 3"" (-)"
        Me.LongZ3p.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ2p
        '
        Me.LongZ2p.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ2p.BackColor = System.Drawing.Color.White
        Me.LongZ2p.ForeColor = System.Drawing.Color.Black
        Me.LongZ2p.Location = New System.Drawing.Point(258, 161)
        Me.LongZ2p.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ2p.Name = "LongZ2p"
        Me.LongZ2p.Size = New System.Drawing.Size(134, 31)
        Me.LongZ2p.TabIndex = 80
        Me.LongZ2p.Text = "Zone 2"" (-)"
        Me.LongZ2p.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_L3r
        '
        Me.lbl_CC_pr_WA_L3r.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_L3r.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_L3r.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_L3r.Location = New System.Drawing.Point(393, 129)
        Me.lbl_CC_pr_WA_L3r.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_L3r.Name = "lbl_CC_pr_WA_L3r"
        Me.lbl_CC_pr_WA_L3r.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WA_L3r.TabIndex = 37
        Me.lbl_CC_pr_WA_L3r.Text = "0"
        Me.lbl_CC_pr_WA_L3r.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ3r
        '
        Me.LongZ3r.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ3r.BackColor = System.Drawing.Color.White
        Me.LongZ3r.ForeColor = System.Drawing.Color.Black
        Me.LongZ3r.Location = New System.Drawing.Point(258, 129)
        Me.LongZ3r.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ3r.Name = "LongZ3r"
        Me.LongZ3r.Size = New System.Drawing.Size(134, 31)
        Me.LongZ3r.TabIndex = 36
        Me.LongZ3r.Text = "Zone 3r (-)"
        Me.LongZ3r.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(146, 1)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.tableParapet_CC.SetRowSpan(Me.Label33, 2)
        Me.Label33.Size = New System.Drawing.Size(111, 63)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Windward Face"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ4pos
        '
        Me.LongZ4pos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ4pos.BackColor = System.Drawing.Color.White
        Me.LongZ4pos.ForeColor = System.Drawing.Color.Black
        Me.LongZ4pos.Location = New System.Drawing.Point(258, 1)
        Me.LongZ4pos.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ4pos.Name = "LongZ4pos"
        Me.LongZ4pos.Size = New System.Drawing.Size(134, 31)
        Me.LongZ4pos.TabIndex = 18
        Me.LongZ4pos.Text = "Zone 4 (+)"
        Me.LongZ4pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ5pos
        '
        Me.LongZ5pos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ5pos.BackColor = System.Drawing.Color.White
        Me.LongZ5pos.ForeColor = System.Drawing.Color.Black
        Me.LongZ5pos.Location = New System.Drawing.Point(258, 33)
        Me.LongZ5pos.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ5pos.Name = "LongZ5pos"
        Me.LongZ5pos.Size = New System.Drawing.Size(134, 31)
        Me.LongZ5pos.TabIndex = 19
        Me.LongZ5pos.Text = "Zone 5 (+)"
        Me.LongZ5pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_W4
        '
        Me.lbl_CC_pr_WA_W4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_W4.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_W4.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_W4.Location = New System.Drawing.Point(393, 1)
        Me.lbl_CC_pr_WA_W4.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_W4.Name = "lbl_CC_pr_WA_W4"
        Me.lbl_CC_pr_WA_W4.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WA_W4.TabIndex = 5
        Me.lbl_CC_pr_WA_W4.Text = "0"
        Me.lbl_CC_pr_WA_W4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1, 225)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.tableParapet_CC.SetRowSpan(Me.Label18, 4)
        Me.Label18.Size = New System.Drawing.Size(144, 132)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Leeward Parapet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Load Case B)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_W5
        '
        Me.lbl_CC_pr_WA_W5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_W5.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_W5.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_W5.Location = New System.Drawing.Point(393, 33)
        Me.lbl_CC_pr_WA_W5.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_W5.Name = "lbl_CC_pr_WA_W5"
        Me.lbl_CC_pr_WA_W5.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WA_W5.TabIndex = 14
        Me.lbl_CC_pr_WA_W5.Text = "0"
        Me.lbl_CC_pr_WA_W5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ2n
        '
        Me.LongZ2n.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ2n.BackColor = System.Drawing.Color.White
        Me.LongZ2n.ForeColor = System.Drawing.Color.Black
        Me.LongZ2n.Location = New System.Drawing.Point(258, 65)
        Me.LongZ2n.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ2n.Name = "LongZ2n"
        Me.LongZ2n.Size = New System.Drawing.Size(134, 31)
        Me.LongZ2n.TabIndex = 22
        Me.LongZ2n.Text = "Zone 2n (-)"
        Me.LongZ2n.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_L2n
        '
        Me.lbl_CC_pr_WA_L2n.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_L2n.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_L2n.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_L2n.Location = New System.Drawing.Point(393, 65)
        Me.lbl_CC_pr_WA_L2n.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_L2n.Name = "lbl_CC_pr_WA_L2n"
        Me.lbl_CC_pr_WA_L2n.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WA_L2n.TabIndex = 26
        Me.lbl_CC_pr_WA_L2n.Text = "0"
        Me.lbl_CC_pr_WA_L2n.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WA_L3e
        '
        Me.lbl_CC_pr_WA_L3e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WA_L3e.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WA_L3e.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WA_L3e.Location = New System.Drawing.Point(393, 97)
        Me.lbl_CC_pr_WA_L3e.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WA_L3e.Name = "lbl_CC_pr_WA_L3e"
        Me.lbl_CC_pr_WA_L3e.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WA_L3e.TabIndex = 27
        Me.lbl_CC_pr_WA_L3e.Text = "0"
        Me.lbl_CC_pr_WA_L3e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ3e
        '
        Me.LongZ3e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ3e.BackColor = System.Drawing.Color.White
        Me.LongZ3e.ForeColor = System.Drawing.Color.Black
        Me.LongZ3e.Location = New System.Drawing.Point(258, 97)
        Me.LongZ3e.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ3e.Name = "LongZ3e"
        Me.LongZ3e.Size = New System.Drawing.Size(134, 31)
        Me.LongZ3e.TabIndex = 23
        Me.LongZ3e.Text = "Zone 3e (-)"
        Me.LongZ3e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(146, 65)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.tableParapet_CC.SetRowSpan(Me.Label15, 5)
        Me.Label15.Size = New System.Drawing.Size(111, 159)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Leeward Face"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(1, 1)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.tableParapet_CC.SetRowSpan(Me.Label19, 7)
        Me.Label19.Size = New System.Drawing.Size(144, 223)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Windward Parapet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Load Case A)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ5neg
        '
        Me.LongZ5neg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ5neg.BackColor = System.Drawing.Color.White
        Me.LongZ5neg.ForeColor = System.Drawing.Color.Black
        Me.LongZ5neg.Location = New System.Drawing.Point(258, 321)
        Me.LongZ5neg.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ5neg.Name = "LongZ5neg"
        Me.LongZ5neg.Size = New System.Drawing.Size(134, 36)
        Me.LongZ5neg.TabIndex = 34
        Me.LongZ5neg.Text = "Zone 5 (-)"
        Me.LongZ5neg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ4neg
        '
        Me.LongZ4neg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ4neg.BackColor = System.Drawing.Color.White
        Me.LongZ4neg.ForeColor = System.Drawing.Color.Black
        Me.LongZ4neg.Location = New System.Drawing.Point(258, 289)
        Me.LongZ4neg.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ4neg.Name = "LongZ4neg"
        Me.LongZ4neg.Size = New System.Drawing.Size(134, 31)
        Me.LongZ4neg.TabIndex = 33
        Me.LongZ4neg.Text = "Zone 4 (-)"
        Me.LongZ4neg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ5pos2
        '
        Me.LongZ5pos2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ5pos2.BackColor = System.Drawing.Color.White
        Me.LongZ5pos2.ForeColor = System.Drawing.Color.Black
        Me.LongZ5pos2.Location = New System.Drawing.Point(258, 257)
        Me.LongZ5pos2.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ5pos2.Name = "LongZ5pos2"
        Me.LongZ5pos2.Size = New System.Drawing.Size(134, 31)
        Me.LongZ5pos2.TabIndex = 32
        Me.LongZ5pos2.Text = "Zone 5 (+)"
        Me.LongZ5pos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ4pos2
        '
        Me.LongZ4pos2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ4pos2.BackColor = System.Drawing.Color.White
        Me.LongZ4pos2.ForeColor = System.Drawing.Color.Black
        Me.LongZ4pos2.Location = New System.Drawing.Point(258, 225)
        Me.LongZ4pos2.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ4pos2.Name = "LongZ4pos2"
        Me.LongZ4pos2.Size = New System.Drawing.Size(134, 31)
        Me.LongZ4pos2.TabIndex = 20
        Me.LongZ4pos2.Text = "Zone 4 (+)"
        Me.LongZ4pos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WB_L5
        '
        Me.lbl_CC_pr_WB_L5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WB_L5.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WB_L5.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WB_L5.Location = New System.Drawing.Point(397, 321)
        Me.lbl_CC_pr_WB_L5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_WB_L5.Name = "lbl_CC_pr_WB_L5"
        Me.lbl_CC_pr_WB_L5.Size = New System.Drawing.Size(126, 36)
        Me.lbl_CC_pr_WB_L5.TabIndex = 28
        Me.lbl_CC_pr_WB_L5.Text = "0"
        Me.lbl_CC_pr_WB_L5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WB_L4
        '
        Me.lbl_CC_pr_WB_L4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WB_L4.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WB_L4.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WB_L4.Location = New System.Drawing.Point(397, 289)
        Me.lbl_CC_pr_WB_L4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_WB_L4.Name = "lbl_CC_pr_WB_L4"
        Me.lbl_CC_pr_WB_L4.Size = New System.Drawing.Size(126, 31)
        Me.lbl_CC_pr_WB_L4.TabIndex = 29
        Me.lbl_CC_pr_WB_L4.Text = "0"
        Me.lbl_CC_pr_WB_L4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WB_W5
        '
        Me.lbl_CC_pr_WB_W5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WB_W5.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WB_W5.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WB_W5.Location = New System.Drawing.Point(393, 257)
        Me.lbl_CC_pr_WB_W5.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WB_W5.Name = "lbl_CC_pr_WB_W5"
        Me.lbl_CC_pr_WB_W5.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WB_W5.TabIndex = 13
        Me.lbl_CC_pr_WB_W5.Text = "0"
        Me.lbl_CC_pr_WB_W5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_WB_W4
        '
        Me.lbl_CC_pr_WB_W4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_WB_W4.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_WB_W4.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_WB_W4.Location = New System.Drawing.Point(393, 225)
        Me.lbl_CC_pr_WB_W4.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_WB_W4.Name = "lbl_CC_pr_WB_W4"
        Me.lbl_CC_pr_WB_W4.Size = New System.Drawing.Size(134, 31)
        Me.lbl_CC_pr_WB_W4.TabIndex = 6
        Me.lbl_CC_pr_WB_W4.Text = "0"
        Me.lbl_CC_pr_WB_W4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(146, 299)
        Me.Label70.Margin = New System.Windows.Forms.Padding(0)
        Me.Label70.Name = "Label70"
        Me.tableParapet_CC.SetRowSpan(Me.Label70, 2)
        Me.Label70.Size = New System.Drawing.Size(111, 48)
        Me.Label70.TabIndex = 36
        Me.Label70.Text = "Leeward Face"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(146, 225)
        Me.Label55.Margin = New System.Windows.Forms.Padding(0)
        Me.Label55.Name = "Label55"
        Me.tableParapet_CC.SetRowSpan(Me.Label55, 2)
        Me.Label55.Size = New System.Drawing.Size(111, 63)
        Me.Label55.TabIndex = 35
        Me.Label55.Text = "Windward Face"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Parapet_Mansard_CC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 934)
        Me.Controls.Add(Me.pnlCCParapet)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Parapet_Mansard_CC"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "C&C Parapet Pressures for Mansard Roofs"
        Me.pnlCCParapet.ResumeLayout(False)
        Me.pnlCCParapet.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tableParapet_CC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCCParapet As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents tableParapet_CC As TableLayoutPanel
    Friend WithEvents Label33 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents LongZ4pos As Label
    Friend WithEvents LongZ5pos As Label
    Friend WithEvents lbl_CC_pr_WA_W4 As Label
    Friend WithEvents lbl_CC_pr_WA_W5 As Label
    Friend WithEvents LongZ2n As Label
    Friend WithEvents lbl_CC_pr_WA_L2n As Label
    Friend WithEvents lbl_CC_pr_WA_L3e As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents LongZ3e As Label
    Friend WithEvents LongZ4pos2 As Label
    Friend WithEvents LongZ5pos2 As Label
    Friend WithEvents LongZ4neg As Label
    Friend WithEvents LongZ5neg As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents lbl_CC_pr_WB_W5 As Label
    Friend WithEvents lbl_CC_pr_WB_L4 As Label
    Friend WithEvents lbl_CC_pr_WB_L5 As Label
    Friend WithEvents lbl_CC_pr_WB_W4 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents lbl_CC_pr_WA_L3r As Label
    Friend WithEvents LongZ3r As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label7 As Label
    Friend WithEvents TranZ4pos As Label
    Friend WithEvents TranZ5pos As Label
    Friend WithEvents lbl_CC_pr_WA_W4T As Label
    Friend WithEvents lbl_CC_pr_WA_W5T As Label
    Friend WithEvents TranZ2e As Label
    Friend WithEvents lbl_CC_pr_WA_L2eT As Label
    Friend WithEvents lbl_CC_pr_WA_L3eT As Label
    Friend WithEvents TranZ3e As Label
    Friend WithEvents TranZ5neg As Label
    Friend WithEvents lbl_CC_pr_WB_L5T As Label
    Friend WithEvents TranZ4neg As Label
    Friend WithEvents lbl_CC_pr_WB_L4T As Label
    Friend WithEvents TranZ5pos2 As Label
    Friend WithEvents lbl_CC_pr_WB_W5T As Label
    Friend WithEvents lbl_CC_pr_WB_W4T As Label
    Friend WithEvents TranZ4pos2 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents LongZ3p As Label
    Friend WithEvents LongZ2p As Label
    Friend WithEvents lbl_CC_pr_WA_L3p As Label
    Friend WithEvents lbl_CC_pr_WA_L2p As Label
End Class
