<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class wfMain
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
        Me.TlStripBtnOpen = New System.Windows.Forms.ToolStripButton()
        Me.TlStripBtnSave = New System.Windows.Forms.ToolStripButton()
        Me.TlStripBtnCalculate = New System.Windows.Forms.ToolStripButton()
        Me.TlStripBtnReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.GrpBxProject = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtBxProjectTitle = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtBxPreparedBy = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtBxCompany = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtBxPhone = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtBxEmail = New System.Windows.Forms.TextBox()
        Me.GrpBxWind = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbBxCode = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtbxV = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbBxExpCat = New System.Windows.Forms.ComboBox()
        Me.GrpBxBuilding = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txtbxh = New System.Windows.Forms.TextBox()
        Me.BtnhCalculator = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtbxB = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtbxL = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CmbBxRoofType = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtBxRFAngle = New System.Windows.Forms.TextBox()
        Me.TxtBxSlopeSideWidth = New System.Windows.Forms.TextBox()
        Me.ChckBxOverhang = New System.Windows.Forms.CheckBox()
        Me.ChckBxParapetHeight = New System.Windows.Forms.CheckBox()
        Me.TxtBxParapetHeight = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtBxEWA = New System.Windows.Forms.TextBox()
        Me.ChckBxMultiLevel = New System.Windows.Forms.CheckBox()
        Me.TxtBxMultiLevel = New System.Windows.Forms.TextBox()
        Me.BtnMultiLevel = New System.Windows.Forms.Button()
        Me.ChckBxIncludeInternalPr = New System.Windows.Forms.CheckBox()
        Me.LblBuildingClass = New System.Windows.Forms.Label()
        Me.GrpBxKzt = New System.Windows.Forms.GroupBox()
        Me.ChckBxKztUserDefined = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtBxKztWall = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtBxKztRoof = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtBxKztParapet = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CmbBxKztShape = New System.Windows.Forms.ComboBox()
        Me.PcBxKztTTip = New System.Windows.Forms.PictureBox()
        Me.PnlKztDirection = New System.Windows.Forms.Panel()
        Me.RBUpwind = New System.Windows.Forms.RadioButton()
        Me.RBDownwind = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtBxKztH = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtBxKztx = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtBxKztLh = New System.Windows.Forms.TextBox()
        Me.TabCtrlMain = New System.Windows.Forms.TabControl()
        Me.TabPgBuilding = New System.Windows.Forms.TabPage()
        Me.TabPgMWFRS = New System.Windows.Forms.TabPage()
        Me.TabPgCC = New System.Windows.Forms.TabPage()
        Me.TabPgCCDrawing = New System.Windows.Forms.TabPage()
        Me.pnlBuildingImage = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tableMWFRSWall = New System.Windows.Forms.TableLayoutPanel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lbl_ph = New System.Windows.Forms.Label()
        Me.lbl_p0 = New System.Windows.Forms.Label()
        Me.lbl_ph_w = New System.Windows.Forms.Label()
        Me.lbl_p0_w = New System.Windows.Forms.Label()
        Me.lbl_ph_l = New System.Windows.Forms.Label()
        Me.lbl_ph_s = New System.Windows.Forms.Label()
        Me.lbl_Internal = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lbl_ph2 = New System.Windows.Forms.Label()
        Me.lbl_p02 = New System.Windows.Forms.Label()
        Me.lbl_ph_w2 = New System.Windows.Forms.Label()
        Me.lbl_p0_w2 = New System.Windows.Forms.Label()
        Me.lbl_ph_l2 = New System.Windows.Forms.Label()
        Me.lbl_ph_s2 = New System.Windows.Forms.Label()
        Me.lbl_Internal2 = New System.Windows.Forms.Label()
        Me.tableMWFRSWallwtht = New System.Windows.Forms.TableLayoutPanel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lbl_ph_wtht = New System.Windows.Forms.Label()
        Me.lbl_p0_wtht = New System.Windows.Forms.Label()
        Me.lbl_ph_w_wtht = New System.Windows.Forms.Label()
        Me.lbl_p0_w_wtht = New System.Windows.Forms.Label()
        Me.lbl_ph_l_wtht = New System.Windows.Forms.Label()
        Me.lbl_ph_s_wtht = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lbl_ph_wtht2 = New System.Windows.Forms.Label()
        Me.lbl_p0_wtht2 = New System.Windows.Forms.Label()
        Me.lbl_ph_w_wtht2 = New System.Windows.Forms.Label()
        Me.lbl_p0_w_wtht2 = New System.Windows.Forms.Label()
        Me.lbl_ph_l_wtht2 = New System.Windows.Forms.Label()
        Me.lbl_ph_s_wtht2 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lblKzt_walls = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tableMWFRSRoof = New System.Windows.Forms.TableLayoutPanel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblLC1_z1 = New System.Windows.Forms.Label()
        Me.lblLC1_z2 = New System.Windows.Forms.Label()
        Me.lblLC1_z3 = New System.Windows.Forms.Label()
        Me.lblLC1_z4 = New System.Windows.Forms.Label()
        Me.lblLC1_z5 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblLC2_z1 = New System.Windows.Forms.Label()
        Me.lblLC2_z2 = New System.Windows.Forms.Label()
        Me.lblLC2_z3 = New System.Windows.Forms.Label()
        Me.lblLC2_z4 = New System.Windows.Forms.Label()
        Me.lblLC2_z5 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblKzt_roofs = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblEAF_MWFRS_Roof = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.tableMWFRSParapet = New System.Windows.Forms.TableLayoutPanel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lbl_LB_p = New System.Windows.Forms.Label()
        Me.lbl_p_p = New System.Windows.Forms.Label()
        Me.lbl_p_pw = New System.Windows.Forms.Label()
        Me.lbl_p_pl = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.lblKzt_parapets = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.rtbOvh_L = New System.Windows.Forms.RichTextBox()
        Me.lblp_ovh_1 = New System.Windows.Forms.Label()
        Me.rtbOvh_B = New System.Windows.Forms.RichTextBox()
        Me.lblp_ovh_3 = New System.Windows.Forms.Label()
        Me.BtnMultiLevelResults = New System.Windows.Forms.Button()
        Me.pnlMWFRSImage = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.tableRoof5_CC = New System.Windows.Forms.TableLayoutPanel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC1_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC1_z2 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC1_z3 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC1_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC1_z5 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC2_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC2_z2 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC2_z3 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC2_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC_LC2_z5 = New System.Windows.Forms.Label()
        Me.tableRoof6_CCflat = New System.Windows.Forms.TableLayoutPanel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC1_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC1_z1p = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC1_z2 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC1_z3 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC1_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC1_z5 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC2_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC2_z1p = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC2_z2 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC2_z3 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC2_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC6f_LC2_z5 = New System.Windows.Forms.Label()
        Me.tableRoof6_CCHip = New System.Windows.Forms.TableLayoutPanel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC1_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC1_z2e = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC1_z2r = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC1_z3 = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC1_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC1_z5 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC2_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC2_z2e = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC2_z2r = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC2_z3 = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC2_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC6h_LC2_z5 = New System.Windows.Forms.Label()
        Me.tableRoof8_CC = New System.Windows.Forms.TableLayoutPanel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC1_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC1_z2e = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC1_z2n = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC1_z2r = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC1_z3e = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC1_z3r = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC1_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC1_z5 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC2_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC2_z2e = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC2_z2n = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC2_z2r = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC2_z3e = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC2_z3r = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC2_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC8_LC2_z5 = New System.Windows.Forms.Label()
        Me.tableRoof9_CCGable = New System.Windows.Forms.TableLayoutPanel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z2e = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z2n = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z2r = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z3e = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z3r = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z1 = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z2e = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z2n = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z2r = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z3e = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z3r = New System.Windows.Forms.Label()
        Me.tableRoof9_CCFlat = New System.Windows.Forms.TableLayoutPanel()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z1p = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z2p = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z3p = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC1_z5 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z1p = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z2p = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z3p = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z4 = New System.Windows.Forms.Label()
        Me.lbl_CC9_LC2_z5 = New System.Windows.Forms.Label()
        Me.rtb_Kzt_walls1_output_CC = New System.Windows.Forms.RichTextBox()
        Me.rtb_Kzt_roofs1_output_CC = New System.Windows.Forms.RichTextBox()
        Me.lblKzt_walls1_cc = New System.Windows.Forms.Label()
        Me.lblKzt_roofs1_cc = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.tableParapet_CC = New System.Windows.Forms.TableLayoutPanel()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_W4 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_W5 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_L2 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WA_L3 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_W4 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_W5 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_L4 = New System.Windows.Forms.Label()
        Me.lbl_CC_pr_WB_L5 = New System.Windows.Forms.Label()
        Me.BtnParapetPrCC = New System.Windows.Forms.Button()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.lblKzt_parapet_roof_CC = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.lblp_ovh_2_CC = New System.Windows.Forms.Label()
        Me.lblp_ovh_3_CC = New System.Windows.Forms.Label()
        Me.lblp_s_4_CC = New System.Windows.Forms.Label()
        Me.lblp_s_5_CC = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.lblp_ovh_2_CC_pos = New System.Windows.Forms.Label()
        Me.lblp_ovh_3_CC_pos = New System.Windows.Forms.Label()
        Me.lblp_s_4_CC_pos = New System.Windows.Forms.Label()
        Me.lblp_s_5_CC_pos = New System.Windows.Forms.Label()
        Me.BtnOverhangPrCC = New System.Windows.Forms.Button()
        Me.pnlCCImage = New System.Windows.Forms.Panel()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.GrpBxProject.SuspendLayout()
        Me.GrpBxWind.SuspendLayout()
        Me.GrpBxBuilding.SuspendLayout()
        Me.GrpBxKzt.SuspendLayout()
        Me.PnlKztDirection.SuspendLayout()
        Me.TabCtrlMain.SuspendLayout()
        Me.TabPgBuilding.SuspendLayout()
        Me.TabPgMWFRS.SuspendLayout()
        Me.TabPgCC.SuspendLayout()
        Me.TabPgCCDrawing.SuspendLayout()
        Me.pnlBuildingImage.SuspendLayout()
        Me.tableMWFRSWall.SuspendLayout()
        Me.tableMWFRSWallwtht.SuspendLayout()
        Me.tableMWFRSRoof.SuspendLayout()
        Me.tableMWFRSParapet.SuspendLayout()
        Me.pnlMWFRSImage.SuspendLayout()
        Me.tableRoof5_CC.SuspendLayout()
        Me.tableRoof6_CCflat.SuspendLayout()
        Me.tableRoof6_CCHip.SuspendLayout()
        Me.tableRoof8_CC.SuspendLayout()
        Me.tableRoof9_CCGable.SuspendLayout()
        Me.tableRoof9_CCFlat.SuspendLayout()
        Me.tableParapet_CC.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.pnlCCImage.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlStripBtnOpen
        '
        Me.TlStripBtnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlStripBtnOpen.Text = "Open"
        Me.TlStripBtnOpen.Name = "TlStripBtnOpen"
        '
        'TlStripBtnSave
        '
        Me.TlStripBtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlStripBtnSave.Text = "Save"
        Me.TlStripBtnSave.Name = "TlStripBtnSave"
        '
        'TlStripBtnCalculate
        '
        Me.TlStripBtnCalculate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlStripBtnCalculate.Text = "Calculate"
        Me.TlStripBtnCalculate.Name = "TlStripBtnCalculate"
        '
        'TlStripBtnReport
        '
        Me.TlStripBtnReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlStripBtnReport.Enabled = False
        Me.TlStripBtnReport.Text = "Report"
        Me.TlStripBtnReport.Name = "TlStripBtnReport"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStripBtnOpen, Me.TlStripBtnSave, Me.TlStripBtnCalculate, Me.TlStripBtnReport})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'pnlInput
        '
        Me.pnlInput.AutoScroll = True
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlInput.Location = New System.Drawing.Point(0, 25)
        Me.pnlInput.Size = New System.Drawing.Size(350, 875)
        Me.pnlInput.Name = "pnlInput"
        '
        'GrpBxProject
        '
        Me.GrpBxProject.Location = New System.Drawing.Point(5, 3)
        Me.GrpBxProject.Size = New System.Drawing.Size(320, 150)
        Me.GrpBxProject.Text = "Project"
        Me.GrpBxProject.Name = "GrpBxProject"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Text = "Project title"
        Me.Label1.Name = "Label1"
        '
        'TxtBxProjectTitle
        '
        Me.TxtBxProjectTitle.Location = New System.Drawing.Point(110, 19)
        Me.TxtBxProjectTitle.Size = New System.Drawing.Size(200, 22)
        Me.TxtBxProjectTitle.Name = "TxtBxProjectTitle"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 47)
        Me.Label2.Text = "Prepared by"
        Me.Label2.Name = "Label2"
        '
        'TxtBxPreparedBy
        '
        Me.TxtBxPreparedBy.Location = New System.Drawing.Point(110, 44)
        Me.TxtBxPreparedBy.Size = New System.Drawing.Size(200, 22)
        Me.TxtBxPreparedBy.Name = "TxtBxPreparedBy"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Text = "Company"
        Me.Label3.Name = "Label3"
        '
        'TxtBxCompany
        '
        Me.TxtBxCompany.Location = New System.Drawing.Point(110, 69)
        Me.TxtBxCompany.Size = New System.Drawing.Size(200, 22)
        Me.TxtBxCompany.Name = "TxtBxCompany"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 97)
        Me.Label4.Text = "Phone"
        Me.Label4.Name = "Label4"
        '
        'TxtBxPhone
        '
        Me.TxtBxPhone.Location = New System.Drawing.Point(110, 94)
        Me.TxtBxPhone.Size = New System.Drawing.Size(200, 22)
        Me.TxtBxPhone.Name = "TxtBxPhone"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 122)
        Me.Label5.Text = "Email"
        Me.Label5.Name = "Label5"
        '
        'TxtBxEmail
        '
        Me.TxtBxEmail.Location = New System.Drawing.Point(110, 119)
        Me.TxtBxEmail.Size = New System.Drawing.Size(200, 22)
        Me.TxtBxEmail.Name = "TxtBxEmail"
        '
        'GrpBxWind
        '
        Me.GrpBxWind.Location = New System.Drawing.Point(5, 156)
        Me.GrpBxWind.Size = New System.Drawing.Size(320, 95)
        Me.GrpBxWind.Text = "Wind"
        Me.GrpBxWind.Name = "GrpBxWind"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 22)
        Me.Label6.Text = "Code"
        Me.Label6.Name = "Label6"
        '
        'CmbBxCode
        '
        Me.CmbBxCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBxCode.FormattingEnabled = True
        Me.CmbBxCode.Items.AddRange(New Object() {"ASCE 7-10", "ASCE 7-16"})
        Me.CmbBxCode.Location = New System.Drawing.Point(200, 19)
        Me.CmbBxCode.Size = New System.Drawing.Size(110, 23)
        Me.CmbBxCode.Name = "CmbBxCode"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 47)
        Me.Label7.Text = "Wind speed V (mph)"
        Me.Label7.Name = "Label7"
        '
        'TxtbxV
        '
        Me.TxtbxV.Location = New System.Drawing.Point(200, 44)
        Me.TxtbxV.Size = New System.Drawing.Size(110, 22)
        Me.TxtbxV.Name = "TxtbxV"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 72)
        Me.Label8.Text = "Exposure category"
        Me.Label8.Name = "Label8"
        '
        'CmbBxExpCat
        '
        Me.CmbBxExpCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBxExpCat.FormattingEnabled = True
        Me.CmbBxExpCat.Items.AddRange(New Object() {"B", "C", "D"})
        Me.CmbBxExpCat.Location = New System.Drawing.Point(200, 69)
        Me.CmbBxExpCat.Size = New System.Drawing.Size(110, 23)
        Me.CmbBxExpCat.Name = "CmbBxExpCat"
        '
        'GrpBxBuilding
        '
        Me.GrpBxBuilding.Location = New System.Drawing.Point(5, 254)
        Me.GrpBxBuilding.Size = New System.Drawing.Size(320, 315)
        Me.GrpBxBuilding.Text = "Building"
        Me.GrpBxBuilding.Name = "GrpBxBuilding"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 22)
        Me.Label9.Text = "Eave height he (ft)"
        Me.Label9.Name = "Label9"
        '
        'Txtbxh
        '
        Me.Txtbxh.Location = New System.Drawing.Point(200, 19)
        Me.Txtbxh.Size = New System.Drawing.Size(75, 22)
        Me.Txtbxh.Name = "Txtbxh"
        '
        'BtnhCalculator
        '
        Me.BtnhCalculator.Location = New System.Drawing.Point(278, 18)
        Me.BtnhCalculator.Size = New System.Drawing.Size(34, 24)
        Me.BtnhCalculator.Text = "h"
        Me.BtnhCalculator.UseVisualStyleBackColor = True
        Me.BtnhCalculator.Name = "BtnhCalculator"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 47)
        Me.Label10.Text = "Width B (ft)"
        Me.Label10.Name = "Label10"
        '
        'TxtbxB
        '
        Me.TxtbxB.Location = New System.Drawing.Point(200, 44)
        Me.TxtbxB.Size = New System.Drawing.Size(110, 22)
        Me.TxtbxB.Name = "TxtbxB"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 72)
        Me.Label11.Text = "Length L (ft)"
        Me.Label11.Name = "Label11"
        '
        'TxtbxL
        '
        Me.TxtbxL.Location = New System.Drawing.Point(200, 69)
        Me.TxtbxL.Size = New System.Drawing.Size(110, 22)
        Me.TxtbxL.Name = "TxtbxL"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 97)
        Me.Label12.Text = "Roof type"
        Me.Label12.Name = "Label12"
        '
        'CmbBxRoofType
        '
        Me.CmbBxRoofType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBxRoofType.FormattingEnabled = True
        Me.CmbBxRoofType.Items.AddRange(New Object() {"Flat", "Monoslope", "Gable", "Hip", "Mansard"})
        Me.CmbBxRoofType.Location = New System.Drawing.Point(200, 94)
        Me.CmbBxRoofType.Size = New System.Drawing.Size(110, 23)
        Me.CmbBxRoofType.Name = "CmbBxRoofType"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 122)
        Me.Label13.Text = "Roof angle (deg)"
        Me.Label13.Name = "Label13"
        '
        'TxtBxRFAngle
        '
        Me.TxtBxRFAngle.Location = New System.Drawing.Point(200, 119)
        Me.TxtBxRFAngle.Size = New System.Drawing.Size(110, 22)
        Me.TxtBxRFAngle.Name = "TxtBxRFAngle"
        '
        'TxtBxSlopeSideWidth
        '
        Me.TxtBxSlopeSideWidth.Location = New System.Drawing.Point(200, 119)
        Me.TxtBxSlopeSideWidth.Size = New System.Drawing.Size(110, 22)
        Me.TxtBxSlopeSideWidth.Visible = False
        Me.TxtBxSlopeSideWidth.Name = "TxtBxSlopeSideWidth"
        '
        'ChckBxOverhang
        '
        Me.ChckBxOverhang.AutoSize = True
        Me.ChckBxOverhang.Location = New System.Drawing.Point(8, 144)
        Me.ChckBxOverhang.Text = "Overhang"
        Me.ChckBxOverhang.Name = "ChckBxOverhang"
        '
        'ChckBxParapetHeight
        '
        Me.ChckBxParapetHeight.AutoSize = True
        Me.ChckBxParapetHeight.Location = New System.Drawing.Point(8, 169)
        Me.ChckBxParapetHeight.Text = "Parapet, height hp (ft)"
        Me.ChckBxParapetHeight.Checked = True
        Me.ChckBxParapetHeight.Name = "ChckBxParapetHeight"
        '
        'TxtBxParapetHeight
        '
        Me.TxtBxParapetHeight.Location = New System.Drawing.Point(200, 169)
        Me.TxtBxParapetHeight.Size = New System.Drawing.Size(110, 22)
        Me.TxtBxParapetHeight.Name = "TxtBxParapetHeight"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 197)
        Me.Label14.Text = "C&&C effective wind area (sq ft)"
        Me.Label14.Name = "Label14"
        '
        'TxtBxEWA
        '
        Me.TxtBxEWA.Location = New System.Drawing.Point(200, 194)
        Me.TxtBxEWA.Size = New System.Drawing.Size(110, 22)
        Me.TxtBxEWA.Text = "10"
        Me.TxtBxEWA.Name = "TxtBxEWA"
        '
        'ChckBxMultiLevel
        '
        Me.ChckBxMultiLevel.AutoSize = True
        Me.ChckBxMultiLevel.Location = New System.Drawing.Point(8, 219)
        Me.ChckBxMultiLevel.Text = "Multi-level, stories"
        Me.ChckBxMultiLevel.Name = "ChckBxMultiLevel"
        '
        'TxtBxMultiLevel
        '
        Me.TxtBxMultiLevel.Location = New System.Drawing.Point(200, 219)
        Me.TxtBxMultiLevel.Size = New System.Drawing.Size(50, 22)
        Me.TxtBxMultiLevel.Name = "TxtBxMultiLevel"
        '
        'BtnMultiLevel
        '
        Me.BtnMultiLevel.Location = New System.Drawing.Point(254, 218)
        Me.BtnMultiLevel.Size = New System.Drawing.Size(58, 24)
        Me.BtnMultiLevel.Text = "Heights"
        Me.BtnMultiLevel.UseVisualStyleBackColor = True
        Me.BtnMultiLevel.Name = "BtnMultiLevel"
        Me.BtnMultiLevel.Enabled = False
        '
        'ChckBxIncludeInternalPr
        '
        Me.ChckBxIncludeInternalPr.AutoSize = True
        Me.ChckBxIncludeInternalPr.Location = New System.Drawing.Point(8, 244)
        Me.ChckBxIncludeInternalPr.Text = "Include internal pressure"
        Me.ChckBxIncludeInternalPr.Checked = True
        Me.ChckBxIncludeInternalPr.Name = "ChckBxIncludeInternalPr"
        '
        'LblBuildingClass
        '
        Me.LblBuildingClass.Location = New System.Drawing.Point(8, 275)
        Me.LblBuildingClass.Size = New System.Drawing.Size(305, 34)
        Me.LblBuildingClass.Text = ""
        Me.LblBuildingClass.Name = "LblBuildingClass"
        '
        'GrpBxKzt
        '
        Me.GrpBxKzt.Location = New System.Drawing.Point(5, 572)
        Me.GrpBxKzt.Size = New System.Drawing.Size(320, 245)
        Me.GrpBxKzt.Text = "Topographic factor Kzt"
        Me.GrpBxKzt.Name = "GrpBxKzt"
        '
        'ChckBxKztUserDefined
        '
        Me.ChckBxKztUserDefined.AutoSize = True
        Me.ChckBxKztUserDefined.Location = New System.Drawing.Point(8, 19)
        Me.ChckBxKztUserDefined.Text = "User-defined Kzt"
        Me.ChckBxKztUserDefined.Checked = True
        Me.ChckBxKztUserDefined.Name = "ChckBxKztUserDefined"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 45)
        Me.Label15.Text = "Kzt walls"
        Me.Label15.Name = "Label15"
        '
        'TxtBxKztWall
        '
        Me.TxtBxKztWall.Location = New System.Drawing.Point(8, 62)
        Me.TxtBxKztWall.Size = New System.Drawing.Size(90, 22)
        Me.TxtBxKztWall.Name = "TxtBxKztWall"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(110, 45)
        Me.Label16.Text = "Kzt roof"
        Me.Label16.Name = "Label16"
        '
        'TxtBxKztRoof
        '
        Me.TxtBxKztRoof.Location = New System.Drawing.Point(110, 62)
        Me.TxtBxKztRoof.Size = New System.Drawing.Size(90, 22)
        Me.TxtBxKztRoof.Name = "TxtBxKztRoof"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(212, 45)
        Me.Label17.Text = "Kzt parapet"
        Me.Label17.Name = "Label17"
        '
        'TxtBxKztParapet
        '
        Me.TxtBxKztParapet.Location = New System.Drawing.Point(212, 62)
        Me.TxtBxKztParapet.Size = New System.Drawing.Size(90, 22)
        Me.TxtBxKztParapet.Name = "TxtBxKztParapet"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 95)
        Me.Label18.Text = "Hill shape"
        Me.Label18.Name = "Label18"
        '
        'CmbBxKztShape
        '
        Me.CmbBxKztShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBxKztShape.FormattingEnabled = True
        Me.CmbBxKztShape.Items.AddRange(New Object() {"2-D Ridges", "Escarpments", "3-D Hills"})
        Me.CmbBxKztShape.Location = New System.Drawing.Point(110, 92)
        Me.CmbBxKztShape.Size = New System.Drawing.Size(165, 23)
        Me.CmbBxKztShape.Name = "CmbBxKztShape"
        Me.CmbBxKztShape.SelectedIndex = 0
        '
        'PcBxKztTTip
        '
        Me.PcBxKztTTip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PcBxKztTTip.Location = New System.Drawing.Point(282, 93)
        Me.PcBxKztTTip.Size = New System.Drawing.Size(20, 20)
        Me.PcBxKztTTip.TabStop = False
        Me.PcBxKztTTip.Name = "PcBxKztTTip"
        '
        'PnlKztDirection
        '
        Me.PnlKztDirection.Location = New System.Drawing.Point(8, 120)
        Me.PnlKztDirection.Size = New System.Drawing.Size(300, 26)
        Me.PnlKztDirection.Name = "PnlKztDirection"
        '
        'RBUpwind
        '
        Me.RBUpwind.AutoSize = True
        Me.RBUpwind.Checked = True
        Me.RBUpwind.Location = New System.Drawing.Point(0, 3)
        Me.RBUpwind.Text = "Upwind of crest"
        Me.RBUpwind.Name = "RBUpwind"
        '
        'RBDownwind
        '
        Me.RBDownwind.AutoSize = True
        Me.RBDownwind.Location = New System.Drawing.Point(150, 3)
        Me.RBDownwind.Text = "Downwind of crest"
        Me.RBDownwind.Name = "RBDownwind"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 155)
        Me.Label19.Text = "Hill height H (ft)"
        Me.Label19.Name = "Label19"
        '
        'TxtBxKztH
        '
        Me.TxtBxKztH.Location = New System.Drawing.Point(200, 152)
        Me.TxtBxKztH.Size = New System.Drawing.Size(110, 22)
        Me.TxtBxKztH.Name = "TxtBxKztH"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 180)
        Me.Label20.Text = "Distance to crest x (ft)"
        Me.Label20.Name = "Label20"
        '
        'TxtBxKztx
        '
        Me.TxtBxKztx.Location = New System.Drawing.Point(200, 177)
        Me.TxtBxKztx.Size = New System.Drawing.Size(110, 22)
        Me.TxtBxKztx.Name = "TxtBxKztx"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 205)
        Me.Label22.Text = "Half-height distance Lh (ft)"
        Me.Label22.Name = "Label22"
        '
        'TxtBxKztLh
        '
        Me.TxtBxKztLh.Location = New System.Drawing.Point(200, 202)
        Me.TxtBxKztLh.Size = New System.Drawing.Size(110, 22)
        Me.TxtBxKztLh.Name = "TxtBxKztLh"
        '
        'TabCtrlMain
        '
        Me.TabCtrlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCtrlMain.Location = New System.Drawing.Point(350, 25)
        Me.TabCtrlMain.Size = New System.Drawing.Size(1050, 875)
        Me.TabCtrlMain.Name = "TabCtrlMain"
        '
        'TabPgBuilding
        '
        Me.TabPgBuilding.Location = New System.Drawing.Point(4, 24)
        Me.TabPgBuilding.Size = New System.Drawing.Size(1042, 847)
        Me.TabPgBuilding.Text = "Building"
        Me.TabPgBuilding.UseVisualStyleBackColor = True
        Me.TabPgBuilding.Name = "TabPgBuilding"
        '
        'TabPgMWFRS
        '
        Me.TabPgMWFRS.Location = New System.Drawing.Point(4, 24)
        Me.TabPgMWFRS.Size = New System.Drawing.Size(1042, 847)
        Me.TabPgMWFRS.Text = "MWFRS"
        Me.TabPgMWFRS.UseVisualStyleBackColor = True
        Me.TabPgMWFRS.Name = "TabPgMWFRS"
        '
        'TabPgCC
        '
        Me.TabPgCC.Location = New System.Drawing.Point(4, 24)
        Me.TabPgCC.Size = New System.Drawing.Size(1042, 847)
        Me.TabPgCC.Text = "Components and cladding"
        Me.TabPgCC.UseVisualStyleBackColor = True
        Me.TabPgCC.Name = "TabPgCC"
        '
        'TabPgCCDrawing
        '
        Me.TabPgCCDrawing.Location = New System.Drawing.Point(4, 24)
        Me.TabPgCCDrawing.Size = New System.Drawing.Size(1042, 847)
        Me.TabPgCCDrawing.Text = "C&&C zones"
        Me.TabPgCCDrawing.UseVisualStyleBackColor = True
        Me.TabPgCCDrawing.Name = "TabPgCCDrawing"
        '
        'pnlBuildingImage
        '
        Me.pnlBuildingImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBuildingImage.Name = "pnlBuildingImage"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 6)
        Me.Label23.Text = "MWFRS wall pressures (psf)"
        Me.Label23.Name = "Label23"
        '
        'tableMWFRSWall
        '
        Me.tableMWFRSWall.AutoSize = True
        Me.tableMWFRSWall.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableMWFRSWall.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableMWFRSWall.ColumnCount = 8
        Me.tableMWFRSWall.RowCount = 3
        Me.tableMWFRSWall.Location = New System.Drawing.Point(6, 26)
        Me.tableMWFRSWall.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableMWFRSWall.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWall.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWall.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWall.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWall.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWall.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWall.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWall.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSWall.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSWall.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSWall.Name = "tableMWFRSWall"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label24.Text = ""
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label25.Text = "ph net"
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label26.Text = "p0 net"
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label27.Text = "ph windward"
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label28.Text = "p0 windward"
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label29.Text = "Leeward"
        Me.Label29.Name = "Label29"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label30.Text = "Side"
        Me.Label30.Name = "Label30"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label31.Text = "Internal"
        Me.Label31.Name = "Label31"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label32.Text = "Longitudinal"
        Me.Label32.Name = "Label32"
        '
        'lbl_ph
        '
        Me.lbl_ph.AutoSize = True
        Me.lbl_ph.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph.Text = "0"
        Me.lbl_ph.Name = "lbl_ph"
        '
        'lbl_p0
        '
        Me.lbl_p0.AutoSize = True
        Me.lbl_p0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p0.Text = "0"
        Me.lbl_p0.Name = "lbl_p0"
        '
        'lbl_ph_w
        '
        Me.lbl_ph_w.AutoSize = True
        Me.lbl_ph_w.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_w.Text = "0"
        Me.lbl_ph_w.Name = "lbl_ph_w"
        '
        'lbl_p0_w
        '
        Me.lbl_p0_w.AutoSize = True
        Me.lbl_p0_w.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p0_w.Text = "0"
        Me.lbl_p0_w.Name = "lbl_p0_w"
        '
        'lbl_ph_l
        '
        Me.lbl_ph_l.AutoSize = True
        Me.lbl_ph_l.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_l.Text = "0"
        Me.lbl_ph_l.Name = "lbl_ph_l"
        '
        'lbl_ph_s
        '
        Me.lbl_ph_s.AutoSize = True
        Me.lbl_ph_s.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_s.Text = "0"
        Me.lbl_ph_s.Name = "lbl_ph_s"
        '
        'lbl_Internal
        '
        Me.lbl_Internal.AutoSize = True
        Me.lbl_Internal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_Internal.Text = "0"
        Me.lbl_Internal.Name = "lbl_Internal"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label33.Text = "Transverse"
        Me.Label33.Name = "Label33"
        '
        'lbl_ph2
        '
        Me.lbl_ph2.AutoSize = True
        Me.lbl_ph2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph2.Text = "0"
        Me.lbl_ph2.Name = "lbl_ph2"
        '
        'lbl_p02
        '
        Me.lbl_p02.AutoSize = True
        Me.lbl_p02.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p02.Text = "0"
        Me.lbl_p02.Name = "lbl_p02"
        '
        'lbl_ph_w2
        '
        Me.lbl_ph_w2.AutoSize = True
        Me.lbl_ph_w2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_w2.Text = "0"
        Me.lbl_ph_w2.Name = "lbl_ph_w2"
        '
        'lbl_p0_w2
        '
        Me.lbl_p0_w2.AutoSize = True
        Me.lbl_p0_w2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p0_w2.Text = "0"
        Me.lbl_p0_w2.Name = "lbl_p0_w2"
        '
        'lbl_ph_l2
        '
        Me.lbl_ph_l2.AutoSize = True
        Me.lbl_ph_l2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_l2.Text = "0"
        Me.lbl_ph_l2.Name = "lbl_ph_l2"
        '
        'lbl_ph_s2
        '
        Me.lbl_ph_s2.AutoSize = True
        Me.lbl_ph_s2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_s2.Text = "0"
        Me.lbl_ph_s2.Name = "lbl_ph_s2"
        '
        'lbl_Internal2
        '
        Me.lbl_Internal2.AutoSize = True
        Me.lbl_Internal2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_Internal2.Text = "0"
        Me.lbl_Internal2.Name = "lbl_Internal2"
        '
        'tableMWFRSWallwtht
        '
        Me.tableMWFRSWallwtht.AutoSize = True
        Me.tableMWFRSWallwtht.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableMWFRSWallwtht.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableMWFRSWallwtht.ColumnCount = 7
        Me.tableMWFRSWallwtht.RowCount = 3
        Me.tableMWFRSWallwtht.Location = New System.Drawing.Point(6, 26)
        Me.tableMWFRSWallwtht.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableMWFRSWallwtht.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWallwtht.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWallwtht.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWallwtht.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWallwtht.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWallwtht.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSWallwtht.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSWallwtht.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSWallwtht.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSWallwtht.Visible = False
        Me.tableMWFRSWallwtht.Name = "tableMWFRSWallwtht"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label34.Text = ""
        Me.Label34.Name = "Label34"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label35.Text = "ph net"
        Me.Label35.Name = "Label35"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label36.Text = "p0 net"
        Me.Label36.Name = "Label36"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label37.Text = "ph windward"
        Me.Label37.Name = "Label37"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label38.Text = "p0 windward"
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label39.Text = "Leeward"
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label40.Text = "Side"
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label41.Text = "Longitudinal"
        Me.Label41.Name = "Label41"
        '
        'lbl_ph_wtht
        '
        Me.lbl_ph_wtht.AutoSize = True
        Me.lbl_ph_wtht.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_wtht.Text = "0"
        Me.lbl_ph_wtht.Name = "lbl_ph_wtht"
        '
        'lbl_p0_wtht
        '
        Me.lbl_p0_wtht.AutoSize = True
        Me.lbl_p0_wtht.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p0_wtht.Text = "0"
        Me.lbl_p0_wtht.Name = "lbl_p0_wtht"
        '
        'lbl_ph_w_wtht
        '
        Me.lbl_ph_w_wtht.AutoSize = True
        Me.lbl_ph_w_wtht.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_w_wtht.Text = "0"
        Me.lbl_ph_w_wtht.Name = "lbl_ph_w_wtht"
        '
        'lbl_p0_w_wtht
        '
        Me.lbl_p0_w_wtht.AutoSize = True
        Me.lbl_p0_w_wtht.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p0_w_wtht.Text = "0"
        Me.lbl_p0_w_wtht.Name = "lbl_p0_w_wtht"
        '
        'lbl_ph_l_wtht
        '
        Me.lbl_ph_l_wtht.AutoSize = True
        Me.lbl_ph_l_wtht.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_l_wtht.Text = "0"
        Me.lbl_ph_l_wtht.Name = "lbl_ph_l_wtht"
        '
        'lbl_ph_s_wtht
        '
        Me.lbl_ph_s_wtht.AutoSize = True
        Me.lbl_ph_s_wtht.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_s_wtht.Text = "0"
        Me.lbl_ph_s_wtht.Name = "lbl_ph_s_wtht"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label42.Text = "Transverse"
        Me.Label42.Name = "Label42"
        '
        'lbl_ph_wtht2
        '
        Me.lbl_ph_wtht2.AutoSize = True
        Me.lbl_ph_wtht2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_wtht2.Text = "0"
        Me.lbl_ph_wtht2.Name = "lbl_ph_wtht2"
        '
        'lbl_p0_wtht2
        '
        Me.lbl_p0_wtht2.AutoSize = True
        Me.lbl_p0_wtht2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p0_wtht2.Text = "0"
        Me.lbl_p0_wtht2.Name = "lbl_p0_wtht2"
        '
        'lbl_ph_w_wtht2
        '
        Me.lbl_ph_w_wtht2.AutoSize = True
        Me.lbl_ph_w_wtht2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_w_wtht2.Text = "0"
        Me.lbl_ph_w_wtht2.Name = "lbl_ph_w_wtht2"
        '
        'lbl_p0_w_wtht2
        '
        Me.lbl_p0_w_wtht2.AutoSize = True
        Me.lbl_p0_w_wtht2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p0_w_wtht2.Text = "0"
        Me.lbl_p0_w_wtht2.Name = "lbl_p0_w_wtht2"
        '
        'lbl_ph_l_wtht2
        '
        Me.lbl_ph_l_wtht2.AutoSize = True
        Me.lbl_ph_l_wtht2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_l_wtht2.Text = "0"
        Me.lbl_ph_l_wtht2.Name = "lbl_ph_l_wtht2"
        '
        'lbl_ph_s_wtht2
        '
        Me.lbl_ph_s_wtht2.AutoSize = True
        Me.lbl_ph_s_wtht2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_ph_s_wtht2.Text = "0"
        Me.lbl_ph_s_wtht2.Name = "lbl_ph_s_wtht2"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 108)
        Me.Label43.Text = "Kzt walls:"
        Me.Label43.Name = "Label43"
        '
        'lblKzt_walls
        '
        Me.lblKzt_walls.AutoSize = True
        Me.lblKzt_walls.Location = New System.Drawing.Point(80, 108)
        Me.lblKzt_walls.Text = "0"
        Me.lblKzt_walls.Name = "lblKzt_walls"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 136)
        Me.Label44.Text = "MWFRS roof pressures (psf)"
        Me.Label44.Name = "Label44"
        '
        'tableMWFRSRoof
        '
        Me.tableMWFRSRoof.AutoSize = True
        Me.tableMWFRSRoof.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableMWFRSRoof.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableMWFRSRoof.ColumnCount = 6
        Me.tableMWFRSRoof.RowCount = 3
        Me.tableMWFRSRoof.Location = New System.Drawing.Point(6, 156)
        Me.tableMWFRSRoof.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableMWFRSRoof.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSRoof.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSRoof.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSRoof.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSRoof.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSRoof.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSRoof.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSRoof.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSRoof.Name = "tableMWFRSRoof"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label45.Text = ""
        Me.Label45.Name = "Label45"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label46.Text = "Zone 1"
        Me.Label46.Name = "Label46"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label47.Text = "Zone 2"
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label48.Text = "Zone 3"
        Me.Label48.Name = "Label48"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label50.Text = "Zone 4"
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label51.Text = "Zone 5"
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label52.Text = "Load case 1"
        Me.Label52.Name = "Label52"
        '
        'lblLC1_z1
        '
        Me.lblLC1_z1.AutoSize = True
        Me.lblLC1_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC1_z1.Text = "0"
        Me.lblLC1_z1.Name = "lblLC1_z1"
        '
        'lblLC1_z2
        '
        Me.lblLC1_z2.AutoSize = True
        Me.lblLC1_z2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC1_z2.Text = "0"
        Me.lblLC1_z2.Name = "lblLC1_z2"
        '
        'lblLC1_z3
        '
        Me.lblLC1_z3.AutoSize = True
        Me.lblLC1_z3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC1_z3.Text = "0"
        Me.lblLC1_z3.Name = "lblLC1_z3"
        '
        'lblLC1_z4
        '
        Me.lblLC1_z4.AutoSize = True
        Me.lblLC1_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC1_z4.Text = "0"
        Me.lblLC1_z4.Name = "lblLC1_z4"
        '
        'lblLC1_z5
        '
        Me.lblLC1_z5.AutoSize = True
        Me.lblLC1_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC1_z5.Text = "0"
        Me.lblLC1_z5.Name = "lblLC1_z5"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label53.Text = "Load case 2"
        Me.Label53.Name = "Label53"
        '
        'lblLC2_z1
        '
        Me.lblLC2_z1.AutoSize = True
        Me.lblLC2_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC2_z1.Text = "0"
        Me.lblLC2_z1.Name = "lblLC2_z1"
        '
        'lblLC2_z2
        '
        Me.lblLC2_z2.AutoSize = True
        Me.lblLC2_z2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC2_z2.Text = "0"
        Me.lblLC2_z2.Name = "lblLC2_z2"
        '
        'lblLC2_z3
        '
        Me.lblLC2_z3.AutoSize = True
        Me.lblLC2_z3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC2_z3.Text = "0"
        Me.lblLC2_z3.Name = "lblLC2_z3"
        '
        'lblLC2_z4
        '
        Me.lblLC2_z4.AutoSize = True
        Me.lblLC2_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC2_z4.Text = "0"
        Me.lblLC2_z4.Name = "lblLC2_z4"
        '
        'lblLC2_z5
        '
        Me.lblLC2_z5.AutoSize = True
        Me.lblLC2_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLC2_z5.Text = "0"
        Me.lblLC2_z5.Name = "lblLC2_z5"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 238)
        Me.Label54.Text = "Kzt roof:"
        Me.Label54.Name = "Label54"
        '
        'lblKzt_roofs
        '
        Me.lblKzt_roofs.AutoSize = True
        Me.lblKzt_roofs.Location = New System.Drawing.Point(80, 238)
        Me.lblKzt_roofs.Text = "0"
        Me.lblKzt_roofs.Name = "lblKzt_roofs"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(160, 238)
        Me.Label55.Text = "Exposure adjustment factor:"
        Me.Label55.Name = "Label55"
        '
        'lblEAF_MWFRS_Roof
        '
        Me.lblEAF_MWFRS_Roof.AutoSize = True
        Me.lblEAF_MWFRS_Roof.Location = New System.Drawing.Point(340, 238)
        Me.lblEAF_MWFRS_Roof.Text = "0"
        Me.lblEAF_MWFRS_Roof.Name = "lblEAF_MWFRS_Roof"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 266)
        Me.Label56.Text = "MWFRS parapet pressures (psf)"
        Me.Label56.Name = "Label56"
        '
        'tableMWFRSParapet
        '
        Me.tableMWFRSParapet.AutoSize = True
        Me.tableMWFRSParapet.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableMWFRSParapet.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableMWFRSParapet.ColumnCount = 4
        Me.tableMWFRSParapet.RowCount = 2
        Me.tableMWFRSParapet.Location = New System.Drawing.Point(6, 286)
        Me.tableMWFRSParapet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableMWFRSParapet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSParapet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSParapet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableMWFRSParapet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSParapet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableMWFRSParapet.Name = "tableMWFRSParapet"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label57.Text = "L/B"
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label58.Text = "Total"
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label59.Text = "Windward"
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label60.Text = "Leeward"
        Me.Label60.Name = "Label60"
        '
        'lbl_LB_p
        '
        Me.lbl_LB_p.AutoSize = True
        Me.lbl_LB_p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_LB_p.Text = "0"
        Me.lbl_LB_p.Name = "lbl_LB_p"
        '
        'lbl_p_p
        '
        Me.lbl_p_p.AutoSize = True
        Me.lbl_p_p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p_p.Text = "0"
        Me.lbl_p_p.Name = "lbl_p_p"
        '
        'lbl_p_pw
        '
        Me.lbl_p_pw.AutoSize = True
        Me.lbl_p_pw.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p_pw.Text = "0"
        Me.lbl_p_pw.Name = "lbl_p_pw"
        '
        'lbl_p_pl
        '
        Me.lbl_p_pl.AutoSize = True
        Me.lbl_p_pl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_p_pl.Text = "0"
        Me.lbl_p_pl.Name = "lbl_p_pl"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 344)
        Me.Label61.Text = "Kzt parapet:"
        Me.Label61.Name = "Label61"
        '
        'lblKzt_parapets
        '
        Me.lblKzt_parapets.AutoSize = True
        Me.lblKzt_parapets.Location = New System.Drawing.Point(90, 344)
        Me.lblKzt_parapets.Text = "0"
        Me.lblKzt_parapets.Name = "lblKzt_parapets"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 372)
        Me.Label62.Text = "MWFRS overhang pressures (psf)"
        Me.Label62.Name = "Label62"
        '
        'rtbOvh_L
        '
        Me.rtbOvh_L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbOvh_L.Location = New System.Drawing.Point(6, 394)
        Me.rtbOvh_L.ReadOnly = True
        Me.rtbOvh_L.Size = New System.Drawing.Size(260, 20)
        Me.rtbOvh_L.Text = "Overhang along length L (Zone 1):"
        Me.rtbOvh_L.Name = "rtbOvh_L"
        '
        'lblp_ovh_1
        '
        Me.lblp_ovh_1.AutoSize = True
        Me.lblp_ovh_1.Location = New System.Drawing.Point(270, 394)
        Me.lblp_ovh_1.Text = "0"
        Me.lblp_ovh_1.Name = "lblp_ovh_1"
        '
        'rtbOvh_B
        '
        Me.rtbOvh_B.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbOvh_B.Location = New System.Drawing.Point(6, 418)
        Me.rtbOvh_B.ReadOnly = True
        Me.rtbOvh_B.Size = New System.Drawing.Size(260, 20)
        Me.rtbOvh_B.Text = "Overhang along width B (Zone 3):"
        Me.rtbOvh_B.Name = "rtbOvh_B"
        '
        'lblp_ovh_3
        '
        Me.lblp_ovh_3.AutoSize = True
        Me.lblp_ovh_3.Location = New System.Drawing.Point(270, 418)
        Me.lblp_ovh_3.Text = "0"
        Me.lblp_ovh_3.Name = "lblp_ovh_3"
        '
        'BtnMultiLevelResults
        '
        Me.BtnMultiLevelResults.Location = New System.Drawing.Point(6, 448)
        Me.BtnMultiLevelResults.Size = New System.Drawing.Size(200, 26)
        Me.BtnMultiLevelResults.Text = "Floor pressures and forces"
        Me.BtnMultiLevelResults.UseVisualStyleBackColor = True
        Me.BtnMultiLevelResults.Name = "BtnMultiLevelResults"
        '
        'pnlMWFRSImage
        '
        Me.pnlMWFRSImage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMWFRSImage.Location = New System.Drawing.Point(6, 480)
        Me.pnlMWFRSImage.Size = New System.Drawing.Size(1030, 360)
        Me.pnlMWFRSImage.Name = "pnlMWFRSImage"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 6)
        Me.Label63.Text = "C&&C roof and wall pressures (psf)"
        Me.Label63.Name = "Label63"
        '
        'tableRoof5_CC
        '
        Me.tableRoof5_CC.AutoSize = True
        Me.tableRoof5_CC.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableRoof5_CC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableRoof5_CC.ColumnCount = 6
        Me.tableRoof5_CC.RowCount = 3
        Me.tableRoof5_CC.Location = New System.Drawing.Point(6, 26)
        Me.tableRoof5_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableRoof5_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof5_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof5_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof5_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof5_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof5_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof5_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof5_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof5_CC.Name = "tableRoof5_CC"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label64.Text = ""
        Me.Label64.Name = "Label64"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label65.Text = "Zone 1"
        Me.Label65.Name = "Label65"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label66.Text = "Zone 2"
        Me.Label66.Name = "Label66"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label67.Text = "Zone 3"
        Me.Label67.Name = "Label67"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label68.Text = "Zone 4"
        Me.Label68.Name = "Label68"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label69.Text = "Zone 5"
        Me.Label69.Name = "Label69"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label70.Text = "Case 1"
        Me.Label70.Name = "Label70"
        '
        'lbl_CC_LC1_z1
        '
        Me.lbl_CC_LC1_z1.AutoSize = True
        Me.lbl_CC_LC1_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC1_z1.Text = "0"
        Me.lbl_CC_LC1_z1.Name = "lbl_CC_LC1_z1"
        '
        'lbl_CC_LC1_z2
        '
        Me.lbl_CC_LC1_z2.AutoSize = True
        Me.lbl_CC_LC1_z2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC1_z2.Text = "0"
        Me.lbl_CC_LC1_z2.Name = "lbl_CC_LC1_z2"
        '
        'lbl_CC_LC1_z3
        '
        Me.lbl_CC_LC1_z3.AutoSize = True
        Me.lbl_CC_LC1_z3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC1_z3.Text = "0"
        Me.lbl_CC_LC1_z3.Name = "lbl_CC_LC1_z3"
        '
        'lbl_CC_LC1_z4
        '
        Me.lbl_CC_LC1_z4.AutoSize = True
        Me.lbl_CC_LC1_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC1_z4.Text = "0"
        Me.lbl_CC_LC1_z4.Name = "lbl_CC_LC1_z4"
        '
        'lbl_CC_LC1_z5
        '
        Me.lbl_CC_LC1_z5.AutoSize = True
        Me.lbl_CC_LC1_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC1_z5.Text = "0"
        Me.lbl_CC_LC1_z5.Name = "lbl_CC_LC1_z5"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label71.Text = "Case 2"
        Me.Label71.Name = "Label71"
        '
        'lbl_CC_LC2_z1
        '
        Me.lbl_CC_LC2_z1.AutoSize = True
        Me.lbl_CC_LC2_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC2_z1.Text = "0"
        Me.lbl_CC_LC2_z1.Name = "lbl_CC_LC2_z1"
        '
        'lbl_CC_LC2_z2
        '
        Me.lbl_CC_LC2_z2.AutoSize = True
        Me.lbl_CC_LC2_z2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC2_z2.Text = "0"
        Me.lbl_CC_LC2_z2.Name = "lbl_CC_LC2_z2"
        '
        'lbl_CC_LC2_z3
        '
        Me.lbl_CC_LC2_z3.AutoSize = True
        Me.lbl_CC_LC2_z3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC2_z3.Text = "0"
        Me.lbl_CC_LC2_z3.Name = "lbl_CC_LC2_z3"
        '
        'lbl_CC_LC2_z4
        '
        Me.lbl_CC_LC2_z4.AutoSize = True
        Me.lbl_CC_LC2_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC2_z4.Text = "0"
        Me.lbl_CC_LC2_z4.Name = "lbl_CC_LC2_z4"
        '
        'lbl_CC_LC2_z5
        '
        Me.lbl_CC_LC2_z5.AutoSize = True
        Me.lbl_CC_LC2_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_LC2_z5.Text = "0"
        Me.lbl_CC_LC2_z5.Name = "lbl_CC_LC2_z5"
        '
        'tableRoof6_CCflat
        '
        Me.tableRoof6_CCflat.AutoSize = True
        Me.tableRoof6_CCflat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableRoof6_CCflat.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableRoof6_CCflat.ColumnCount = 7
        Me.tableRoof6_CCflat.RowCount = 3
        Me.tableRoof6_CCflat.Location = New System.Drawing.Point(6, 26)
        Me.tableRoof6_CCflat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableRoof6_CCflat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCflat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCflat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCflat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCflat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCflat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCflat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof6_CCflat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof6_CCflat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof6_CCflat.Visible = False
        Me.tableRoof6_CCflat.Name = "tableRoof6_CCflat"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label72.Text = ""
        Me.Label72.Name = "Label72"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label73.Text = "Zone 1"
        Me.Label73.Name = "Label73"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label74.Text = "Zone 1'"
        Me.Label74.Name = "Label74"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label75.Text = "Zone 2"
        Me.Label75.Name = "Label75"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label76.Text = "Zone 3"
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label77.Text = "Zone 4"
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label78.Text = "Zone 5"
        Me.Label78.Name = "Label78"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label79.Text = "Case 1"
        Me.Label79.Name = "Label79"
        '
        'lbl_CC6f_LC1_z1
        '
        Me.lbl_CC6f_LC1_z1.AutoSize = True
        Me.lbl_CC6f_LC1_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC1_z1.Text = "0"
        Me.lbl_CC6f_LC1_z1.Name = "lbl_CC6f_LC1_z1"
        '
        'lbl_CC6f_LC1_z1p
        '
        Me.lbl_CC6f_LC1_z1p.AutoSize = True
        Me.lbl_CC6f_LC1_z1p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC1_z1p.Text = "0"
        Me.lbl_CC6f_LC1_z1p.Name = "lbl_CC6f_LC1_z1p"
        '
        'lbl_CC6f_LC1_z2
        '
        Me.lbl_CC6f_LC1_z2.AutoSize = True
        Me.lbl_CC6f_LC1_z2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC1_z2.Text = "0"
        Me.lbl_CC6f_LC1_z2.Name = "lbl_CC6f_LC1_z2"
        '
        'lbl_CC6f_LC1_z3
        '
        Me.lbl_CC6f_LC1_z3.AutoSize = True
        Me.lbl_CC6f_LC1_z3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC1_z3.Text = "0"
        Me.lbl_CC6f_LC1_z3.Name = "lbl_CC6f_LC1_z3"
        '
        'lbl_CC6f_LC1_z4
        '
        Me.lbl_CC6f_LC1_z4.AutoSize = True
        Me.lbl_CC6f_LC1_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC1_z4.Text = "0"
        Me.lbl_CC6f_LC1_z4.Name = "lbl_CC6f_LC1_z4"
        '
        'lbl_CC6f_LC1_z5
        '
        Me.lbl_CC6f_LC1_z5.AutoSize = True
        Me.lbl_CC6f_LC1_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC1_z5.Text = "0"
        Me.lbl_CC6f_LC1_z5.Name = "lbl_CC6f_LC1_z5"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label80.Text = "Case 2"
        Me.Label80.Name = "Label80"
        '
        'lbl_CC6f_LC2_z1
        '
        Me.lbl_CC6f_LC2_z1.AutoSize = True
        Me.lbl_CC6f_LC2_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC2_z1.Text = "0"
        Me.lbl_CC6f_LC2_z1.Name = "lbl_CC6f_LC2_z1"
        '
        'lbl_CC6f_LC2_z1p
        '
        Me.lbl_CC6f_LC2_z1p.AutoSize = True
        Me.lbl_CC6f_LC2_z1p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC2_z1p.Text = "0"
        Me.lbl_CC6f_LC2_z1p.Name = "lbl_CC6f_LC2_z1p"
        '
        'lbl_CC6f_LC2_z2
        '
        Me.lbl_CC6f_LC2_z2.AutoSize = True
        Me.lbl_CC6f_LC2_z2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC2_z2.Text = "0"
        Me.lbl_CC6f_LC2_z2.Name = "lbl_CC6f_LC2_z2"
        '
        'lbl_CC6f_LC2_z3
        '
        Me.lbl_CC6f_LC2_z3.AutoSize = True
        Me.lbl_CC6f_LC2_z3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC2_z3.Text = "0"
        Me.lbl_CC6f_LC2_z3.Name = "lbl_CC6f_LC2_z3"
        '
        'lbl_CC6f_LC2_z4
        '
        Me.lbl_CC6f_LC2_z4.AutoSize = True
        Me.lbl_CC6f_LC2_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC2_z4.Text = "0"
        Me.lbl_CC6f_LC2_z4.Name = "lbl_CC6f_LC2_z4"
        '
        'lbl_CC6f_LC2_z5
        '
        Me.lbl_CC6f_LC2_z5.AutoSize = True
        Me.lbl_CC6f_LC2_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6f_LC2_z5.Text = "0"
        Me.lbl_CC6f_LC2_z5.Name = "lbl_CC6f_LC2_z5"
        '
        'tableRoof6_CCHip
        '
        Me.tableRoof6_CCHip.AutoSize = True
        Me.tableRoof6_CCHip.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableRoof6_CCHip.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableRoof6_CCHip.ColumnCount = 7
        Me.tableRoof6_CCHip.RowCount = 3
        Me.tableRoof6_CCHip.Location = New System.Drawing.Point(6, 26)
        Me.tableRoof6_CCHip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableRoof6_CCHip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCHip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCHip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCHip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCHip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCHip.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof6_CCHip.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof6_CCHip.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof6_CCHip.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof6_CCHip.Visible = False
        Me.tableRoof6_CCHip.Name = "tableRoof6_CCHip"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label81.Text = ""
        Me.Label81.Name = "Label81"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label82.Text = "Zone 1"
        Me.Label82.Name = "Label82"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label83.Text = "Zone 2e"
        Me.Label83.Name = "Label83"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label84.Text = "Zone 2r"
        Me.Label84.Name = "Label84"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label85.Text = "Zone 3"
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label86.Text = "Zone 4"
        Me.Label86.Name = "Label86"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label87.Text = "Zone 5"
        Me.Label87.Name = "Label87"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label88.Text = "Case 1"
        Me.Label88.Name = "Label88"
        '
        'lbl_CC6h_LC1_z1
        '
        Me.lbl_CC6h_LC1_z1.AutoSize = True
        Me.lbl_CC6h_LC1_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC1_z1.Text = "0"
        Me.lbl_CC6h_LC1_z1.Name = "lbl_CC6h_LC1_z1"
        '
        'lbl_CC6h_LC1_z2e
        '
        Me.lbl_CC6h_LC1_z2e.AutoSize = True
        Me.lbl_CC6h_LC1_z2e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC1_z2e.Text = "0"
        Me.lbl_CC6h_LC1_z2e.Name = "lbl_CC6h_LC1_z2e"
        '
        'lbl_CC6h_LC1_z2r
        '
        Me.lbl_CC6h_LC1_z2r.AutoSize = True
        Me.lbl_CC6h_LC1_z2r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC1_z2r.Text = "0"
        Me.lbl_CC6h_LC1_z2r.Name = "lbl_CC6h_LC1_z2r"
        '
        'lbl_CC6h_LC1_z3
        '
        Me.lbl_CC6h_LC1_z3.AutoSize = True
        Me.lbl_CC6h_LC1_z3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC1_z3.Text = "0"
        Me.lbl_CC6h_LC1_z3.Name = "lbl_CC6h_LC1_z3"
        '
        'lbl_CC6h_LC1_z4
        '
        Me.lbl_CC6h_LC1_z4.AutoSize = True
        Me.lbl_CC6h_LC1_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC1_z4.Text = "0"
        Me.lbl_CC6h_LC1_z4.Name = "lbl_CC6h_LC1_z4"
        '
        'lbl_CC6h_LC1_z5
        '
        Me.lbl_CC6h_LC1_z5.AutoSize = True
        Me.lbl_CC6h_LC1_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC1_z5.Text = "0"
        Me.lbl_CC6h_LC1_z5.Name = "lbl_CC6h_LC1_z5"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label89.Text = "Case 2"
        Me.Label89.Name = "Label89"
        '
        'lbl_CC6h_LC2_z1
        '
        Me.lbl_CC6h_LC2_z1.AutoSize = True
        Me.lbl_CC6h_LC2_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC2_z1.Text = "0"
        Me.lbl_CC6h_LC2_z1.Name = "lbl_CC6h_LC2_z1"
        '
        'lbl_CC6h_LC2_z2e
        '
        Me.lbl_CC6h_LC2_z2e.AutoSize = True
        Me.lbl_CC6h_LC2_z2e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC2_z2e.Text = "0"
        Me.lbl_CC6h_LC2_z2e.Name = "lbl_CC6h_LC2_z2e"
        '
        'lbl_CC6h_LC2_z2r
        '
        Me.lbl_CC6h_LC2_z2r.AutoSize = True
        Me.lbl_CC6h_LC2_z2r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC2_z2r.Text = "0"
        Me.lbl_CC6h_LC2_z2r.Name = "lbl_CC6h_LC2_z2r"
        '
        'lbl_CC6h_LC2_z3
        '
        Me.lbl_CC6h_LC2_z3.AutoSize = True
        Me.lbl_CC6h_LC2_z3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC2_z3.Text = "0"
        Me.lbl_CC6h_LC2_z3.Name = "lbl_CC6h_LC2_z3"
        '
        'lbl_CC6h_LC2_z4
        '
        Me.lbl_CC6h_LC2_z4.AutoSize = True
        Me.lbl_CC6h_LC2_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC2_z4.Text = "0"
        Me.lbl_CC6h_LC2_z4.Name = "lbl_CC6h_LC2_z4"
        '
        'lbl_CC6h_LC2_z5
        '
        Me.lbl_CC6h_LC2_z5.AutoSize = True
        Me.lbl_CC6h_LC2_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC6h_LC2_z5.Text = "0"
        Me.lbl_CC6h_LC2_z5.Name = "lbl_CC6h_LC2_z5"
        '
        'tableRoof8_CC
        '
        Me.tableRoof8_CC.AutoSize = True
        Me.tableRoof8_CC.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableRoof8_CC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableRoof8_CC.ColumnCount = 9
        Me.tableRoof8_CC.RowCount = 3
        Me.tableRoof8_CC.Location = New System.Drawing.Point(6, 26)
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof8_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof8_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof8_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof8_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof8_CC.Visible = False
        Me.tableRoof8_CC.Name = "tableRoof8_CC"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label90.Text = ""
        Me.Label90.Name = "Label90"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label91.Text = "Zone 1"
        Me.Label91.Name = "Label91"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label92.Text = "Zone 2e"
        Me.Label92.Name = "Label92"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label93.Text = "Zone 2n"
        Me.Label93.Name = "Label93"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label94.Text = "Zone 2r"
        Me.Label94.Name = "Label94"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label95.Text = "Zone 3e"
        Me.Label95.Name = "Label95"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label96.Text = "Zone 3r"
        Me.Label96.Name = "Label96"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label97.Text = "Zone 4"
        Me.Label97.Name = "Label97"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label98.Text = "Zone 5"
        Me.Label98.Name = "Label98"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label99.Text = "Case 1"
        Me.Label99.Name = "Label99"
        '
        'lbl_CC8_LC1_z1
        '
        Me.lbl_CC8_LC1_z1.AutoSize = True
        Me.lbl_CC8_LC1_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC1_z1.Text = "0"
        Me.lbl_CC8_LC1_z1.Name = "lbl_CC8_LC1_z1"
        '
        'lbl_CC8_LC1_z2e
        '
        Me.lbl_CC8_LC1_z2e.AutoSize = True
        Me.lbl_CC8_LC1_z2e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC1_z2e.Text = "0"
        Me.lbl_CC8_LC1_z2e.Name = "lbl_CC8_LC1_z2e"
        '
        'lbl_CC8_LC1_z2n
        '
        Me.lbl_CC8_LC1_z2n.AutoSize = True
        Me.lbl_CC8_LC1_z2n.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC1_z2n.Text = "0"
        Me.lbl_CC8_LC1_z2n.Name = "lbl_CC8_LC1_z2n"
        '
        'lbl_CC8_LC1_z2r
        '
        Me.lbl_CC8_LC1_z2r.AutoSize = True
        Me.lbl_CC8_LC1_z2r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC1_z2r.Text = "0"
        Me.lbl_CC8_LC1_z2r.Name = "lbl_CC8_LC1_z2r"
        '
        'lbl_CC8_LC1_z3e
        '
        Me.lbl_CC8_LC1_z3e.AutoSize = True
        Me.lbl_CC8_LC1_z3e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC1_z3e.Text = "0"
        Me.lbl_CC8_LC1_z3e.Name = "lbl_CC8_LC1_z3e"
        '
        'lbl_CC8_LC1_z3r
        '
        Me.lbl_CC8_LC1_z3r.AutoSize = True
        Me.lbl_CC8_LC1_z3r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC1_z3r.Text = "0"
        Me.lbl_CC8_LC1_z3r.Name = "lbl_CC8_LC1_z3r"
        '
        'lbl_CC8_LC1_z4
        '
        Me.lbl_CC8_LC1_z4.AutoSize = True
        Me.lbl_CC8_LC1_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC1_z4.Text = "0"
        Me.lbl_CC8_LC1_z4.Name = "lbl_CC8_LC1_z4"
        '
        'lbl_CC8_LC1_z5
        '
        Me.lbl_CC8_LC1_z5.AutoSize = True
        Me.lbl_CC8_LC1_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC1_z5.Text = "0"
        Me.lbl_CC8_LC1_z5.Name = "lbl_CC8_LC1_z5"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label100.Text = "Case 2"
        Me.Label100.Name = "Label100"
        '
        'lbl_CC8_LC2_z1
        '
        Me.lbl_CC8_LC2_z1.AutoSize = True
        Me.lbl_CC8_LC2_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC2_z1.Text = "0"
        Me.lbl_CC8_LC2_z1.Name = "lbl_CC8_LC2_z1"
        '
        'lbl_CC8_LC2_z2e
        '
        Me.lbl_CC8_LC2_z2e.AutoSize = True
        Me.lbl_CC8_LC2_z2e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC2_z2e.Text = "0"
        Me.lbl_CC8_LC2_z2e.Name = "lbl_CC8_LC2_z2e"
        '
        'lbl_CC8_LC2_z2n
        '
        Me.lbl_CC8_LC2_z2n.AutoSize = True
        Me.lbl_CC8_LC2_z2n.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC2_z2n.Text = "0"
        Me.lbl_CC8_LC2_z2n.Name = "lbl_CC8_LC2_z2n"
        '
        'lbl_CC8_LC2_z2r
        '
        Me.lbl_CC8_LC2_z2r.AutoSize = True
        Me.lbl_CC8_LC2_z2r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC2_z2r.Text = "0"
        Me.lbl_CC8_LC2_z2r.Name = "lbl_CC8_LC2_z2r"
        '
        'lbl_CC8_LC2_z3e
        '
        Me.lbl_CC8_LC2_z3e.AutoSize = True
        Me.lbl_CC8_LC2_z3e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC2_z3e.Text = "0"
        Me.lbl_CC8_LC2_z3e.Name = "lbl_CC8_LC2_z3e"
        '
        'lbl_CC8_LC2_z3r
        '
        Me.lbl_CC8_LC2_z3r.AutoSize = True
        Me.lbl_CC8_LC2_z3r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC2_z3r.Text = "0"
        Me.lbl_CC8_LC2_z3r.Name = "lbl_CC8_LC2_z3r"
        '
        'lbl_CC8_LC2_z4
        '
        Me.lbl_CC8_LC2_z4.AutoSize = True
        Me.lbl_CC8_LC2_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC2_z4.Text = "0"
        Me.lbl_CC8_LC2_z4.Name = "lbl_CC8_LC2_z4"
        '
        'lbl_CC8_LC2_z5
        '
        Me.lbl_CC8_LC2_z5.AutoSize = True
        Me.lbl_CC8_LC2_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC8_LC2_z5.Text = "0"
        Me.lbl_CC8_LC2_z5.Name = "lbl_CC8_LC2_z5"
        '
        'tableRoof9_CCGable
        '
        Me.tableRoof9_CCGable.AutoSize = True
        Me.tableRoof9_CCGable.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableRoof9_CCGable.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableRoof9_CCGable.ColumnCount = 7
        Me.tableRoof9_CCGable.RowCount = 3
        Me.tableRoof9_CCGable.Location = New System.Drawing.Point(6, 26)
        Me.tableRoof9_CCGable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableRoof9_CCGable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCGable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCGable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCGable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCGable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCGable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCGable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof9_CCGable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof9_CCGable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof9_CCGable.Visible = False
        Me.tableRoof9_CCGable.Name = "tableRoof9_CCGable"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label101.Text = ""
        Me.Label101.Name = "Label101"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label102.Text = "Zone 1"
        Me.Label102.Name = "Label102"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label103.Text = "Zone 2e"
        Me.Label103.Name = "Label103"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label104.Text = "Zone 2n"
        Me.Label104.Name = "Label104"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label105.Text = "Zone 2r"
        Me.Label105.Name = "Label105"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label106.Text = "Zone 3e"
        Me.Label106.Name = "Label106"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label107.Text = "Zone 3r"
        Me.Label107.Name = "Label107"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label108.Text = "Case 1"
        Me.Label108.Name = "Label108"
        '
        'lbl_CC9_LC1_z1
        '
        Me.lbl_CC9_LC1_z1.AutoSize = True
        Me.lbl_CC9_LC1_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z1.Text = "0"
        Me.lbl_CC9_LC1_z1.Name = "lbl_CC9_LC1_z1"
        '
        'lbl_CC9_LC1_z2e
        '
        Me.lbl_CC9_LC1_z2e.AutoSize = True
        Me.lbl_CC9_LC1_z2e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z2e.Text = "0"
        Me.lbl_CC9_LC1_z2e.Name = "lbl_CC9_LC1_z2e"
        '
        'lbl_CC9_LC1_z2n
        '
        Me.lbl_CC9_LC1_z2n.AutoSize = True
        Me.lbl_CC9_LC1_z2n.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z2n.Text = "0"
        Me.lbl_CC9_LC1_z2n.Name = "lbl_CC9_LC1_z2n"
        '
        'lbl_CC9_LC1_z2r
        '
        Me.lbl_CC9_LC1_z2r.AutoSize = True
        Me.lbl_CC9_LC1_z2r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z2r.Text = "0"
        Me.lbl_CC9_LC1_z2r.Name = "lbl_CC9_LC1_z2r"
        '
        'lbl_CC9_LC1_z3e
        '
        Me.lbl_CC9_LC1_z3e.AutoSize = True
        Me.lbl_CC9_LC1_z3e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z3e.Text = "0"
        Me.lbl_CC9_LC1_z3e.Name = "lbl_CC9_LC1_z3e"
        '
        'lbl_CC9_LC1_z3r
        '
        Me.lbl_CC9_LC1_z3r.AutoSize = True
        Me.lbl_CC9_LC1_z3r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z3r.Text = "0"
        Me.lbl_CC9_LC1_z3r.Name = "lbl_CC9_LC1_z3r"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label109.Text = "Case 2"
        Me.Label109.Name = "Label109"
        '
        'lbl_CC9_LC2_z1
        '
        Me.lbl_CC9_LC2_z1.AutoSize = True
        Me.lbl_CC9_LC2_z1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z1.Text = "0"
        Me.lbl_CC9_LC2_z1.Name = "lbl_CC9_LC2_z1"
        '
        'lbl_CC9_LC2_z2e
        '
        Me.lbl_CC9_LC2_z2e.AutoSize = True
        Me.lbl_CC9_LC2_z2e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z2e.Text = "0"
        Me.lbl_CC9_LC2_z2e.Name = "lbl_CC9_LC2_z2e"
        '
        'lbl_CC9_LC2_z2n
        '
        Me.lbl_CC9_LC2_z2n.AutoSize = True
        Me.lbl_CC9_LC2_z2n.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z2n.Text = "0"
        Me.lbl_CC9_LC2_z2n.Name = "lbl_CC9_LC2_z2n"
        '
        'lbl_CC9_LC2_z2r
        '
        Me.lbl_CC9_LC2_z2r.AutoSize = True
        Me.lbl_CC9_LC2_z2r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z2r.Text = "0"
        Me.lbl_CC9_LC2_z2r.Name = "lbl_CC9_LC2_z2r"
        '
        'lbl_CC9_LC2_z3e
        '
        Me.lbl_CC9_LC2_z3e.AutoSize = True
        Me.lbl_CC9_LC2_z3e.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z3e.Text = "0"
        Me.lbl_CC9_LC2_z3e.Name = "lbl_CC9_LC2_z3e"
        '
        'lbl_CC9_LC2_z3r
        '
        Me.lbl_CC9_LC2_z3r.AutoSize = True
        Me.lbl_CC9_LC2_z3r.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z3r.Text = "0"
        Me.lbl_CC9_LC2_z3r.Name = "lbl_CC9_LC2_z3r"
        '
        'tableRoof9_CCFlat
        '
        Me.tableRoof9_CCFlat.AutoSize = True
        Me.tableRoof9_CCFlat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableRoof9_CCFlat.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableRoof9_CCFlat.ColumnCount = 6
        Me.tableRoof9_CCFlat.RowCount = 3
        Me.tableRoof9_CCFlat.Location = New System.Drawing.Point(6, 104)
        Me.tableRoof9_CCFlat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableRoof9_CCFlat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCFlat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCFlat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCFlat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCFlat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableRoof9_CCFlat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof9_CCFlat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof9_CCFlat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableRoof9_CCFlat.Visible = False
        Me.tableRoof9_CCFlat.Name = "tableRoof9_CCFlat"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label110.Text = ""
        Me.Label110.Name = "Label110"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label111.Text = "Zone 1'"
        Me.Label111.Name = "Label111"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label112.Text = "Zone 2'"
        Me.Label112.Name = "Label112"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label113.Text = "Zone 3'"
        Me.Label113.Name = "Label113"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label114.Text = "Zone 4"
        Me.Label114.Name = "Label114"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label115.Text = "Zone 5"
        Me.Label115.Name = "Label115"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label116.Text = "Case 1"
        Me.Label116.Name = "Label116"
        '
        'lbl_CC9_LC1_z1p
        '
        Me.lbl_CC9_LC1_z1p.AutoSize = True
        Me.lbl_CC9_LC1_z1p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z1p.Text = "0"
        Me.lbl_CC9_LC1_z1p.Name = "lbl_CC9_LC1_z1p"
        '
        'lbl_CC9_LC1_z2p
        '
        Me.lbl_CC9_LC1_z2p.AutoSize = True
        Me.lbl_CC9_LC1_z2p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z2p.Text = "0"
        Me.lbl_CC9_LC1_z2p.Name = "lbl_CC9_LC1_z2p"
        '
        'lbl_CC9_LC1_z3p
        '
        Me.lbl_CC9_LC1_z3p.AutoSize = True
        Me.lbl_CC9_LC1_z3p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z3p.Text = "0"
        Me.lbl_CC9_LC1_z3p.Name = "lbl_CC9_LC1_z3p"
        '
        'lbl_CC9_LC1_z4
        '
        Me.lbl_CC9_LC1_z4.AutoSize = True
        Me.lbl_CC9_LC1_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z4.Text = "0"
        Me.lbl_CC9_LC1_z4.Name = "lbl_CC9_LC1_z4"
        '
        'lbl_CC9_LC1_z5
        '
        Me.lbl_CC9_LC1_z5.AutoSize = True
        Me.lbl_CC9_LC1_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC1_z5.Text = "0"
        Me.lbl_CC9_LC1_z5.Name = "lbl_CC9_LC1_z5"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label117.Text = "Case 2"
        Me.Label117.Name = "Label117"
        '
        'lbl_CC9_LC2_z1p
        '
        Me.lbl_CC9_LC2_z1p.AutoSize = True
        Me.lbl_CC9_LC2_z1p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z1p.Text = "0"
        Me.lbl_CC9_LC2_z1p.Name = "lbl_CC9_LC2_z1p"
        '
        'lbl_CC9_LC2_z2p
        '
        Me.lbl_CC9_LC2_z2p.AutoSize = True
        Me.lbl_CC9_LC2_z2p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z2p.Text = "0"
        Me.lbl_CC9_LC2_z2p.Name = "lbl_CC9_LC2_z2p"
        '
        'lbl_CC9_LC2_z3p
        '
        Me.lbl_CC9_LC2_z3p.AutoSize = True
        Me.lbl_CC9_LC2_z3p.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z3p.Text = "0"
        Me.lbl_CC9_LC2_z3p.Name = "lbl_CC9_LC2_z3p"
        '
        'lbl_CC9_LC2_z4
        '
        Me.lbl_CC9_LC2_z4.AutoSize = True
        Me.lbl_CC9_LC2_z4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z4.Text = "0"
        Me.lbl_CC9_LC2_z4.Name = "lbl_CC9_LC2_z4"
        '
        'lbl_CC9_LC2_z5
        '
        Me.lbl_CC9_LC2_z5.AutoSize = True
        Me.lbl_CC9_LC2_z5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC9_LC2_z5.Text = "0"
        Me.lbl_CC9_LC2_z5.Name = "lbl_CC9_LC2_z5"
        '
        'rtb_Kzt_walls1_output_CC
        '
        Me.rtb_Kzt_walls1_output_CC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_Kzt_walls1_output_CC.Location = New System.Drawing.Point(6, 108)
        Me.rtb_Kzt_walls1_output_CC.ReadOnly = True
        Me.rtb_Kzt_walls1_output_CC.Size = New System.Drawing.Size(90, 20)
        Me.rtb_Kzt_walls1_output_CC.Text = "Kzt walls:"
        Me.rtb_Kzt_walls1_output_CC.Name = "rtb_Kzt_walls1_output_CC"
        '
        'rtb_Kzt_roofs1_output_CC
        '
        Me.rtb_Kzt_roofs1_output_CC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_Kzt_roofs1_output_CC.Location = New System.Drawing.Point(6, 132)
        Me.rtb_Kzt_roofs1_output_CC.ReadOnly = True
        Me.rtb_Kzt_roofs1_output_CC.Size = New System.Drawing.Size(90, 20)
        Me.rtb_Kzt_roofs1_output_CC.Text = "Kzt roof:"
        Me.rtb_Kzt_roofs1_output_CC.Name = "rtb_Kzt_roofs1_output_CC"
        '
        'lblKzt_walls1_cc
        '
        Me.lblKzt_walls1_cc.AutoSize = True
        Me.lblKzt_walls1_cc.Location = New System.Drawing.Point(100, 108)
        Me.lblKzt_walls1_cc.Text = "0"
        Me.lblKzt_walls1_cc.Name = "lblKzt_walls1_cc"
        '
        'lblKzt_roofs1_cc
        '
        Me.lblKzt_roofs1_cc.AutoSize = True
        Me.lblKzt_roofs1_cc.Location = New System.Drawing.Point(100, 132)
        Me.lblKzt_roofs1_cc.Text = "0"
        Me.lblKzt_roofs1_cc.Name = "lblKzt_roofs1_cc"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(6, 186)
        Me.Label118.Text = "C&&C parapet pressures (psf)"
        Me.Label118.Name = "Label118"
        '
        'tableParapet_CC
        '
        Me.tableParapet_CC.AutoSize = True
        Me.tableParapet_CC.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableParapet_CC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tableParapet_CC.ColumnCount = 5
        Me.tableParapet_CC.RowCount = 5
        Me.tableParapet_CC.Location = New System.Drawing.Point(6, 206)
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableParapet_CC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableParapet_CC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableParapet_CC.Name = "tableParapet_CC"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label119.Text = "Case A"
        Me.Label119.Name = "Label119"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label120.Text = "Windward"
        Me.Label120.Name = "Label120"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label121.Text = "Leeward"
        Me.Label121.Name = "Label121"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label122.Text = ""
        Me.Label122.Name = "Label122"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label123.Text = "Zone 4"
        Me.Label123.Name = "Label123"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label124.Text = "Zone 5"
        Me.Label124.Name = "Label124"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label21.Text = "Zone 2"
        Me.Label21.Name = "Label21"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label125.Text = "Zone 3"
        Me.Label125.Name = "Label125"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label126.Text = "p (psf)"
        Me.Label126.Name = "Label126"
        '
        'lbl_CC_pr_WA_W4
        '
        Me.lbl_CC_pr_WA_W4.AutoSize = True
        Me.lbl_CC_pr_WA_W4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_pr_WA_W4.Text = "0"
        Me.lbl_CC_pr_WA_W4.Name = "lbl_CC_pr_WA_W4"
        '
        'lbl_CC_pr_WA_W5
        '
        Me.lbl_CC_pr_WA_W5.AutoSize = True
        Me.lbl_CC_pr_WA_W5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_pr_WA_W5.Text = "0"
        Me.lbl_CC_pr_WA_W5.Name = "lbl_CC_pr_WA_W5"
        '
        'lbl_CC_pr_WA_L2
        '
        Me.lbl_CC_pr_WA_L2.AutoSize = True
        Me.lbl_CC_pr_WA_L2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_pr_WA_L2.Text = "0"
        Me.lbl_CC_pr_WA_L2.Name = "lbl_CC_pr_WA_L2"
        '
        'lbl_CC_pr_WA_L3
        '
        Me.lbl_CC_pr_WA_L3.AutoSize = True
        Me.lbl_CC_pr_WA_L3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_pr_WA_L3.Text = "0"
        Me.lbl_CC_pr_WA_L3.Name = "lbl_CC_pr_WA_L3"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label127.Text = "Case B"
        Me.Label127.Name = "Label127"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label128.Text = "Zone 4"
        Me.Label128.Name = "Label128"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label129.Text = "Zone 5"
        Me.Label129.Name = "Label129"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label130.Text = "Zone 4"
        Me.Label130.Name = "Label130"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label131.Text = "Zone 5"
        Me.Label131.Name = "Label131"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label132.Text = "p (psf)"
        Me.Label132.Name = "Label132"
        '
        'lbl_CC_pr_WB_W4
        '
        Me.lbl_CC_pr_WB_W4.AutoSize = True
        Me.lbl_CC_pr_WB_W4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_pr_WB_W4.Text = "0"
        Me.lbl_CC_pr_WB_W4.Name = "lbl_CC_pr_WB_W4"
        '
        'lbl_CC_pr_WB_W5
        '
        Me.lbl_CC_pr_WB_W5.AutoSize = True
        Me.lbl_CC_pr_WB_W5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_pr_WB_W5.Text = "0"
        Me.lbl_CC_pr_WB_W5.Name = "lbl_CC_pr_WB_W5"
        '
        'lbl_CC_pr_WB_L4
        '
        Me.lbl_CC_pr_WB_L4.AutoSize = True
        Me.lbl_CC_pr_WB_L4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_pr_WB_L4.Text = "0"
        Me.lbl_CC_pr_WB_L4.Name = "lbl_CC_pr_WB_L4"
        '
        'lbl_CC_pr_WB_L5
        '
        Me.lbl_CC_pr_WB_L5.AutoSize = True
        Me.lbl_CC_pr_WB_L5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_CC_pr_WB_L5.Text = "0"
        Me.lbl_CC_pr_WB_L5.Name = "lbl_CC_pr_WB_L5"
        '
        'BtnParapetPrCC
        '
        Me.BtnParapetPrCC.Location = New System.Drawing.Point(6, 206)
        Me.BtnParapetPrCC.Size = New System.Drawing.Size(200, 26)
        Me.BtnParapetPrCC.Text = "Parapet C&&C pressures"
        Me.BtnParapetPrCC.UseVisualStyleBackColor = True
        Me.BtnParapetPrCC.Visible = False
        Me.BtnParapetPrCC.Name = "BtnParapetPrCC"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(6, 336)
        Me.Label133.Text = "Kzt parapet:"
        Me.Label133.Name = "Label133"
        '
        'lblKzt_parapet_roof_CC
        '
        Me.lblKzt_parapet_roof_CC.AutoSize = True
        Me.lblKzt_parapet_roof_CC.Location = New System.Drawing.Point(90, 336)
        Me.lblKzt_parapet_roof_CC.Text = "0"
        Me.lblKzt_parapet_roof_CC.Name = "lblKzt_parapet_roof_CC"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(460, 186)
        Me.Label134.Text = "C&&C overhang pressures (psf)"
        Me.Label134.Name = "Label134"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(460, 206)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label135.Text = ""
        Me.Label135.Name = "Label135"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label49.Text = "Zone 2"
        Me.Label49.Name = "Label49"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label136.Text = "Zone 3"
        Me.Label136.Name = "Label136"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label137.Text = "Zone 4"
        Me.Label137.Name = "Label137"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label138.Text = "Zone 5"
        Me.Label138.Name = "Label138"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label139.Text = "Negative"
        Me.Label139.Name = "Label139"
        '
        'lblp_ovh_2_CC
        '
        Me.lblp_ovh_2_CC.AutoSize = True
        Me.lblp_ovh_2_CC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblp_ovh_2_CC.Text = "0"
        Me.lblp_ovh_2_CC.Name = "lblp_ovh_2_CC"
        '
        'lblp_ovh_3_CC
        '
        Me.lblp_ovh_3_CC.AutoSize = True
        Me.lblp_ovh_3_CC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblp_ovh_3_CC.Text = "0"
        Me.lblp_ovh_3_CC.Name = "lblp_ovh_3_CC"
        '
        'lblp_s_4_CC
        '
        Me.lblp_s_4_CC.AutoSize = True
        Me.lblp_s_4_CC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblp_s_4_CC.Text = "0"
        Me.lblp_s_4_CC.Name = "lblp_s_4_CC"
        '
        'lblp_s_5_CC
        '
        Me.lblp_s_5_CC.AutoSize = True
        Me.lblp_s_5_CC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblp_s_5_CC.Text = "0"
        Me.lblp_s_5_CC.Name = "lblp_s_5_CC"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label140.Text = "Positive"
        Me.Label140.Name = "Label140"
        '
        'lblp_ovh_2_CC_pos
        '
        Me.lblp_ovh_2_CC_pos.AutoSize = True
        Me.lblp_ovh_2_CC_pos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblp_ovh_2_CC_pos.Text = "0"
        Me.lblp_ovh_2_CC_pos.Name = "lblp_ovh_2_CC_pos"
        '
        'lblp_ovh_3_CC_pos
        '
        Me.lblp_ovh_3_CC_pos.AutoSize = True
        Me.lblp_ovh_3_CC_pos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblp_ovh_3_CC_pos.Text = "0"
        Me.lblp_ovh_3_CC_pos.Name = "lblp_ovh_3_CC_pos"
        '
        'lblp_s_4_CC_pos
        '
        Me.lblp_s_4_CC_pos.AutoSize = True
        Me.lblp_s_4_CC_pos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblp_s_4_CC_pos.Text = "0"
        Me.lblp_s_4_CC_pos.Name = "lblp_s_4_CC_pos"
        '
        'lblp_s_5_CC_pos
        '
        Me.lblp_s_5_CC_pos.AutoSize = True
        Me.lblp_s_5_CC_pos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblp_s_5_CC_pos.Text = "0"
        Me.lblp_s_5_CC_pos.Name = "lblp_s_5_CC_pos"
        '
        'BtnOverhangPrCC
        '
        Me.BtnOverhangPrCC.Location = New System.Drawing.Point(460, 206)
        Me.BtnOverhangPrCC.Size = New System.Drawing.Size(200, 26)
        Me.BtnOverhangPrCC.Text = "Overhang C&&C pressures"
        Me.BtnOverhangPrCC.UseVisualStyleBackColor = True
        Me.BtnOverhangPrCC.Visible = False
        Me.BtnOverhangPrCC.Name = "BtnOverhangPrCC"
        '
        'pnlCCImage
        '
        Me.pnlCCImage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCCImage.Location = New System.Drawing.Point(6, 6)
        Me.pnlCCImage.Size = New System.Drawing.Size(1030, 835)
        Me.pnlCCImage.Name = "pnlCCImage"
        '
        'control hierarchy
        '
        Me.pnlInput.Controls.Add(Me.GrpBxProject)
        Me.GrpBxProject.Controls.Add(Me.Label1)
        Me.GrpBxProject.Controls.Add(Me.TxtBxProjectTitle)
        Me.GrpBxProject.Controls.Add(Me.Label2)
        Me.GrpBxProject.Controls.Add(Me.TxtBxPreparedBy)
        Me.GrpBxProject.Controls.Add(Me.Label3)
        Me.GrpBxProject.Controls.Add(Me.TxtBxCompany)
        Me.GrpBxProject.Controls.Add(Me.Label4)
        Me.GrpBxProject.Controls.Add(Me.TxtBxPhone)
        Me.GrpBxProject.Controls.Add(Me.Label5)
        Me.GrpBxProject.Controls.Add(Me.TxtBxEmail)
        Me.pnlInput.Controls.Add(Me.GrpBxWind)
        Me.GrpBxWind.Controls.Add(Me.Label6)
        Me.GrpBxWind.Controls.Add(Me.CmbBxCode)
        Me.GrpBxWind.Controls.Add(Me.Label7)
        Me.GrpBxWind.Controls.Add(Me.TxtbxV)
        Me.GrpBxWind.Controls.Add(Me.Label8)
        Me.GrpBxWind.Controls.Add(Me.CmbBxExpCat)
        Me.pnlInput.Controls.Add(Me.GrpBxBuilding)
        Me.GrpBxBuilding.Controls.Add(Me.Label9)
        Me.GrpBxBuilding.Controls.Add(Me.Txtbxh)
        Me.GrpBxBuilding.Controls.Add(Me.BtnhCalculator)
        Me.GrpBxBuilding.Controls.Add(Me.Label10)
        Me.GrpBxBuilding.Controls.Add(Me.TxtbxB)
        Me.GrpBxBuilding.Controls.Add(Me.Label11)
        Me.GrpBxBuilding.Controls.Add(Me.TxtbxL)
        Me.GrpBxBuilding.Controls.Add(Me.Label12)
        Me.GrpBxBuilding.Controls.Add(Me.CmbBxRoofType)
        Me.GrpBxBuilding.Controls.Add(Me.Label13)
        Me.GrpBxBuilding.Controls.Add(Me.TxtBxRFAngle)
        Me.GrpBxBuilding.Controls.Add(Me.TxtBxSlopeSideWidth)
        Me.GrpBxBuilding.Controls.Add(Me.ChckBxOverhang)
        Me.GrpBxBuilding.Controls.Add(Me.ChckBxParapetHeight)
        Me.GrpBxBuilding.Controls.Add(Me.TxtBxParapetHeight)
        Me.GrpBxBuilding.Controls.Add(Me.Label14)
        Me.GrpBxBuilding.Controls.Add(Me.TxtBxEWA)
        Me.GrpBxBuilding.Controls.Add(Me.ChckBxMultiLevel)
        Me.GrpBxBuilding.Controls.Add(Me.TxtBxMultiLevel)
        Me.GrpBxBuilding.Controls.Add(Me.BtnMultiLevel)
        Me.GrpBxBuilding.Controls.Add(Me.ChckBxIncludeInternalPr)
        Me.GrpBxBuilding.Controls.Add(Me.LblBuildingClass)
        Me.pnlInput.Controls.Add(Me.GrpBxKzt)
        Me.GrpBxKzt.Controls.Add(Me.ChckBxKztUserDefined)
        Me.GrpBxKzt.Controls.Add(Me.Label15)
        Me.GrpBxKzt.Controls.Add(Me.TxtBxKztWall)
        Me.GrpBxKzt.Controls.Add(Me.Label16)
        Me.GrpBxKzt.Controls.Add(Me.TxtBxKztRoof)
        Me.GrpBxKzt.Controls.Add(Me.Label17)
        Me.GrpBxKzt.Controls.Add(Me.TxtBxKztParapet)
        Me.GrpBxKzt.Controls.Add(Me.Label18)
        Me.GrpBxKzt.Controls.Add(Me.CmbBxKztShape)
        Me.GrpBxKzt.Controls.Add(Me.PcBxKztTTip)
        Me.GrpBxKzt.Controls.Add(Me.PnlKztDirection)
        Me.PnlKztDirection.Controls.Add(Me.RBUpwind)
        Me.PnlKztDirection.Controls.Add(Me.RBDownwind)
        Me.GrpBxKzt.Controls.Add(Me.Label19)
        Me.GrpBxKzt.Controls.Add(Me.TxtBxKztH)
        Me.GrpBxKzt.Controls.Add(Me.Label20)
        Me.GrpBxKzt.Controls.Add(Me.TxtBxKztx)
        Me.GrpBxKzt.Controls.Add(Me.Label22)
        Me.GrpBxKzt.Controls.Add(Me.TxtBxKztLh)
        Me.TabCtrlMain.Controls.Add(Me.TabPgBuilding)
        Me.TabCtrlMain.Controls.Add(Me.TabPgMWFRS)
        Me.TabCtrlMain.Controls.Add(Me.TabPgCC)
        Me.TabCtrlMain.Controls.Add(Me.TabPgCCDrawing)
        Me.TabPgBuilding.Controls.Add(Me.pnlBuildingImage)
        Me.TabPgMWFRS.Controls.Add(Me.Label23)
        Me.TabPgMWFRS.Controls.Add(Me.tableMWFRSWall)
        Me.tableMWFRSWall.Controls.Add(Me.Label24, 0, 0)
        Me.tableMWFRSWall.Controls.Add(Me.Label25, 1, 0)
        Me.tableMWFRSWall.Controls.Add(Me.Label26, 2, 0)
        Me.tableMWFRSWall.Controls.Add(Me.Label27, 3, 0)
        Me.tableMWFRSWall.Controls.Add(Me.Label28, 4, 0)
        Me.tableMWFRSWall.Controls.Add(Me.Label29, 5, 0)
        Me.tableMWFRSWall.Controls.Add(Me.Label30, 6, 0)
        Me.tableMWFRSWall.Controls.Add(Me.Label31, 7, 0)
        Me.tableMWFRSWall.Controls.Add(Me.Label32, 0, 1)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_ph, 1, 1)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_p0, 2, 1)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_ph_w, 3, 1)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_p0_w, 4, 1)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_ph_l, 5, 1)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_ph_s, 6, 1)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_Internal, 7, 1)
        Me.tableMWFRSWall.Controls.Add(Me.Label33, 0, 2)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_ph2, 1, 2)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_p02, 2, 2)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_ph_w2, 3, 2)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_p0_w2, 4, 2)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_ph_l2, 5, 2)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_ph_s2, 6, 2)
        Me.tableMWFRSWall.Controls.Add(Me.lbl_Internal2, 7, 2)
        Me.TabPgMWFRS.Controls.Add(Me.tableMWFRSWallwtht)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label34, 0, 0)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label35, 1, 0)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label36, 2, 0)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label37, 3, 0)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label38, 4, 0)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label39, 5, 0)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label40, 6, 0)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label41, 0, 1)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_ph_wtht, 1, 1)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_p0_wtht, 2, 1)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_ph_w_wtht, 3, 1)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_p0_w_wtht, 4, 1)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_ph_l_wtht, 5, 1)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_ph_s_wtht, 6, 1)
        Me.tableMWFRSWallwtht.Controls.Add(Me.Label42, 0, 2)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_ph_wtht2, 1, 2)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_p0_wtht2, 2, 2)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_ph_w_wtht2, 3, 2)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_p0_w_wtht2, 4, 2)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_ph_l_wtht2, 5, 2)
        Me.tableMWFRSWallwtht.Controls.Add(Me.lbl_ph_s_wtht2, 6, 2)
        Me.TabPgMWFRS.Controls.Add(Me.Label43)
        Me.TabPgMWFRS.Controls.Add(Me.lblKzt_walls)
        Me.TabPgMWFRS.Controls.Add(Me.Label44)
        Me.TabPgMWFRS.Controls.Add(Me.tableMWFRSRoof)
        Me.tableMWFRSRoof.Controls.Add(Me.Label45, 0, 0)
        Me.tableMWFRSRoof.Controls.Add(Me.Label46, 1, 0)
        Me.tableMWFRSRoof.Controls.Add(Me.Label47, 2, 0)
        Me.tableMWFRSRoof.Controls.Add(Me.Label48, 3, 0)
        Me.tableMWFRSRoof.Controls.Add(Me.Label50, 4, 0)
        Me.tableMWFRSRoof.Controls.Add(Me.Label51, 5, 0)
        Me.tableMWFRSRoof.Controls.Add(Me.Label52, 0, 1)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC1_z1, 1, 1)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC1_z2, 2, 1)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC1_z3, 3, 1)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC1_z4, 4, 1)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC1_z5, 5, 1)
        Me.tableMWFRSRoof.Controls.Add(Me.Label53, 0, 2)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC2_z1, 1, 2)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC2_z2, 2, 2)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC2_z3, 3, 2)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC2_z4, 4, 2)
        Me.tableMWFRSRoof.Controls.Add(Me.lblLC2_z5, 5, 2)
        Me.TabPgMWFRS.Controls.Add(Me.Label54)
        Me.TabPgMWFRS.Controls.Add(Me.lblKzt_roofs)
        Me.TabPgMWFRS.Controls.Add(Me.Label55)
        Me.TabPgMWFRS.Controls.Add(Me.lblEAF_MWFRS_Roof)
        Me.TabPgMWFRS.Controls.Add(Me.Label56)
        Me.TabPgMWFRS.Controls.Add(Me.tableMWFRSParapet)
        Me.tableMWFRSParapet.Controls.Add(Me.Label57, 0, 0)
        Me.tableMWFRSParapet.Controls.Add(Me.Label58, 1, 0)
        Me.tableMWFRSParapet.Controls.Add(Me.Label59, 2, 0)
        Me.tableMWFRSParapet.Controls.Add(Me.Label60, 3, 0)
        Me.tableMWFRSParapet.Controls.Add(Me.lbl_LB_p, 0, 1)
        Me.tableMWFRSParapet.Controls.Add(Me.lbl_p_p, 1, 1)
        Me.tableMWFRSParapet.Controls.Add(Me.lbl_p_pw, 2, 1)
        Me.tableMWFRSParapet.Controls.Add(Me.lbl_p_pl, 3, 1)
        Me.TabPgMWFRS.Controls.Add(Me.Label61)
        Me.TabPgMWFRS.Controls.Add(Me.lblKzt_parapets)
        Me.TabPgMWFRS.Controls.Add(Me.Label62)
        Me.TabPgMWFRS.Controls.Add(Me.rtbOvh_L)
        Me.TabPgMWFRS.Controls.Add(Me.lblp_ovh_1)
        Me.TabPgMWFRS.Controls.Add(Me.rtbOvh_B)
        Me.TabPgMWFRS.Controls.Add(Me.lblp_ovh_3)
        Me.TabPgMWFRS.Controls.Add(Me.BtnMultiLevelResults)
        Me.TabPgMWFRS.Controls.Add(Me.pnlMWFRSImage)
        Me.TabPgCC.Controls.Add(Me.Label63)
        Me.TabPgCC.Controls.Add(Me.tableRoof5_CC)
        Me.tableRoof5_CC.Controls.Add(Me.Label64, 0, 0)
        Me.tableRoof5_CC.Controls.Add(Me.Label65, 1, 0)
        Me.tableRoof5_CC.Controls.Add(Me.Label66, 2, 0)
        Me.tableRoof5_CC.Controls.Add(Me.Label67, 3, 0)
        Me.tableRoof5_CC.Controls.Add(Me.Label68, 4, 0)
        Me.tableRoof5_CC.Controls.Add(Me.Label69, 5, 0)
        Me.tableRoof5_CC.Controls.Add(Me.Label70, 0, 1)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC1_z1, 1, 1)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC1_z2, 2, 1)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC1_z3, 3, 1)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC1_z4, 4, 1)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC1_z5, 5, 1)
        Me.tableRoof5_CC.Controls.Add(Me.Label71, 0, 2)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC2_z1, 1, 2)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC2_z2, 2, 2)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC2_z3, 3, 2)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC2_z4, 4, 2)
        Me.tableRoof5_CC.Controls.Add(Me.lbl_CC_LC2_z5, 5, 2)
        Me.TabPgCC.Controls.Add(Me.tableRoof6_CCflat)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label72, 0, 0)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label73, 1, 0)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label74, 2, 0)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label75, 3, 0)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label76, 4, 0)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label77, 5, 0)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label78, 6, 0)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label79, 0, 1)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC1_z1, 1, 1)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC1_z1p, 2, 1)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC1_z2, 3, 1)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC1_z3, 4, 1)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC1_z4, 5, 1)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC1_z5, 6, 1)
        Me.tableRoof6_CCflat.Controls.Add(Me.Label80, 0, 2)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC2_z1, 1, 2)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC2_z1p, 2, 2)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC2_z2, 3, 2)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC2_z3, 4, 2)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC2_z4, 5, 2)
        Me.tableRoof6_CCflat.Controls.Add(Me.lbl_CC6f_LC2_z5, 6, 2)
        Me.TabPgCC.Controls.Add(Me.tableRoof6_CCHip)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label81, 0, 0)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label82, 1, 0)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label83, 2, 0)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label84, 3, 0)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label85, 4, 0)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label86, 5, 0)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label87, 6, 0)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label88, 0, 1)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC1_z1, 1, 1)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC1_z2e, 2, 1)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC1_z2r, 3, 1)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC1_z3, 4, 1)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC1_z4, 5, 1)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC1_z5, 6, 1)
        Me.tableRoof6_CCHip.Controls.Add(Me.Label89, 0, 2)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC2_z1, 1, 2)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC2_z2e, 2, 2)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC2_z2r, 3, 2)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC2_z3, 4, 2)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC2_z4, 5, 2)
        Me.tableRoof6_CCHip.Controls.Add(Me.lbl_CC6h_LC2_z5, 6, 2)
        Me.TabPgCC.Controls.Add(Me.tableRoof8_CC)
        Me.tableRoof8_CC.Controls.Add(Me.Label90, 0, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label91, 1, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label92, 2, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label93, 3, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label94, 4, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label95, 5, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label96, 6, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label97, 7, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label98, 8, 0)
        Me.tableRoof8_CC.Controls.Add(Me.Label99, 0, 1)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC1_z1, 1, 1)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC1_z2e, 2, 1)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC1_z2n, 3, 1)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC1_z2r, 4, 1)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC1_z3e, 5, 1)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC1_z3r, 6, 1)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC1_z4, 7, 1)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC1_z5, 8, 1)
        Me.tableRoof8_CC.Controls.Add(Me.Label100, 0, 2)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC2_z1, 1, 2)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC2_z2e, 2, 2)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC2_z2n, 3, 2)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC2_z2r, 4, 2)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC2_z3e, 5, 2)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC2_z3r, 6, 2)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC2_z4, 7, 2)
        Me.tableRoof8_CC.Controls.Add(Me.lbl_CC8_LC2_z5, 8, 2)
        Me.TabPgCC.Controls.Add(Me.tableRoof9_CCGable)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label101, 0, 0)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label102, 1, 0)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label103, 2, 0)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label104, 3, 0)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label105, 4, 0)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label106, 5, 0)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label107, 6, 0)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label108, 0, 1)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC1_z1, 1, 1)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC1_z2e, 2, 1)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC1_z2n, 3, 1)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC1_z2r, 4, 1)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC1_z3e, 5, 1)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC1_z3r, 6, 1)
        Me.tableRoof9_CCGable.Controls.Add(Me.Label109, 0, 2)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC2_z1, 1, 2)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC2_z2e, 2, 2)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC2_z2n, 3, 2)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC2_z2r, 4, 2)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC2_z3e, 5, 2)
        Me.tableRoof9_CCGable.Controls.Add(Me.lbl_CC9_LC2_z3r, 6, 2)
        Me.TabPgCC.Controls.Add(Me.tableRoof9_CCFlat)
        Me.tableRoof9_CCFlat.Controls.Add(Me.Label110, 0, 0)
        Me.tableRoof9_CCFlat.Controls.Add(Me.Label111, 1, 0)
        Me.tableRoof9_CCFlat.Controls.Add(Me.Label112, 2, 0)
        Me.tableRoof9_CCFlat.Controls.Add(Me.Label113, 3, 0)
        Me.tableRoof9_CCFlat.Controls.Add(Me.Label114, 4, 0)
        Me.tableRoof9_CCFlat.Controls.Add(Me.Label115, 5, 0)
        Me.tableRoof9_CCFlat.Controls.Add(Me.Label116, 0, 1)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC1_z1p, 1, 1)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC1_z2p, 2, 1)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC1_z3p, 3, 1)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC1_z4, 4, 1)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC1_z5, 5, 1)
        Me.tableRoof9_CCFlat.Controls.Add(Me.Label117, 0, 2)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC2_z1p, 1, 2)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC2_z2p, 2, 2)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC2_z3p, 3, 2)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC2_z4, 4, 2)
        Me.tableRoof9_CCFlat.Controls.Add(Me.lbl_CC9_LC2_z5, 5, 2)
        Me.TabPgCC.Controls.Add(Me.rtb_Kzt_walls1_output_CC)
        Me.TabPgCC.Controls.Add(Me.rtb_Kzt_roofs1_output_CC)
        Me.TabPgCC.Controls.Add(Me.lblKzt_walls1_cc)
        Me.TabPgCC.Controls.Add(Me.lblKzt_roofs1_cc)
        Me.TabPgCC.Controls.Add(Me.Label118)
        Me.TabPgCC.Controls.Add(Me.tableParapet_CC)
        Me.tableParapet_CC.Controls.Add(Me.Label119, 0, 0)
        Me.tableParapet_CC.Controls.Add(Me.Label120, 1, 0)
        Me.tableParapet_CC.Controls.Add(Me.Label121, 3, 0)
        Me.tableParapet_CC.Controls.Add(Me.Label122, 0, 1)
        Me.tableParapet_CC.Controls.Add(Me.Label123, 1, 1)
        Me.tableParapet_CC.Controls.Add(Me.Label124, 2, 1)
        Me.tableParapet_CC.Controls.Add(Me.Label21, 3, 1)
        Me.tableParapet_CC.Controls.Add(Me.Label125, 4, 1)
        Me.tableParapet_CC.Controls.Add(Me.Label126, 0, 2)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_W4, 1, 2)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_W5, 2, 2)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_L2, 3, 2)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WA_L3, 4, 2)
        Me.tableParapet_CC.Controls.Add(Me.Label127, 0, 3)
        Me.tableParapet_CC.Controls.Add(Me.Label128, 1, 3)
        Me.tableParapet_CC.Controls.Add(Me.Label129, 2, 3)
        Me.tableParapet_CC.Controls.Add(Me.Label130, 3, 3)
        Me.tableParapet_CC.Controls.Add(Me.Label131, 4, 3)
        Me.tableParapet_CC.Controls.Add(Me.Label132, 0, 4)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WB_W4, 1, 4)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WB_W5, 2, 4)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WB_L4, 3, 4)
        Me.tableParapet_CC.Controls.Add(Me.lbl_CC_pr_WB_L5, 4, 4)
        Me.TabPgCC.Controls.Add(Me.BtnParapetPrCC)
        Me.TabPgCC.Controls.Add(Me.Label133)
        Me.TabPgCC.Controls.Add(Me.lblKzt_parapet_roof_CC)
        Me.TabPgCC.Controls.Add(Me.Label134)
        Me.TabPgCC.Controls.Add(Me.TableLayoutPanel3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label135, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label49, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label136, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label137, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label138, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label139, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblp_ovh_2_CC, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblp_ovh_3_CC, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblp_s_4_CC, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblp_s_5_CC, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label140, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblp_ovh_2_CC_pos, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblp_ovh_3_CC_pos, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblp_s_4_CC_pos, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblp_s_5_CC_pos, 4, 2)
        Me.TabPgCC.Controls.Add(Me.BtnOverhangPrCC)
        Me.TabPgCCDrawing.Controls.Add(Me.pnlCCImage)
        '
        'wfMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1400, 900)
        Me.Controls.Add(Me.TabCtrlMain)
        Me.Controls.Add(Me.pnlInput)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "wfMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wind Simple V2.0"
        Me.pnlCCImage.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.tableParapet_CC.ResumeLayout(False)
        Me.tableRoof9_CCFlat.ResumeLayout(False)
        Me.tableRoof9_CCGable.ResumeLayout(False)
        Me.tableRoof8_CC.ResumeLayout(False)
        Me.tableRoof6_CCHip.ResumeLayout(False)
        Me.tableRoof6_CCflat.ResumeLayout(False)
        Me.tableRoof5_CC.ResumeLayout(False)
        Me.pnlMWFRSImage.ResumeLayout(False)
        Me.tableMWFRSParapet.ResumeLayout(False)
        Me.tableMWFRSRoof.ResumeLayout(False)
        Me.tableMWFRSWallwtht.ResumeLayout(False)
        Me.tableMWFRSWall.ResumeLayout(False)
        Me.pnlBuildingImage.ResumeLayout(False)
        Me.TabPgCCDrawing.ResumeLayout(False)
        Me.TabPgCC.ResumeLayout(False)
        Me.TabPgMWFRS.ResumeLayout(False)
        Me.TabPgBuilding.ResumeLayout(False)
        Me.TabCtrlMain.ResumeLayout(False)
        Me.PnlKztDirection.ResumeLayout(False)
        Me.GrpBxKzt.ResumeLayout(False)
        Me.GrpBxBuilding.ResumeLayout(False)
        Me.GrpBxWind.ResumeLayout(False)
        Me.GrpBxProject.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TlStripBtnOpen As ToolStripButton
    Friend WithEvents TlStripBtnSave As ToolStripButton
    Friend WithEvents TlStripBtnCalculate As ToolStripButton
    Friend WithEvents TlStripBtnReport As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents pnlInput As Panel
    Friend WithEvents GrpBxProject As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtBxProjectTitle As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtBxPreparedBy As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtBxCompany As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtBxPhone As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtBxEmail As TextBox
    Friend WithEvents GrpBxWind As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CmbBxCode As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtbxV As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CmbBxExpCat As ComboBox
    Friend WithEvents GrpBxBuilding As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Txtbxh As TextBox
    Friend WithEvents BtnhCalculator As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtbxB As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtbxL As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CmbBxRoofType As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtBxRFAngle As TextBox
    Friend WithEvents TxtBxSlopeSideWidth As TextBox
    Friend WithEvents ChckBxOverhang As CheckBox
    Friend WithEvents ChckBxParapetHeight As CheckBox
    Friend WithEvents TxtBxParapetHeight As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtBxEWA As TextBox
    Friend WithEvents ChckBxMultiLevel As CheckBox
    Friend WithEvents TxtBxMultiLevel As TextBox
    Friend WithEvents BtnMultiLevel As Button
    Friend WithEvents ChckBxIncludeInternalPr As CheckBox
    Friend WithEvents LblBuildingClass As Label
    Friend WithEvents GrpBxKzt As GroupBox
    Friend WithEvents ChckBxKztUserDefined As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtBxKztWall As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtBxKztRoof As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TxtBxKztParapet As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents CmbBxKztShape As ComboBox
    Friend WithEvents PcBxKztTTip As PictureBox
    Friend WithEvents PnlKztDirection As Panel
    Friend WithEvents RBUpwind As RadioButton
    Friend WithEvents RBDownwind As RadioButton
    Friend WithEvents Label19 As Label
    Friend WithEvents TxtBxKztH As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtBxKztx As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents TxtBxKztLh As TextBox
    Friend WithEvents TabCtrlMain As TabControl
    Friend WithEvents TabPgBuilding As TabPage
    Friend WithEvents TabPgMWFRS As TabPage
    Friend WithEvents TabPgCC As TabPage
    Friend WithEvents TabPgCCDrawing As TabPage
    Friend WithEvents pnlBuildingImage As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents tableMWFRSWall As TableLayoutPanel
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents lbl_ph As Label
    Friend WithEvents lbl_p0 As Label
    Friend WithEvents lbl_ph_w As Label
    Friend WithEvents lbl_p0_w As Label
    Friend WithEvents lbl_ph_l As Label
    Friend WithEvents lbl_ph_s As Label
    Friend WithEvents lbl_Internal As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents lbl_ph2 As Label
    Friend WithEvents lbl_p02 As Label
    Friend WithEvents lbl_ph_w2 As Label
    Friend WithEvents lbl_p0_w2 As Label
    Friend WithEvents lbl_ph_l2 As Label
    Friend WithEvents lbl_ph_s2 As Label
    Friend WithEvents lbl_Internal2 As Label
    Friend WithEvents tableMWFRSWallwtht As TableLayoutPanel
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents lbl_ph_wtht As Label
    Friend WithEvents lbl_p0_wtht As Label
    Friend WithEvents lbl_ph_w_wtht As Label
    Friend WithEvents lbl_p0_w_wtht As Label
    Friend WithEvents lbl_ph_l_wtht As Label
    Friend WithEvents lbl_ph_s_wtht As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents lbl_ph_wtht2 As Label
    Friend WithEvents lbl_p0_wtht2 As Label
    Friend WithEvents lbl_ph_w_wtht2 As Label
    Friend WithEvents lbl_p0_w_wtht2 As Label
    Friend WithEvents lbl_ph_l_wtht2 As Label
    Friend WithEvents lbl_ph_s_wtht2 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents lblKzt_walls As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents tableMWFRSRoof As TableLayoutPanel
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents lblLC1_z1 As Label
    Friend WithEvents lblLC1_z2 As Label
    Friend WithEvents lblLC1_z3 As Label
    Friend WithEvents lblLC1_z4 As Label
    Friend WithEvents lblLC1_z5 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents lblLC2_z1 As Label
    Friend WithEvents lblLC2_z2 As Label
    Friend WithEvents lblLC2_z3 As Label
    Friend WithEvents lblLC2_z4 As Label
    Friend WithEvents lblLC2_z5 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents lblKzt_roofs As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents lblEAF_MWFRS_Roof As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents tableMWFRSParapet As TableLayoutPanel
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents lbl_LB_p As Label
    Friend WithEvents lbl_p_p As Label
    Friend WithEvents lbl_p_pw As Label
    Friend WithEvents lbl_p_pl As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents lblKzt_parapets As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents rtbOvh_L As RichTextBox
    Friend WithEvents lblp_ovh_1 As Label
    Friend WithEvents rtbOvh_B As RichTextBox
    Friend WithEvents lblp_ovh_3 As Label
    Friend WithEvents BtnMultiLevelResults As Button
    Friend WithEvents pnlMWFRSImage As Panel
    Friend WithEvents Label63 As Label
    Friend WithEvents tableRoof5_CC As TableLayoutPanel
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents lbl_CC_LC1_z1 As Label
    Friend WithEvents lbl_CC_LC1_z2 As Label
    Friend WithEvents lbl_CC_LC1_z3 As Label
    Friend WithEvents lbl_CC_LC1_z4 As Label
    Friend WithEvents lbl_CC_LC1_z5 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents lbl_CC_LC2_z1 As Label
    Friend WithEvents lbl_CC_LC2_z2 As Label
    Friend WithEvents lbl_CC_LC2_z3 As Label
    Friend WithEvents lbl_CC_LC2_z4 As Label
    Friend WithEvents lbl_CC_LC2_z5 As Label
    Friend WithEvents tableRoof6_CCflat As TableLayoutPanel
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents lbl_CC6f_LC1_z1 As Label
    Friend WithEvents lbl_CC6f_LC1_z1p As Label
    Friend WithEvents lbl_CC6f_LC1_z2 As Label
    Friend WithEvents lbl_CC6f_LC1_z3 As Label
    Friend WithEvents lbl_CC6f_LC1_z4 As Label
    Friend WithEvents lbl_CC6f_LC1_z5 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents lbl_CC6f_LC2_z1 As Label
    Friend WithEvents lbl_CC6f_LC2_z1p As Label
    Friend WithEvents lbl_CC6f_LC2_z2 As Label
    Friend WithEvents lbl_CC6f_LC2_z3 As Label
    Friend WithEvents lbl_CC6f_LC2_z4 As Label
    Friend WithEvents lbl_CC6f_LC2_z5 As Label
    Friend WithEvents tableRoof6_CCHip As TableLayoutPanel
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents lbl_CC6h_LC1_z1 As Label
    Friend WithEvents lbl_CC6h_LC1_z2e As Label
    Friend WithEvents lbl_CC6h_LC1_z2r As Label
    Friend WithEvents lbl_CC6h_LC1_z3 As Label
    Friend WithEvents lbl_CC6h_LC1_z4 As Label
    Friend WithEvents lbl_CC6h_LC1_z5 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents lbl_CC6h_LC2_z1 As Label
    Friend WithEvents lbl_CC6h_LC2_z2e As Label
    Friend WithEvents lbl_CC6h_LC2_z2r As Label
    Friend WithEvents lbl_CC6h_LC2_z3 As Label
    Friend WithEvents lbl_CC6h_LC2_z4 As Label
    Friend WithEvents lbl_CC6h_LC2_z5 As Label
    Friend WithEvents tableRoof8_CC As TableLayoutPanel
    Friend WithEvents Label90 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents lbl_CC8_LC1_z1 As Label
    Friend WithEvents lbl_CC8_LC1_z2e As Label
    Friend WithEvents lbl_CC8_LC1_z2n As Label
    Friend WithEvents lbl_CC8_LC1_z2r As Label
    Friend WithEvents lbl_CC8_LC1_z3e As Label
    Friend WithEvents lbl_CC8_LC1_z3r As Label
    Friend WithEvents lbl_CC8_LC1_z4 As Label
    Friend WithEvents lbl_CC8_LC1_z5 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents lbl_CC8_LC2_z1 As Label
    Friend WithEvents lbl_CC8_LC2_z2e As Label
    Friend WithEvents lbl_CC8_LC2_z2n As Label
    Friend WithEvents lbl_CC8_LC2_z2r As Label
    Friend WithEvents lbl_CC8_LC2_z3e As Label
    Friend WithEvents lbl_CC8_LC2_z3r As Label
    Friend WithEvents lbl_CC8_LC2_z4 As Label
    Friend WithEvents lbl_CC8_LC2_z5 As Label
    Friend WithEvents tableRoof9_CCGable As TableLayoutPanel
    Friend WithEvents Label101 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents Label104 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents lbl_CC9_LC1_z1 As Label
    Friend WithEvents lbl_CC9_LC1_z2e As Label
    Friend WithEvents lbl_CC9_LC1_z2n As Label
    Friend WithEvents lbl_CC9_LC1_z2r As Label
    Friend WithEvents lbl_CC9_LC1_z3e As Label
    Friend WithEvents lbl_CC9_LC1_z3r As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents lbl_CC9_LC2_z1 As Label
    Friend WithEvents lbl_CC9_LC2_z2e As Label
    Friend WithEvents lbl_CC9_LC2_z2n As Label
    Friend WithEvents lbl_CC9_LC2_z2r As Label
    Friend WithEvents lbl_CC9_LC2_z3e As Label
    Friend WithEvents lbl_CC9_LC2_z3r As Label
    Friend WithEvents tableRoof9_CCFlat As TableLayoutPanel
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents lbl_CC9_LC1_z1p As Label
    Friend WithEvents lbl_CC9_LC1_z2p As Label
    Friend WithEvents lbl_CC9_LC1_z3p As Label
    Friend WithEvents lbl_CC9_LC1_z4 As Label
    Friend WithEvents lbl_CC9_LC1_z5 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents lbl_CC9_LC2_z1p As Label
    Friend WithEvents lbl_CC9_LC2_z2p As Label
    Friend WithEvents lbl_CC9_LC2_z3p As Label
    Friend WithEvents lbl_CC9_LC2_z4 As Label
    Friend WithEvents lbl_CC9_LC2_z5 As Label
    Friend WithEvents rtb_Kzt_walls1_output_CC As RichTextBox
    Friend WithEvents rtb_Kzt_roofs1_output_CC As RichTextBox
    Friend WithEvents lblKzt_walls1_cc As Label
    Friend WithEvents lblKzt_roofs1_cc As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents tableParapet_CC As TableLayoutPanel
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents Label124 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents lbl_CC_pr_WA_W4 As Label
    Friend WithEvents lbl_CC_pr_WA_W5 As Label
    Friend WithEvents lbl_CC_pr_WA_L2 As Label
    Friend WithEvents lbl_CC_pr_WA_L3 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label130 As Label
    Friend WithEvents Label131 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents lbl_CC_pr_WB_W4 As Label
    Friend WithEvents lbl_CC_pr_WB_W5 As Label
    Friend WithEvents lbl_CC_pr_WB_L4 As Label
    Friend WithEvents lbl_CC_pr_WB_L5 As Label
    Friend WithEvents BtnParapetPrCC As Button
    Friend WithEvents Label133 As Label
    Friend WithEvents lblKzt_parapet_roof_CC As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label135 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Label137 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents lblp_ovh_2_CC As Label
    Friend WithEvents lblp_ovh_3_CC As Label
    Friend WithEvents lblp_s_4_CC As Label
    Friend WithEvents lblp_s_5_CC As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents lblp_ovh_2_CC_pos As Label
    Friend WithEvents lblp_ovh_3_CC_pos As Label
    Friend WithEvents lblp_s_4_CC_pos As Label
    Friend WithEvents lblp_s_5_CC_pos As Label
    Friend WithEvents BtnOverhangPrCC As Button
    Friend WithEvents pnlCCImage As Panel
End Class
