<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Overhang_Gable_CC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Overhang_Gable_CC))
        Me.pnlCCOverhang = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TranZ4Neg = New System.Windows.Forms.Label()
        Me.TranZ5Neg = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W1_Z4T = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W1_Z5T = New System.Windows.Forms.Label()
        Me.TranZ2eNeg = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W1_Z2eT = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W1_Z3eT = New System.Windows.Forms.Label()
        Me.TranZ3eNeg = New System.Windows.Forms.Label()
        Me.TranZ3ePos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z3eT = New System.Windows.Forms.Label()
        Me.TranZ2ePos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z2eT = New System.Windows.Forms.Label()
        Me.TranZ5Pos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z5T = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z4T = New System.Windows.Forms.Label()
        Me.TranZ4Pos = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tableOverhang_CC = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_CC_pr_W1_Z3r = New System.Windows.Forms.Label()
        Me.LongZ3rNeg = New System.Windows.Forms.Label()
        Me.LongZ4Neg = New System.Windows.Forms.Label()
        Me.LongZ5Neg = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W1_Z4 = New System.Windows.Forms.Label()
        Me.LongZ2nNeg = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W1_Z5 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W1_Z2n = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W1_Z3e = New System.Windows.Forms.Label()
        Me.LongZ3eNeg = New System.Windows.Forms.Label()
        Me.LongZ3ePos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z3e = New System.Windows.Forms.Label()
        Me.LongZ2nPos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z2n = New System.Windows.Forms.Label()
        Me.LongZ5Pos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z5 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z4 = New System.Windows.Forms.Label()
        Me.LongZ4Pos = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LongZ3rPos = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_W2_Z3r = New System.Windows.Forms.Label()
        Me.pnlCCOverhang.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tableOverhang_CC.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCCOverhang
        '
        Me.pnlCCOverhang.BackColor = System.Drawing.Color.White
        Me.pnlCCOverhang.Controls.Add(Me.Button1)
        Me.pnlCCOverhang.Controls.Add(Me.Label4)
        Me.pnlCCOverhang.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlCCOverhang.Controls.Add(Me.Label2)
        Me.pnlCCOverhang.Controls.Add(Me.Label8)
        Me.pnlCCOverhang.Controls.Add(Me.tableOverhang_CC)
        Me.pnlCCOverhang.Location = New System.Drawing.Point(3, 5)
        Me.pnlCCOverhang.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCCOverhang.Name = "pnlCCOverhang"
        Me.pnlCCOverhang.Size = New System.Drawing.Size(556, 961)
        Me.pnlCCOverhang.TabIndex = 99
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(186, 858)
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
        Me.Label4.Location = New System.Drawing.Point(9, 494)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(430, 26)
        Me.Label4.TabIndex = 78
        Me.Label4.Text = "Overhang Along Building Length L (psf)"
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
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ4Neg, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ5Neg, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_W1_Z4T, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_W1_Z5T, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ2eNeg, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_W1_Z2eT, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_W1_Z3eT, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ3eNeg, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ3ePos, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_W2_Z3eT, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ2ePos, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_W2_Z2eT, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ5Pos, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_W2_Z5T, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_CC_pr_W2_Z4T, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TranZ4Pos, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 4)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(14, 538)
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(528, 280)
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
        Me.Label7.Text = "Soffit Pressure, Ps"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ4Neg
        '
        Me.TranZ4Neg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ4Neg.BackColor = System.Drawing.Color.White
        Me.TranZ4Neg.ForeColor = System.Drawing.Color.Black
        Me.TranZ4Neg.Location = New System.Drawing.Point(258, 1)
        Me.TranZ4Neg.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ4Neg.Name = "TranZ4Neg"
        Me.TranZ4Neg.Size = New System.Drawing.Size(134, 33)
        Me.TranZ4Neg.TabIndex = 18
        Me.TranZ4Neg.Text = "Zone 4 (-)"
        Me.TranZ4Neg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ5Neg
        '
        Me.TranZ5Neg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ5Neg.BackColor = System.Drawing.Color.White
        Me.TranZ5Neg.ForeColor = System.Drawing.Color.Black
        Me.TranZ5Neg.Location = New System.Drawing.Point(258, 35)
        Me.TranZ5Neg.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ5Neg.Name = "TranZ5Neg"
        Me.TranZ5Neg.Size = New System.Drawing.Size(134, 33)
        Me.TranZ5Neg.TabIndex = 19
        Me.TranZ5Neg.Text = "Zone 5 (-)"
        Me.TranZ5Neg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W1_Z4T
        '
        Me.lbl_CC_pr_W1_Z4T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z4T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z4T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z4T.Location = New System.Drawing.Point(393, 1)
        Me.lbl_CC_pr_W1_Z4T.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z4T.Name = "lbl_CC_pr_W1_Z4T"
        Me.lbl_CC_pr_W1_Z4T.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z4T.TabIndex = 5
        Me.lbl_CC_pr_W1_Z4T.Text = "0"
        Me.lbl_CC_pr_W1_Z4T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W1_Z5T
        '
        Me.lbl_CC_pr_W1_Z5T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z5T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z5T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z5T.Location = New System.Drawing.Point(393, 35)
        Me.lbl_CC_pr_W1_Z5T.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z5T.Name = "lbl_CC_pr_W1_Z5T"
        Me.lbl_CC_pr_W1_Z5T.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z5T.TabIndex = 14
        Me.lbl_CC_pr_W1_Z5T.Text = "0"
        Me.lbl_CC_pr_W1_Z5T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ2eNeg
        '
        Me.TranZ2eNeg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ2eNeg.BackColor = System.Drawing.Color.White
        Me.TranZ2eNeg.ForeColor = System.Drawing.Color.Black
        Me.TranZ2eNeg.Location = New System.Drawing.Point(258, 69)
        Me.TranZ2eNeg.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ2eNeg.Name = "TranZ2eNeg"
        Me.TranZ2eNeg.Size = New System.Drawing.Size(134, 33)
        Me.TranZ2eNeg.TabIndex = 22
        Me.TranZ2eNeg.Text = "Zone 2e (-)"
        Me.TranZ2eNeg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W1_Z2eT
        '
        Me.lbl_CC_pr_W1_Z2eT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z2eT.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z2eT.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z2eT.Location = New System.Drawing.Point(393, 69)
        Me.lbl_CC_pr_W1_Z2eT.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z2eT.Name = "lbl_CC_pr_W1_Z2eT"
        Me.lbl_CC_pr_W1_Z2eT.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z2eT.TabIndex = 26
        Me.lbl_CC_pr_W1_Z2eT.Text = "0"
        Me.lbl_CC_pr_W1_Z2eT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W1_Z3eT
        '
        Me.lbl_CC_pr_W1_Z3eT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z3eT.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z3eT.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z3eT.Location = New System.Drawing.Point(393, 103)
        Me.lbl_CC_pr_W1_Z3eT.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z3eT.Name = "lbl_CC_pr_W1_Z3eT"
        Me.lbl_CC_pr_W1_Z3eT.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z3eT.TabIndex = 27
        Me.lbl_CC_pr_W1_Z3eT.Text = "0"
        Me.lbl_CC_pr_W1_Z3eT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ3eNeg
        '
        Me.TranZ3eNeg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ3eNeg.BackColor = System.Drawing.Color.White
        Me.TranZ3eNeg.ForeColor = System.Drawing.Color.Black
        Me.TranZ3eNeg.Location = New System.Drawing.Point(258, 103)
        Me.TranZ3eNeg.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ3eNeg.Name = "TranZ3eNeg"
        Me.TranZ3eNeg.Size = New System.Drawing.Size(134, 33)
        Me.TranZ3eNeg.TabIndex = 23
        Me.TranZ3eNeg.Text = "Zone 3e (-)"
        Me.TranZ3eNeg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ3ePos
        '
        Me.TranZ3ePos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ3ePos.BackColor = System.Drawing.Color.White
        Me.TranZ3ePos.ForeColor = System.Drawing.Color.Black
        Me.TranZ3ePos.Location = New System.Drawing.Point(258, 239)
        Me.TranZ3ePos.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ3ePos.Name = "TranZ3ePos"
        Me.TranZ3ePos.Size = New System.Drawing.Size(134, 40)
        Me.TranZ3ePos.TabIndex = 34
        Me.TranZ3ePos.Text = "Zone 3e (+)"
        Me.TranZ3ePos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z3eT
        '
        Me.lbl_CC_pr_W2_Z3eT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z3eT.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z3eT.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z3eT.Location = New System.Drawing.Point(397, 239)
        Me.lbl_CC_pr_W2_Z3eT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_W2_Z3eT.Name = "lbl_CC_pr_W2_Z3eT"
        Me.lbl_CC_pr_W2_Z3eT.Size = New System.Drawing.Size(126, 40)
        Me.lbl_CC_pr_W2_Z3eT.TabIndex = 28
        Me.lbl_CC_pr_W2_Z3eT.Text = "0"
        Me.lbl_CC_pr_W2_Z3eT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ2ePos
        '
        Me.TranZ2ePos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ2ePos.BackColor = System.Drawing.Color.White
        Me.TranZ2ePos.ForeColor = System.Drawing.Color.Black
        Me.TranZ2ePos.Location = New System.Drawing.Point(258, 205)
        Me.TranZ2ePos.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ2ePos.Name = "TranZ2ePos"
        Me.TranZ2ePos.Size = New System.Drawing.Size(134, 33)
        Me.TranZ2ePos.TabIndex = 33
        Me.TranZ2ePos.Text = "Zone 2e (+)"
        Me.TranZ2ePos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z2eT
        '
        Me.lbl_CC_pr_W2_Z2eT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z2eT.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z2eT.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z2eT.Location = New System.Drawing.Point(397, 205)
        Me.lbl_CC_pr_W2_Z2eT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_W2_Z2eT.Name = "lbl_CC_pr_W2_Z2eT"
        Me.lbl_CC_pr_W2_Z2eT.Size = New System.Drawing.Size(126, 33)
        Me.lbl_CC_pr_W2_Z2eT.TabIndex = 29
        Me.lbl_CC_pr_W2_Z2eT.Text = "0"
        Me.lbl_CC_pr_W2_Z2eT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ5Pos
        '
        Me.TranZ5Pos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ5Pos.BackColor = System.Drawing.Color.White
        Me.TranZ5Pos.ForeColor = System.Drawing.Color.Black
        Me.TranZ5Pos.Location = New System.Drawing.Point(258, 171)
        Me.TranZ5Pos.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ5Pos.Name = "TranZ5Pos"
        Me.TranZ5Pos.Size = New System.Drawing.Size(134, 33)
        Me.TranZ5Pos.TabIndex = 32
        Me.TranZ5Pos.Text = "Zone 5 (+)"
        Me.TranZ5Pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z5T
        '
        Me.lbl_CC_pr_W2_Z5T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z5T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z5T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z5T.Location = New System.Drawing.Point(393, 171)
        Me.lbl_CC_pr_W2_Z5T.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W2_Z5T.Name = "lbl_CC_pr_W2_Z5T"
        Me.lbl_CC_pr_W2_Z5T.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W2_Z5T.TabIndex = 13
        Me.lbl_CC_pr_W2_Z5T.Text = "0"
        Me.lbl_CC_pr_W2_Z5T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z4T
        '
        Me.lbl_CC_pr_W2_Z4T.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z4T.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z4T.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z4T.Location = New System.Drawing.Point(393, 137)
        Me.lbl_CC_pr_W2_Z4T.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W2_Z4T.Name = "lbl_CC_pr_W2_Z4T"
        Me.lbl_CC_pr_W2_Z4T.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W2_Z4T.TabIndex = 6
        Me.lbl_CC_pr_W2_Z4T.Text = "0"
        Me.lbl_CC_pr_W2_Z4T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TranZ4Pos
        '
        Me.TranZ4Pos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranZ4Pos.BackColor = System.Drawing.Color.White
        Me.TranZ4Pos.ForeColor = System.Drawing.Color.Black
        Me.TranZ4Pos.Location = New System.Drawing.Point(258, 137)
        Me.TranZ4Pos.Margin = New System.Windows.Forms.Padding(0)
        Me.TranZ4Pos.Name = "TranZ4Pos"
        Me.TranZ4Pos.Size = New System.Drawing.Size(134, 33)
        Me.TranZ4Pos.TabIndex = 20
        Me.TranZ4Pos.Text = "Zone 4 (+)"
        Me.TranZ4Pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Label35.Text = "Roof Pressure,  Povh"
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
        Me.Label36.Text = "Load Case 1"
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
        Me.Label38.Text = "Soffit Pressure, Ps"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(146, 205)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label39, 2)
        Me.Label39.Size = New System.Drawing.Size(111, 74)
        Me.Label39.TabIndex = 36
        Me.Label39.Text = "Roof Pressure,  Povh"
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
        Me.Label40.Size = New System.Drawing.Size(144, 142)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "Load Case 2"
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
        Me.Label2.Size = New System.Drawing.Size(422, 26)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Overhang Along Building Width B (psf)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(55, 22)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(445, 26)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "GABLE ROOF OVERHANG PRESSURE"
        '
        'tableOverhang_CC
        '
        Me.tableOverhang_CC.BackColor = System.Drawing.Color.White
        Me.tableOverhang_CC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tableOverhang_CC.ColumnCount = 4
        Me.tableOverhang_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.tableOverhang_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.tableOverhang_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableOverhang_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W2_Z3r, 3, 9)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ3rPos, 2, 9)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W1_Z3r, 3, 4)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ3rNeg, 2, 4)
        Me.tableOverhang_CC.Controls.Add(Me.Label33, 1, 0)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ4Neg, 2, 0)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ5Neg, 2, 1)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W1_Z4, 3, 0)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ2nNeg, 2, 2)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W1_Z5, 3, 1)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W1_Z2n, 3, 2)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W1_Z3e, 3, 3)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ3eNeg, 2, 3)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ3ePos, 2, 8)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W2_Z3e, 3, 8)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ2nPos, 2, 7)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W2_Z2n, 3, 7)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ5Pos, 2, 6)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W2_Z5, 3, 6)
        Me.tableOverhang_CC.Controls.Add(Me.lbl_CC_pr_W2_Z4, 3, 5)
        Me.tableOverhang_CC.Controls.Add(Me.LongZ4Pos, 2, 5)
        Me.tableOverhang_CC.Controls.Add(Me.Label15, 1, 2)
        Me.tableOverhang_CC.Controls.Add(Me.Label19, 0, 0)
        Me.tableOverhang_CC.Controls.Add(Me.Label55, 1, 5)
        Me.tableOverhang_CC.Controls.Add(Me.Label70, 1, 7)
        Me.tableOverhang_CC.Controls.Add(Me.Label18, 0, 5)
        Me.tableOverhang_CC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tableOverhang_CC.Location = New System.Drawing.Point(12, 112)
        Me.tableOverhang_CC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tableOverhang_CC.Name = "tableOverhang_CC"
        Me.tableOverhang_CC.RowCount = 10
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tableOverhang_CC.Size = New System.Drawing.Size(528, 344)
        Me.tableOverhang_CC.TabIndex = 75
        '
        'lbl_CC_pr_W1_Z3r
        '
        Me.lbl_CC_pr_W1_Z3r.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z3r.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z3r.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z3r.Location = New System.Drawing.Point(393, 137)
        Me.lbl_CC_pr_W1_Z3r.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z3r.Name = "lbl_CC_pr_W1_Z3r"
        Me.lbl_CC_pr_W1_Z3r.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z3r.TabIndex = 37
        Me.lbl_CC_pr_W1_Z3r.Text = "0"
        Me.lbl_CC_pr_W1_Z3r.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ3rNeg
        '
        Me.LongZ3rNeg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ3rNeg.BackColor = System.Drawing.Color.White
        Me.LongZ3rNeg.ForeColor = System.Drawing.Color.Black
        Me.LongZ3rNeg.Location = New System.Drawing.Point(258, 137)
        Me.LongZ3rNeg.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ3rNeg.Name = "LongZ3rNeg"
        Me.LongZ3rNeg.Size = New System.Drawing.Size(134, 33)
        Me.LongZ3rNeg.TabIndex = 36
        Me.LongZ3rNeg.Text = "Zone 3r (-)"
        Me.LongZ3rNeg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ4Neg
        '
        Me.LongZ4Neg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ4Neg.BackColor = System.Drawing.Color.White
        Me.LongZ4Neg.ForeColor = System.Drawing.Color.Black
        Me.LongZ4Neg.Location = New System.Drawing.Point(258, 1)
        Me.LongZ4Neg.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ4Neg.Name = "LongZ4Neg"
        Me.LongZ4Neg.Size = New System.Drawing.Size(134, 33)
        Me.LongZ4Neg.TabIndex = 18
        Me.LongZ4Neg.Text = "Zone 4 (-)"
        Me.LongZ4Neg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ5Neg
        '
        Me.LongZ5Neg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ5Neg.BackColor = System.Drawing.Color.White
        Me.LongZ5Neg.ForeColor = System.Drawing.Color.Black
        Me.LongZ5Neg.Location = New System.Drawing.Point(258, 35)
        Me.LongZ5Neg.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ5Neg.Name = "LongZ5Neg"
        Me.LongZ5Neg.Size = New System.Drawing.Size(134, 33)
        Me.LongZ5Neg.TabIndex = 19
        Me.LongZ5Neg.Text = "Zone 5 (-)"
        Me.LongZ5Neg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W1_Z4
        '
        Me.lbl_CC_pr_W1_Z4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z4.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z4.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z4.Location = New System.Drawing.Point(393, 1)
        Me.lbl_CC_pr_W1_Z4.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z4.Name = "lbl_CC_pr_W1_Z4"
        Me.lbl_CC_pr_W1_Z4.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z4.TabIndex = 5
        Me.lbl_CC_pr_W1_Z4.Text = "0"
        Me.lbl_CC_pr_W1_Z4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ2nNeg
        '
        Me.LongZ2nNeg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ2nNeg.BackColor = System.Drawing.Color.White
        Me.LongZ2nNeg.ForeColor = System.Drawing.Color.Black
        Me.LongZ2nNeg.Location = New System.Drawing.Point(258, 69)
        Me.LongZ2nNeg.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ2nNeg.Name = "LongZ2nNeg"
        Me.LongZ2nNeg.Size = New System.Drawing.Size(134, 33)
        Me.LongZ2nNeg.TabIndex = 22
        Me.LongZ2nNeg.Text = "Zone 2n (-)"
        Me.LongZ2nNeg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W1_Z5
        '
        Me.lbl_CC_pr_W1_Z5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z5.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z5.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z5.Location = New System.Drawing.Point(393, 35)
        Me.lbl_CC_pr_W1_Z5.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z5.Name = "lbl_CC_pr_W1_Z5"
        Me.lbl_CC_pr_W1_Z5.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z5.TabIndex = 14
        Me.lbl_CC_pr_W1_Z5.Text = "0"
        Me.lbl_CC_pr_W1_Z5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W1_Z2n
        '
        Me.lbl_CC_pr_W1_Z2n.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z2n.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z2n.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z2n.Location = New System.Drawing.Point(393, 69)
        Me.lbl_CC_pr_W1_Z2n.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z2n.Name = "lbl_CC_pr_W1_Z2n"
        Me.lbl_CC_pr_W1_Z2n.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z2n.TabIndex = 26
        Me.lbl_CC_pr_W1_Z2n.Text = "0"
        Me.lbl_CC_pr_W1_Z2n.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W1_Z3e
        '
        Me.lbl_CC_pr_W1_Z3e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W1_Z3e.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W1_Z3e.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W1_Z3e.Location = New System.Drawing.Point(393, 103)
        Me.lbl_CC_pr_W1_Z3e.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W1_Z3e.Name = "lbl_CC_pr_W1_Z3e"
        Me.lbl_CC_pr_W1_Z3e.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W1_Z3e.TabIndex = 27
        Me.lbl_CC_pr_W1_Z3e.Text = "0"
        Me.lbl_CC_pr_W1_Z3e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ3eNeg
        '
        Me.LongZ3eNeg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ3eNeg.BackColor = System.Drawing.Color.White
        Me.LongZ3eNeg.ForeColor = System.Drawing.Color.Black
        Me.LongZ3eNeg.Location = New System.Drawing.Point(258, 103)
        Me.LongZ3eNeg.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ3eNeg.Name = "LongZ3eNeg"
        Me.LongZ3eNeg.Size = New System.Drawing.Size(134, 33)
        Me.LongZ3eNeg.TabIndex = 23
        Me.LongZ3eNeg.Text = "Zone 3e (-)"
        Me.LongZ3eNeg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ3ePos
        '
        Me.LongZ3ePos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ3ePos.BackColor = System.Drawing.Color.White
        Me.LongZ3ePos.ForeColor = System.Drawing.Color.Black
        Me.LongZ3ePos.Location = New System.Drawing.Point(258, 273)
        Me.LongZ3ePos.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ3ePos.Name = "LongZ3ePos"
        Me.LongZ3ePos.Size = New System.Drawing.Size(134, 33)
        Me.LongZ3ePos.TabIndex = 34
        Me.LongZ3ePos.Text = "Zone 3e (+)"
        Me.LongZ3ePos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z3e
        '
        Me.lbl_CC_pr_W2_Z3e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z3e.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z3e.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z3e.Location = New System.Drawing.Point(397, 273)
        Me.lbl_CC_pr_W2_Z3e.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_W2_Z3e.Name = "lbl_CC_pr_W2_Z3e"
        Me.lbl_CC_pr_W2_Z3e.Size = New System.Drawing.Size(126, 33)
        Me.lbl_CC_pr_W2_Z3e.TabIndex = 28
        Me.lbl_CC_pr_W2_Z3e.Text = "0"
        Me.lbl_CC_pr_W2_Z3e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ2nPos
        '
        Me.LongZ2nPos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ2nPos.BackColor = System.Drawing.Color.White
        Me.LongZ2nPos.ForeColor = System.Drawing.Color.Black
        Me.LongZ2nPos.Location = New System.Drawing.Point(258, 239)
        Me.LongZ2nPos.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ2nPos.Name = "LongZ2nPos"
        Me.LongZ2nPos.Size = New System.Drawing.Size(134, 33)
        Me.LongZ2nPos.TabIndex = 33
        Me.LongZ2nPos.Text = "Zone 2n (+)"
        Me.LongZ2nPos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z2n
        '
        Me.lbl_CC_pr_W2_Z2n.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z2n.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z2n.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z2n.Location = New System.Drawing.Point(397, 239)
        Me.lbl_CC_pr_W2_Z2n.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_W2_Z2n.Name = "lbl_CC_pr_W2_Z2n"
        Me.lbl_CC_pr_W2_Z2n.Size = New System.Drawing.Size(126, 33)
        Me.lbl_CC_pr_W2_Z2n.TabIndex = 29
        Me.lbl_CC_pr_W2_Z2n.Text = "0"
        Me.lbl_CC_pr_W2_Z2n.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ5Pos
        '
        Me.LongZ5Pos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ5Pos.BackColor = System.Drawing.Color.White
        Me.LongZ5Pos.ForeColor = System.Drawing.Color.Black
        Me.LongZ5Pos.Location = New System.Drawing.Point(258, 205)
        Me.LongZ5Pos.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ5Pos.Name = "LongZ5Pos"
        Me.LongZ5Pos.Size = New System.Drawing.Size(134, 33)
        Me.LongZ5Pos.TabIndex = 32
        Me.LongZ5Pos.Text = "Zone 5 (+)"
        Me.LongZ5Pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z5
        '
        Me.lbl_CC_pr_W2_Z5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z5.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z5.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z5.Location = New System.Drawing.Point(393, 205)
        Me.lbl_CC_pr_W2_Z5.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W2_Z5.Name = "lbl_CC_pr_W2_Z5"
        Me.lbl_CC_pr_W2_Z5.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W2_Z5.TabIndex = 13
        Me.lbl_CC_pr_W2_Z5.Text = "0"
        Me.lbl_CC_pr_W2_Z5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z4
        '
        Me.lbl_CC_pr_W2_Z4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z4.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z4.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z4.Location = New System.Drawing.Point(393, 171)
        Me.lbl_CC_pr_W2_Z4.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_CC_pr_W2_Z4.Name = "lbl_CC_pr_W2_Z4"
        Me.lbl_CC_pr_W2_Z4.Size = New System.Drawing.Size(134, 33)
        Me.lbl_CC_pr_W2_Z4.TabIndex = 6
        Me.lbl_CC_pr_W2_Z4.Text = "0"
        Me.lbl_CC_pr_W2_Z4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ4Pos
        '
        Me.LongZ4Pos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ4Pos.BackColor = System.Drawing.Color.White
        Me.LongZ4Pos.ForeColor = System.Drawing.Color.Black
        Me.LongZ4Pos.Location = New System.Drawing.Point(258, 171)
        Me.LongZ4Pos.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ4Pos.Name = "LongZ4Pos"
        Me.LongZ4Pos.Size = New System.Drawing.Size(134, 33)
        Me.LongZ4Pos.TabIndex = 20
        Me.LongZ4Pos.Text = "Zone 4 (+)"
        Me.LongZ4Pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(146, 239)
        Me.Label70.Margin = New System.Windows.Forms.Padding(0)
        Me.Label70.Name = "Label70"
        Me.tableOverhang_CC.SetRowSpan(Me.Label70, 3)
        Me.Label70.Size = New System.Drawing.Size(111, 104)
        Me.Label70.TabIndex = 36
        Me.Label70.Text = "Roof Pressure,  Povh"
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
        Me.Label55.Location = New System.Drawing.Point(146, 171)
        Me.Label55.Margin = New System.Windows.Forms.Padding(0)
        Me.Label55.Name = "Label55"
        Me.tableOverhang_CC.SetRowSpan(Me.Label55, 2)
        Me.Label55.Size = New System.Drawing.Size(111, 67)
        Me.Label55.TabIndex = 35
        Me.Label55.Text = "Soffit Pressure, Ps"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(146, 69)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.tableOverhang_CC.SetRowSpan(Me.Label15, 3)
        Me.Label15.Size = New System.Drawing.Size(111, 101)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Roof Pressure, Povh"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tableOverhang_CC.SetRowSpan(Me.Label33, 2)
        Me.Label33.Size = New System.Drawing.Size(111, 67)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Soffit Pressure,  Ps"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1, 171)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.tableOverhang_CC.SetRowSpan(Me.Label18, 5)
        Me.Label18.Size = New System.Drawing.Size(144, 172)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Load Case 2"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tableOverhang_CC.SetRowSpan(Me.Label19, 5)
        Me.Label19.Size = New System.Drawing.Size(144, 169)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Load Case 1"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LongZ3rPos
        '
        Me.LongZ3rPos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LongZ3rPos.BackColor = System.Drawing.Color.White
        Me.LongZ3rPos.ForeColor = System.Drawing.Color.Black
        Me.LongZ3rPos.Location = New System.Drawing.Point(258, 307)
        Me.LongZ3rPos.Margin = New System.Windows.Forms.Padding(0)
        Me.LongZ3rPos.Name = "LongZ3rPos"
        Me.LongZ3rPos.Size = New System.Drawing.Size(134, 36)
        Me.LongZ3rPos.TabIndex = 38
        Me.LongZ3rPos.Text = "Zone 3r (+)"
        Me.LongZ3rPos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CC_pr_W2_Z3r
        '
        Me.lbl_CC_pr_W2_Z3r.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CC_pr_W2_Z3r.BackColor = System.Drawing.Color.White
        Me.lbl_CC_pr_W2_Z3r.ForeColor = System.Drawing.Color.Black
        Me.lbl_CC_pr_W2_Z3r.Location = New System.Drawing.Point(397, 307)
        Me.lbl_CC_pr_W2_Z3r.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CC_pr_W2_Z3r.Name = "lbl_CC_pr_W2_Z3r"
        Me.lbl_CC_pr_W2_Z3r.Size = New System.Drawing.Size(126, 36)
        Me.lbl_CC_pr_W2_Z3r.TabIndex = 80
        Me.lbl_CC_pr_W2_Z3r.Text = "0"
        Me.lbl_CC_pr_W2_Z3r.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Overhang_Gable_CC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 954)
        Me.Controls.Add(Me.pnlCCOverhang)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Overhang_Gable_CC"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "C&C Overhang Pressures for Gable Roofs"
        Me.pnlCCOverhang.ResumeLayout(False)
        Me.pnlCCOverhang.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tableOverhang_CC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlCCOverhang As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents tableOverhang_CC As TableLayoutPanel
    Friend WithEvents LongZ4Neg As Label
    Friend WithEvents LongZ5Neg As Label
    Friend WithEvents lbl_CC_pr_W1_Z4 As Label
    Friend WithEvents lbl_CC_pr_W1_Z5 As Label
    Friend WithEvents LongZ2nNeg As Label
    Friend WithEvents lbl_CC_pr_W1_Z2n As Label
    Friend WithEvents lbl_CC_pr_W1_Z3e As Label
    Friend WithEvents LongZ3eNeg As Label
    Friend WithEvents LongZ4Pos As Label
    Friend WithEvents LongZ5Pos As Label
    Friend WithEvents LongZ2nPos As Label
    Friend WithEvents LongZ3ePos As Label
    Friend WithEvents lbl_CC_pr_W2_Z5 As Label
    Friend WithEvents lbl_CC_pr_W2_Z2n As Label
    Friend WithEvents lbl_CC_pr_W2_Z3e As Label
    Friend WithEvents lbl_CC_pr_W2_Z4 As Label
    Friend WithEvents lbl_CC_pr_W1_Z3r As Label
    Friend WithEvents LongZ3rNeg As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label7 As Label
    Friend WithEvents TranZ4Neg As Label
    Friend WithEvents TranZ5Neg As Label
    Friend WithEvents lbl_CC_pr_W1_Z4T As Label
    Friend WithEvents lbl_CC_pr_W1_Z5T As Label
    Friend WithEvents TranZ2eNeg As Label
    Friend WithEvents lbl_CC_pr_W1_Z2eT As Label
    Friend WithEvents lbl_CC_pr_W1_Z3eT As Label
    Friend WithEvents TranZ3eNeg As Label
    Friend WithEvents TranZ3ePos As Label
    Friend WithEvents lbl_CC_pr_W2_Z3eT As Label
    Friend WithEvents TranZ2ePos As Label
    Friend WithEvents lbl_CC_pr_W2_Z2eT As Label
    Friend WithEvents TranZ5Pos As Label
    Friend WithEvents lbl_CC_pr_W2_Z5T As Label
    Friend WithEvents lbl_CC_pr_W2_Z4T As Label
    Friend WithEvents TranZ4Pos As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label33 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents LongZ3rPos As Label
    Friend WithEvents lbl_CC_pr_W2_Z3r As Label
End Class
