Partial Class Form4
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.Lbl_UNIT1_Con = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2b_Con = New System.Windows.Forms.Label()
        Me.pbx_munit7a_c = New System.Windows.Forms.PictureBox()
        Me.munits = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT8_Con = New System.Windows.Forms.Label()
        Me.pbx_munit8_c = New System.Windows.Forms.PictureBox()
        Me.Lbl_UNIT_t1 = New System.Windows.Forms.Label()
        Me.Lbl_UNIT_kw = New System.Windows.Forms.Label()
        Me.fra_wtw_2 = New System.Windows.Forms.GroupBox()
        Me.hsb_wtw_2 = New System.Windows.Forms.HScrollBar()
        Me.fra_wtw_1 = New System.Windows.Forms.GroupBox()
        Me.hsb_wtw_1 = New System.Windows.Forms.HScrollBar()
        Me.pbx_heatpump2 = New System.Windows.Forms.PictureBox()
        Me.Lbl_UNIT7b_Con = New System.Windows.Forms.Label()
        Me.pbx_munit7b_c = New System.Windows.Forms.PictureBox()
        Me.pbx_munit2a_c = New System.Windows.Forms.PictureBox()
        Me.Lbl_UNIT2a_Con = New System.Windows.Forms.Label()
        Me.pbx_plus = New System.Windows.Forms.PictureBox()
        Me.pbx_min = New System.Windows.Forms.PictureBox()
        Me.fra_room = New System.Windows.Forms.GroupBox()
        Me.lbl_e_input2 = New System.Windows.Forms.Label()
        Me.heatexchange = New System.Windows.Forms.PictureBox()
        Me.pbx_heatpump = New System.Windows.Forms.PictureBox()
        Me.fra_unit7a = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT7a_ld = New System.Windows.Forms.Label()
        Me.Lbl_UNIT7a_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT7a_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT7a_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT7a_T = New System.Windows.Forms.Label()
        Me.fra_unit2a = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT2a_ld = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2a_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2a_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2a_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2a_T = New System.Windows.Forms.Label()
        Me.fra_unit6b = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT6b_ld = New System.Windows.Forms.Label()
        Me.Lbl_UNIT6b_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT6b_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT6b_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT6b_T = New System.Windows.Forms.Label()
        Me.fra_unit1b = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT1b_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT1b_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT1b_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT1b_T = New System.Windows.Forms.Label()
        Me.warmtepomp_2 = New System.Windows.Forms.PictureBox()
        Me.lbl_e_input = New System.Windows.Forms.Label()
        Me.fra_unit5_kw = New System.Windows.Forms.GroupBox()
        Me.lbl_unit5_e_input = New System.Windows.Forms.Label()
        Me.lbl_unit5_condensor = New System.Windows.Forms.Label()
        Me.lbl_unit5_verdamper = New System.Windows.Forms.Label()
        Me.fra_unit4_kw = New System.Windows.Forms.GroupBox()
        Me.lbl_unit4_e_input = New System.Windows.Forms.Label()
        Me.lbl_unit4_condensor = New System.Windows.Forms.Label()
        Me.lbl_unit4_verdamper = New System.Windows.Forms.Label()
        Me.fra_unit3_kw = New System.Windows.Forms.GroupBox()
        Me.lbl_unit3_e_input = New System.Windows.Forms.Label()
        Me.lbl_unit3_condensor = New System.Windows.Forms.Label()
        Me.lbl_unit3_verdamper = New System.Windows.Forms.Label()
        Me.Btn_print_screen = New System.Windows.Forms.Button()
        Me.mbuitenunit = New System.Windows.Forms.GroupBox()
        Me.lbl_MBUNIT_ekj = New System.Windows.Forms.Label()
        Me.lbl_qm_buit = New System.Windows.Forms.Label()
        Me.lbl_qm_buit_m3 = New System.Windows.Forms.Label()
        Me.lbl_qm_buit_m3_h = New System.Windows.Forms.Label()
        Me.hsb_mb_ld = New System.Windows.Forms.HScrollBar()
        Me.lbl_mbUNIT_ld = New System.Windows.Forms.Label()
        Me.lbl_mbUNIT_hoogte = New System.Windows.Forms.Label()
        Me.hsb_mb_rv = New System.Windows.Forms.HScrollBar()
        Me.lbl_mbUNIT_abs = New System.Windows.Forms.Label()
        Me.lbl_mbUNIT_rv = New System.Windows.Forms.Label()
        Me.hsb_mb_t = New System.Windows.Forms.HScrollBar()
        Me.lbl_mbUNIT_TEMP = New System.Windows.Forms.Label()
        Me.warmtewiel_b = New System.Windows.Forms.PictureBox()
        Me.warmtewiel_a = New System.Windows.Forms.PictureBox()
        Me.lbl_v_terug = New System.Windows.Forms.Label()
        Me.kantherm_b = New System.Windows.Forms.PictureBox()
        Me.fra_unit7b = New System.Windows.Forms.GroupBox()
        Me.lbl_UNIT7b_kw = New System.Windows.Forms.Label()
        Me.Pbx_unit7b = New System.Windows.Forms.PictureBox()
        Me.Lbl_UNIT7b_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT7b_T = New System.Windows.Forms.Label()
        Me.Lbl_UNIT7b_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT7b_rv = New System.Windows.Forms.Label()
        Me.fra_qm_toev = New System.Windows.Forms.GroupBox()
        Me.Lbl_qm_toev_m3_h = New System.Windows.Forms.Label()
        Me.Lbl_qm_toev_m3 = New System.Windows.Forms.Label()
        Me.hsb_flow = New System.Windows.Forms.HScrollBar()
        Me.fra_unit8 = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT8_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT8_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT8_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT8_T = New System.Windows.Forms.Label()
        Me.lbl_qm_afv_m3_h = New System.Windows.Forms.Label()
        Me.lbl_qm_afv_m3 = New System.Windows.Forms.Label()
        Me.lbl_qm_afv = New System.Windows.Forms.Label()
        Me.fra_unit1a = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT1a_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT1a_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT1a_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT1a_T = New System.Windows.Forms.Label()
        Me.Lbl_UNIT1a_ld = New System.Windows.Forms.Label()
        Me.fra_unit5 = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT5_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT5_ld = New System.Windows.Forms.Label()
        Me.Lbl_UNIT5_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT5_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT5_T = New System.Windows.Forms.Label()
        Me.fra_unit4 = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT4_ld = New System.Windows.Forms.Label()
        Me.Lbl_UNIT4_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT4_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT4_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT4_T = New System.Windows.Forms.Label()
        Me.fra_unit3 = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT3_ld = New System.Windows.Forms.Label()
        Me.Lbl_UNIT3_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT3_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT3_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT3_T = New System.Windows.Forms.Label()
        Me.fra_unit2b = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT2b_kw = New System.Windows.Forms.Label()
        Me.Pbx_unit2b = New System.Windows.Forms.PictureBox()
        Me.Lbl_UNIT2b_ld = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2b_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2b_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2b_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT2b_T = New System.Windows.Forms.Label()
        Me.fra_wtw_a = New System.Windows.Forms.GroupBox()
        Me.lbl_kw_2 = New System.Windows.Forms.Label()
        Me.pbx_munit7 = New System.Windows.Forms.PictureBox()
        Me.lbl_evaporator = New System.Windows.Forms.Label()
        Me.pbx_munit5_c = New System.Windows.Forms.PictureBox()
        Me.Lbl_UNIT3_Con = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.warmtewinst_latent = New System.Windows.Forms.Label()
        Me.warmtewinst_totaal = New System.Windows.Forms.Label()
        Me.evmelor = New System.Windows.Forms.PictureBox()
        Me.warmtewinst_voelbaar = New System.Windows.Forms.Label()
        Me.Info = New System.Windows.Forms.Button()
        Me.warmtepomp_3 = New System.Windows.Forms.PictureBox()
        Me.Enthalpierendement = New System.Windows.Forms.Label()
        Me.Vochtrendement = New System.Windows.Forms.Label()
        Me.temperatuurrendement = New System.Windows.Forms.Label()
        Me.warmtewiel = New System.Windows.Forms.PictureBox()
        Me.kantherm = New System.Windows.Forms.PictureBox()
        Me.kruisstroomwisselaar = New System.Windows.Forms.PictureBox()
        Me.twincoil = New System.Windows.Forms.PictureBox()
        Me.lbl_compres = New System.Windows.Forms.Label()
        Me.Pbx_compressor = New System.Windows.Forms.PictureBox()
        Me.lbl_evapora = New System.Windows.Forms.Label()
        Me.lbl_conden = New System.Windows.Forms.Label()
        Me.Pbx_evaporator = New System.Windows.Forms.PictureBox()
        Me.Pbx_condensor = New System.Windows.Forms.PictureBox()
        Me.lbl_wtw_w_koelen = New System.Windows.Forms.Label()
        Me.Hsb_wtw_w_koelen = New System.Windows.Forms.HScrollBar()
        Me.lbl_wtw_w_cop = New System.Windows.Forms.Label()
        Me.Hsb_wtw_w_cop = New System.Windows.Forms.HScrollBar()
        Me.Hsb_tw_v_rendement = New System.Windows.Forms.HScrollBar()
        Me.Lbl_tw_v_rend = New System.Windows.Forms.Label()
        Me.Cbo_wtw_k = New System.Windows.Forms.ComboBox()
        Me.lbl_wtw_waarde = New System.Windows.Forms.Label()
        Me.Hsb_wtw_w = New System.Windows.Forms.HScrollBar()
        Me.fra_wtw_T = New System.Windows.Forms.GroupBox()
        Me.lbl_kw_1 = New System.Windows.Forms.Label()
        Me.pbx_munit2 = New System.Windows.Forms.PictureBox()
        Me.lbl_condensor = New System.Windows.Forms.Label()
        Me.hsb_kleppen = New System.Windows.Forms.HScrollBar()
        Me.lbl_klep_servo = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.kleppen_3 = New System.Windows.Forms.GroupBox()
        Me.lbl_qm_rec = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.kleppen_2 = New System.Windows.Forms.GroupBox()
        Me.kleppen_1 = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNITs_Con = New System.Windows.Forms.Label()
        Me.pbx_munit4_c = New System.Windows.Forms.PictureBox()
        Me.pbx_munit3_c = New System.Windows.Forms.PictureBox()
        Me.pbx_munit2b_c = New System.Windows.Forms.PictureBox()
        Me.pbx_munit1_c = New System.Windows.Forms.PictureBox()
        Me.Lbl_UNIT7a_Con = New System.Windows.Forms.Label()
        Me.munit6a = New System.Windows.Forms.GroupBox()
        Me.Lbl_UNIT6a_ld = New System.Windows.Forms.Label()
        Me.Lbl_UNIT6a_ekj = New System.Windows.Forms.Label()
        Me.Lbl_UNIT6a_rv = New System.Windows.Forms.Label()
        Me.Lbl_UNIT6a_T = New System.Windows.Forms.Label()
        Me.hsb_unit6_rv = New System.Windows.Forms.HScrollBar()
        Me.hsb_unit6_t = New System.Windows.Forms.HScrollBar()
        Me.Lbl_UNIT6a_abs = New System.Windows.Forms.Label()
        Me.Lbl_UNIT5_Con = New System.Windows.Forms.Label()
        Me.Lbl_UNIT4_Con = New System.Windows.Forms.Label()
        Me.munit5 = New System.Windows.Forms.GroupBox()
        Me.Lbl_mUNIT_5_W_cop = New System.Windows.Forms.Label()
        Me.hsb_unit5_w_cop = New System.Windows.Forms.HScrollBar()
        Me.munit5_pic = New System.Windows.Forms.PictureBox()
        Me.Lbl_mUNIT_5_WAARDE = New System.Windows.Forms.Label()
        Me.hsb_unit5_w = New System.Windows.Forms.HScrollBar()
        Me.Cbo_unit5 = New System.Windows.Forms.ComboBox()
        Me.munit4 = New System.Windows.Forms.GroupBox()
        Me.hsb_unit4_w_cop = New System.Windows.Forms.HScrollBar()
        Me.Lbl_mUNIT_4_W_cop = New System.Windows.Forms.Label()
        Me.munit4_pic = New System.Windows.Forms.PictureBox()
        Me.Lbl_mUNIT_4_WAARDE = New System.Windows.Forms.Label()
        Me.hsb_unit4_w = New System.Windows.Forms.HScrollBar()
        Me.Cbo_unit4 = New System.Windows.Forms.ComboBox()
        Me.munit3 = New System.Windows.Forms.GroupBox()
        Me.Lbl_mUNIT_3_W_cop = New System.Windows.Forms.Label()
        Me.hsb_unit3_w_cop = New System.Windows.Forms.HScrollBar()
        Me.munit3_pic = New System.Windows.Forms.PictureBox()
        Me.Lbl_mUNIT_3_WAARDE = New System.Windows.Forms.Label()
        Me.hsb_unit3_w = New System.Windows.Forms.HScrollBar()
        Me.Cbo_unit3 = New System.Windows.Forms.ComboBox()
        Me.mpomp = New System.Windows.Forms.PictureBox()
        Me.mwarmtewiel = New System.Windows.Forms.PictureBox()
        Me.mverwarmen = New System.Windows.Forms.PictureBox()
        Me.mkoelen = New System.Windows.Forms.PictureBox()
        Me.mbevochtigen = New System.Windows.Forms.PictureBox()
        Me.kantherm_a = New System.Windows.Forms.PictureBox()
        Me.mcondens_a = New System.Windows.Forms.PictureBox()
        Me.mcondens_b = New System.Windows.Forms.PictureBox()
        Me.mcondens_c = New System.Windows.Forms.PictureBox()
        Me.pbx_kantherm = New System.Windows.Forms.PictureBox()
        Me.pbx_k_wtw = New System.Windows.Forms.PictureBox()
        Me.warmtepomp = New System.Windows.Forms.PictureBox()
        Me.mventilator = New System.Windows.Forms.PictureBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.mleeg = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.pbx_munit7a_c, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.munits.SuspendLayout()
        CType(Me.pbx_munit8_c, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_wtw_2.SuspendLayout()
        Me.fra_wtw_1.SuspendLayout()
        CType(Me.pbx_heatpump2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_munit7b_c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_munit2a_c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_plus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.heatexchange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_heatpump, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_unit7a.SuspendLayout()
        Me.fra_unit2a.SuspendLayout()
        Me.fra_unit6b.SuspendLayout()
        Me.fra_unit1b.SuspendLayout()
        CType(Me.warmtepomp_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_unit5_kw.SuspendLayout()
        Me.fra_unit4_kw.SuspendLayout()
        Me.fra_unit3_kw.SuspendLayout()
        Me.mbuitenunit.SuspendLayout()
        CType(Me.warmtewiel_b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.warmtewiel_a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kantherm_b, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_unit7b.SuspendLayout()
        CType(Me.Pbx_unit7b, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_qm_toev.SuspendLayout()
        Me.fra_unit8.SuspendLayout()
        Me.fra_unit1a.SuspendLayout()
        Me.fra_unit5.SuspendLayout()
        Me.fra_unit4.SuspendLayout()
        Me.fra_unit3.SuspendLayout()
        Me.fra_unit2b.SuspendLayout()
        CType(Me.Pbx_unit2b, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_wtw_a.SuspendLayout()
        CType(Me.pbx_munit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_munit5_c, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.evmelor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.warmtepomp_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.warmtewiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kantherm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kruisstroomwisselaar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.twincoil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_compressor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_evaporator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_condensor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_wtw_T.SuspendLayout()
        CType(Me.pbx_munit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kleppen_3.SuspendLayout()
        CType(Me.pbx_munit4_c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_munit3_c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_munit2b_c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_munit1_c, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.munit6a.SuspendLayout()
        Me.munit5.SuspendLayout()
        CType(Me.munit5_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.munit4.SuspendLayout()
        CType(Me.munit4_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.munit3.SuspendLayout()
        CType(Me.munit3_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mpomp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mwarmtewiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mverwarmen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mkoelen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mbevochtigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kantherm_a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mcondens_a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mcondens_b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mcondens_c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_kantherm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_k_wtw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.warmtepomp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mventilator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mleeg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_UNIT1_Con
        '
        Me.Lbl_UNIT1_Con.Location = New System.Drawing.Point(239, 167)
        Me.Lbl_UNIT1_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1_Con.Name = "Lbl_UNIT1_Con"
        Me.Lbl_UNIT1_Con.Size = New System.Drawing.Size(60, 14)
        Me.Lbl_UNIT1_Con.TabIndex = 69
        Me.Lbl_UNIT1_Con.Text = "UNIT1_C"
        '
        'Lbl_UNIT2b_Con
        '
        Me.Lbl_UNIT2b_Con.Location = New System.Drawing.Point(384, 175)
        Me.Lbl_UNIT2b_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2b_Con.Name = "Lbl_UNIT2b_Con"
        Me.Lbl_UNIT2b_Con.Size = New System.Drawing.Size(60, 14)
        Me.Lbl_UNIT2b_Con.TabIndex = 68
        Me.Lbl_UNIT2b_Con.Text = "UNIT2b_C"
        '
        'pbx_munit7a_c
        '
        Me.pbx_munit7a_c.Image = CType(resources.GetObject("pbx_munit7a_c.Image"), System.Drawing.Image)
        Me.pbx_munit7a_c.Location = New System.Drawing.Point(299, 319)
        Me.pbx_munit7a_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit7a_c.Name = "pbx_munit7a_c"
        Me.pbx_munit7a_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit7a_c.TabIndex = 65
        Me.pbx_munit7a_c.TabStop = False
        '
        'munits
        '
        Me.munits.BackColor = System.Drawing.Color.White
        Me.munits.Controls.Add(Me.Lbl_UNIT8_Con)
        Me.munits.Controls.Add(Me.pbx_munit8_c)
        Me.munits.Controls.Add(Me.Lbl_UNIT_t1)
        Me.munits.Controls.Add(Me.Lbl_UNIT_kw)
        Me.munits.Controls.Add(Me.fra_wtw_2)
        Me.munits.Controls.Add(Me.fra_wtw_1)
        Me.munits.Controls.Add(Me.pbx_heatpump2)
        Me.munits.Controls.Add(Me.Lbl_UNIT7b_Con)
        Me.munits.Controls.Add(Me.pbx_munit7b_c)
        Me.munits.Controls.Add(Me.pbx_munit2a_c)
        Me.munits.Controls.Add(Me.Lbl_UNIT2a_Con)
        Me.munits.Controls.Add(Me.pbx_plus)
        Me.munits.Controls.Add(Me.pbx_min)
        Me.munits.Controls.Add(Me.fra_room)
        Me.munits.Controls.Add(Me.lbl_e_input2)
        Me.munits.Controls.Add(Me.heatexchange)
        Me.munits.Controls.Add(Me.pbx_heatpump)
        Me.munits.Controls.Add(Me.fra_unit7a)
        Me.munits.Controls.Add(Me.fra_unit2a)
        Me.munits.Controls.Add(Me.fra_unit6b)
        Me.munits.Controls.Add(Me.fra_unit1b)
        Me.munits.Controls.Add(Me.warmtepomp_2)
        Me.munits.Controls.Add(Me.lbl_e_input)
        Me.munits.Controls.Add(Me.fra_unit5_kw)
        Me.munits.Controls.Add(Me.fra_unit4_kw)
        Me.munits.Controls.Add(Me.fra_unit3_kw)
        Me.munits.Controls.Add(Me.Btn_print_screen)
        Me.munits.Controls.Add(Me.mbuitenunit)
        Me.munits.Controls.Add(Me.warmtewiel_b)
        Me.munits.Controls.Add(Me.warmtewiel_a)
        Me.munits.Controls.Add(Me.lbl_v_terug)
        Me.munits.Controls.Add(Me.kantherm_b)
        Me.munits.Controls.Add(Me.fra_unit7b)
        Me.munits.Controls.Add(Me.fra_qm_toev)
        Me.munits.Controls.Add(Me.fra_unit8)
        Me.munits.Controls.Add(Me.fra_unit1a)
        Me.munits.Controls.Add(Me.fra_unit5)
        Me.munits.Controls.Add(Me.fra_unit4)
        Me.munits.Controls.Add(Me.fra_unit3)
        Me.munits.Controls.Add(Me.fra_unit2b)
        Me.munits.Controls.Add(Me.fra_wtw_a)
        Me.munits.Controls.Add(Me.Lbl_UNIT1_Con)
        Me.munits.Controls.Add(Me.Lbl_UNIT2b_Con)
        Me.munits.Controls.Add(Me.pbx_munit7a_c)
        Me.munits.Controls.Add(Me.pbx_munit5_c)
        Me.munits.Controls.Add(Me.Lbl_UNIT3_Con)
        Me.munits.Controls.Add(Me.GroupBox2)
        Me.munits.Controls.Add(Me.fra_wtw_T)
        Me.munits.Controls.Add(Me.hsb_kleppen)
        Me.munits.Controls.Add(Me.lbl_klep_servo)
        Me.munits.Controls.Add(Me.GroupBox5)
        Me.munits.Controls.Add(Me.kleppen_3)
        Me.munits.Controls.Add(Me.GroupBox3)
        Me.munits.Controls.Add(Me.kleppen_2)
        Me.munits.Controls.Add(Me.kleppen_1)
        Me.munits.Controls.Add(Me.Lbl_UNITs_Con)
        Me.munits.Controls.Add(Me.pbx_munit4_c)
        Me.munits.Controls.Add(Me.pbx_munit3_c)
        Me.munits.Controls.Add(Me.pbx_munit2b_c)
        Me.munits.Controls.Add(Me.pbx_munit1_c)
        Me.munits.Controls.Add(Me.Lbl_UNIT7a_Con)
        Me.munits.Controls.Add(Me.munit6a)
        Me.munits.Controls.Add(Me.Lbl_UNIT5_Con)
        Me.munits.Controls.Add(Me.Lbl_UNIT4_Con)
        Me.munits.Controls.Add(Me.munit5)
        Me.munits.Controls.Add(Me.munit4)
        Me.munits.Controls.Add(Me.munit3)
        Me.munits.Controls.Add(Me.mpomp)
        Me.munits.Controls.Add(Me.mwarmtewiel)
        Me.munits.Controls.Add(Me.mverwarmen)
        Me.munits.Controls.Add(Me.mkoelen)
        Me.munits.Controls.Add(Me.mbevochtigen)
        Me.munits.Controls.Add(Me.kantherm_a)
        Me.munits.Controls.Add(Me.mcondens_a)
        Me.munits.Controls.Add(Me.mcondens_b)
        Me.munits.Controls.Add(Me.mcondens_c)
        Me.munits.Controls.Add(Me.pbx_kantherm)
        Me.munits.Controls.Add(Me.pbx_k_wtw)
        Me.munits.Controls.Add(Me.warmtepomp)
        Me.munits.Controls.Add(Me.mventilator)
        Me.munits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.munits.Location = New System.Drawing.Point(0, 0)
        Me.munits.Margin = New System.Windows.Forms.Padding(2)
        Me.munits.Name = "munits"
        Me.munits.Padding = New System.Windows.Forms.Padding(2)
        Me.munits.Size = New System.Drawing.Size(976, 489)
        Me.munits.TabIndex = 33
        Me.munits.TabStop = False
        Me.munits.Text = "1 kg lucht"
        '
        'Lbl_UNIT8_Con
        '
        Me.Lbl_UNIT8_Con.Location = New System.Drawing.Point(51, 365)
        Me.Lbl_UNIT8_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT8_Con.Name = "Lbl_UNIT8_Con"
        Me.Lbl_UNIT8_Con.Size = New System.Drawing.Size(59, 14)
        Me.Lbl_UNIT8_Con.TabIndex = 137
        Me.Lbl_UNIT8_Con.Text = "Lbl_UNIT8_Con"
        '
        'pbx_munit8_c
        '
        Me.pbx_munit8_c.Image = CType(resources.GetObject("pbx_munit8_c.Image"), System.Drawing.Image)
        Me.pbx_munit8_c.Location = New System.Drawing.Point(60, 334)
        Me.pbx_munit8_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit8_c.Name = "pbx_munit8_c"
        Me.pbx_munit8_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit8_c.TabIndex = 136
        Me.pbx_munit8_c.TabStop = False
        '
        'Lbl_UNIT_t1
        '
        Me.Lbl_UNIT_t1.Location = New System.Drawing.Point(162, 15)
        Me.Lbl_UNIT_t1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT_t1.Name = "Lbl_UNIT_t1"
        Me.Lbl_UNIT_t1.Size = New System.Drawing.Size(192, 14)
        Me.Lbl_UNIT_t1.TabIndex = 132
        Me.Lbl_UNIT_t1.Text = "Lbl_UNIT_t1"
        '
        'Lbl_UNIT_kw
        '
        Me.Lbl_UNIT_kw.Location = New System.Drawing.Point(85, 15)
        Me.Lbl_UNIT_kw.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT_kw.Name = "Lbl_UNIT_kw"
        Me.Lbl_UNIT_kw.Size = New System.Drawing.Size(75, 14)
        Me.Lbl_UNIT_kw.TabIndex = 131
        Me.Lbl_UNIT_kw.Text = "Lbl_UNIT_kw"
        '
        'fra_wtw_2
        '
        Me.fra_wtw_2.Controls.Add(Me.hsb_wtw_2)
        Me.fra_wtw_2.Location = New System.Drawing.Point(683, 357)
        Me.fra_wtw_2.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_wtw_2.Name = "fra_wtw_2"
        Me.fra_wtw_2.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_wtw_2.Size = New System.Drawing.Size(75, 38)
        Me.fra_wtw_2.TabIndex = 129
        Me.fra_wtw_2.TabStop = False
        Me.fra_wtw_2.Text = "rendement_wtw_2"
        '
        'hsb_wtw_2
        '
        Me.hsb_wtw_2.LargeChange = 1
        Me.hsb_wtw_2.Location = New System.Drawing.Point(5, 15)
        Me.hsb_wtw_2.Name = "hsb_wtw_2"
        Me.hsb_wtw_2.Size = New System.Drawing.Size(64, 16)
        Me.hsb_wtw_2.TabIndex = 0
        Me.hsb_wtw_2.Value = 95
        '
        'fra_wtw_1
        '
        Me.fra_wtw_1.Controls.Add(Me.hsb_wtw_1)
        Me.fra_wtw_1.Location = New System.Drawing.Point(691, 296)
        Me.fra_wtw_1.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_wtw_1.Name = "fra_wtw_1"
        Me.fra_wtw_1.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_wtw_1.Size = New System.Drawing.Size(75, 38)
        Me.fra_wtw_1.TabIndex = 128
        Me.fra_wtw_1.TabStop = False
        Me.fra_wtw_1.Text = "rendement_wtw_1"
        '
        'hsb_wtw_1
        '
        Me.hsb_wtw_1.LargeChange = 1
        Me.hsb_wtw_1.Location = New System.Drawing.Point(5, 14)
        Me.hsb_wtw_1.Name = "hsb_wtw_1"
        Me.hsb_wtw_1.Size = New System.Drawing.Size(64, 16)
        Me.hsb_wtw_1.TabIndex = 0
        Me.hsb_wtw_1.Value = 95
        '
        'pbx_heatpump2
        '
        Me.pbx_heatpump2.Image = CType(resources.GetObject("pbx_heatpump2.Image"), System.Drawing.Image)
        Me.pbx_heatpump2.Location = New System.Drawing.Point(555, 334)
        Me.pbx_heatpump2.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_heatpump2.Name = "pbx_heatpump2"
        Me.pbx_heatpump2.Size = New System.Drawing.Size(34, 31)
        Me.pbx_heatpump2.TabIndex = 127
        Me.pbx_heatpump2.TabStop = False
        '
        'Lbl_UNIT7b_Con
        '
        Me.Lbl_UNIT7b_Con.Location = New System.Drawing.Point(188, 357)
        Me.Lbl_UNIT7b_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7b_Con.Name = "Lbl_UNIT7b_Con"
        Me.Lbl_UNIT7b_Con.Size = New System.Drawing.Size(59, 13)
        Me.Lbl_UNIT7b_Con.TabIndex = 126
        Me.Lbl_UNIT7b_Con.Text = "UNIT7b_Con"
        '
        'pbx_munit7b_c
        '
        Me.pbx_munit7b_c.Image = CType(resources.GetObject("pbx_munit7b_c.Image"), System.Drawing.Image)
        Me.pbx_munit7b_c.Location = New System.Drawing.Point(188, 311)
        Me.pbx_munit7b_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit7b_c.Name = "pbx_munit7b_c"
        Me.pbx_munit7b_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit7b_c.TabIndex = 125
        Me.pbx_munit7b_c.TabStop = False
        '
        'pbx_munit2a_c
        '
        Me.pbx_munit2a_c.Image = CType(resources.GetObject("pbx_munit2a_c.Image"), System.Drawing.Image)
        Me.pbx_munit2a_c.Location = New System.Drawing.Point(333, 144)
        Me.pbx_munit2a_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit2a_c.Name = "pbx_munit2a_c"
        Me.pbx_munit2a_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit2a_c.TabIndex = 122
        Me.pbx_munit2a_c.TabStop = False
        '
        'Lbl_UNIT2a_Con
        '
        Me.Lbl_UNIT2a_Con.Location = New System.Drawing.Point(333, 175)
        Me.Lbl_UNIT2a_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2a_Con.Name = "Lbl_UNIT2a_Con"
        Me.Lbl_UNIT2a_Con.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_UNIT2a_Con.TabIndex = 121
        Me.Lbl_UNIT2a_Con.Text = "UNIT2a_Con"
        '
        'pbx_plus
        '
        Me.pbx_plus.Image = CType(resources.GetObject("pbx_plus.Image"), System.Drawing.Image)
        Me.pbx_plus.Location = New System.Drawing.Point(894, 335)
        Me.pbx_plus.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_plus.Name = "pbx_plus"
        Me.pbx_plus.Size = New System.Drawing.Size(17, 15)
        Me.pbx_plus.TabIndex = 119
        Me.pbx_plus.TabStop = False
        '
        'pbx_min
        '
        Me.pbx_min.Image = CType(resources.GetObject("pbx_min.Image"), System.Drawing.Image)
        Me.pbx_min.Location = New System.Drawing.Point(917, 350)
        Me.pbx_min.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_min.Name = "pbx_min"
        Me.pbx_min.Size = New System.Drawing.Size(17, 15)
        Me.pbx_min.TabIndex = 118
        Me.pbx_min.TabStop = False
        '
        'fra_room
        '
        Me.fra_room.BackColor = System.Drawing.Color.Cyan
        Me.fra_room.Location = New System.Drawing.Point(725, 235)
        Me.fra_room.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_room.Name = "fra_room"
        Me.fra_room.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_room.Size = New System.Drawing.Size(96, 67)
        Me.fra_room.TabIndex = 117
        Me.fra_room.TabStop = False
        Me.fra_room.Text = "Room"
        '
        'lbl_e_input2
        '
        Me.lbl_e_input2.Location = New System.Drawing.Point(51, 395)
        Me.lbl_e_input2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_e_input2.Name = "lbl_e_input2"
        Me.lbl_e_input2.Size = New System.Drawing.Size(128, 13)
        Me.lbl_e_input2.TabIndex = 114
        Me.lbl_e_input2.Text = "e_input2"
        '
        'heatexchange
        '
        Me.heatexchange.ErrorImage = CType(resources.GetObject("heatexchange.ErrorImage"), System.Drawing.Image)
        Me.heatexchange.Image = CType(resources.GetObject("heatexchange.Image"), System.Drawing.Image)
        Me.heatexchange.Location = New System.Drawing.Point(137, 350)
        Me.heatexchange.Margin = New System.Windows.Forms.Padding(2)
        Me.heatexchange.Name = "heatexchange"
        Me.heatexchange.Size = New System.Drawing.Size(43, 76)
        Me.heatexchange.TabIndex = 108
        Me.heatexchange.TabStop = False
        '
        'pbx_heatpump
        '
        Me.pbx_heatpump.Image = CType(resources.GetObject("pbx_heatpump.Image"), System.Drawing.Image)
        Me.pbx_heatpump.Location = New System.Drawing.Point(393, 213)
        Me.pbx_heatpump.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_heatpump.Name = "pbx_heatpump"
        Me.pbx_heatpump.Size = New System.Drawing.Size(34, 31)
        Me.pbx_heatpump.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_heatpump.TabIndex = 107
        Me.pbx_heatpump.TabStop = False
        '
        'fra_unit7a
        '
        Me.fra_unit7a.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit7a.Controls.Add(Me.Lbl_UNIT7a_ld)
        Me.fra_unit7a.Controls.Add(Me.Lbl_UNIT7a_ekj)
        Me.fra_unit7a.Controls.Add(Me.Lbl_UNIT7a_abs)
        Me.fra_unit7a.Controls.Add(Me.Lbl_UNIT7a_rv)
        Me.fra_unit7a.Controls.Add(Me.Lbl_UNIT7a_T)
        Me.fra_unit7a.Location = New System.Drawing.Point(239, 220)
        Me.fra_unit7a.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit7a.Name = "fra_unit7a"
        Me.fra_unit7a.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit7a.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit7a.TabIndex = 105
        Me.fra_unit7a.TabStop = False
        '
        'Lbl_UNIT7a_ld
        '
        Me.Lbl_UNIT7a_ld.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT7a_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7a_ld.Name = "Lbl_UNIT7a_ld"
        Me.Lbl_UNIT7a_ld.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT7a_ld.TabIndex = 4
        Me.Lbl_UNIT7a_ld.Text = "UNIT7a_ld"
        '
        'Lbl_UNIT7a_ekj
        '
        Me.Lbl_UNIT7a_ekj.Location = New System.Drawing.Point(1, 53)
        Me.Lbl_UNIT7a_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7a_ekj.Name = "Lbl_UNIT7a_ekj"
        Me.Lbl_UNIT7a_ekj.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT7a_ekj.TabIndex = 3
        Me.Lbl_UNIT7a_ekj.Text = "UNIT7a_ekj"
        '
        'Lbl_UNIT7a_abs
        '
        Me.Lbl_UNIT7a_abs.Location = New System.Drawing.Point(1, 39)
        Me.Lbl_UNIT7a_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7a_abs.Name = "Lbl_UNIT7a_abs"
        Me.Lbl_UNIT7a_abs.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT7a_abs.TabIndex = 2
        Me.Lbl_UNIT7a_abs.Text = "UNIT7a_abs"
        '
        'Lbl_UNIT7a_rv
        '
        Me.Lbl_UNIT7a_rv.Location = New System.Drawing.Point(1, 25)
        Me.Lbl_UNIT7a_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7a_rv.Name = "Lbl_UNIT7a_rv"
        Me.Lbl_UNIT7a_rv.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT7a_rv.TabIndex = 1
        Me.Lbl_UNIT7a_rv.Text = "UNIT7a_rv"
        '
        'Lbl_UNIT7a_T
        '
        Me.Lbl_UNIT7a_T.Location = New System.Drawing.Point(1, 8)
        Me.Lbl_UNIT7a_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7a_T.Name = "Lbl_UNIT7a_T"
        Me.Lbl_UNIT7a_T.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT7a_T.TabIndex = 0
        Me.Lbl_UNIT7a_T.Text = "UNIT7a_T"
        '
        'fra_unit2a
        '
        Me.fra_unit2a.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit2a.Controls.Add(Me.Lbl_UNIT2a_ld)
        Me.fra_unit2a.Controls.Add(Me.Lbl_UNIT2a_ekj)
        Me.fra_unit2a.Controls.Add(Me.Lbl_UNIT2a_abs)
        Me.fra_unit2a.Controls.Add(Me.Lbl_UNIT2a_rv)
        Me.fra_unit2a.Controls.Add(Me.Lbl_UNIT2a_T)
        Me.fra_unit2a.Location = New System.Drawing.Point(327, 53)
        Me.fra_unit2a.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit2a.Name = "fra_unit2a"
        Me.fra_unit2a.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit2a.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit2a.TabIndex = 104
        Me.fra_unit2a.TabStop = False
        '
        'Lbl_UNIT2a_ld
        '
        Me.Lbl_UNIT2a_ld.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT2a_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2a_ld.Name = "Lbl_UNIT2a_ld"
        Me.Lbl_UNIT2a_ld.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT2a_ld.TabIndex = 4
        Me.Lbl_UNIT2a_ld.Text = "UNIT2a_ld"
        '
        'Lbl_UNIT2a_ekj
        '
        Me.Lbl_UNIT2a_ekj.Location = New System.Drawing.Point(1, 50)
        Me.Lbl_UNIT2a_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2a_ekj.Name = "Lbl_UNIT2a_ekj"
        Me.Lbl_UNIT2a_ekj.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT2a_ekj.TabIndex = 3
        Me.Lbl_UNIT2a_ekj.Text = "UNIT2a_ekj"
        '
        'Lbl_UNIT2a_abs
        '
        Me.Lbl_UNIT2a_abs.Location = New System.Drawing.Point(1, 36)
        Me.Lbl_UNIT2a_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2a_abs.Name = "Lbl_UNIT2a_abs"
        Me.Lbl_UNIT2a_abs.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT2a_abs.TabIndex = 2
        Me.Lbl_UNIT2a_abs.Text = "UNIT2a_abs"
        '
        'Lbl_UNIT2a_rv
        '
        Me.Lbl_UNIT2a_rv.Location = New System.Drawing.Point(1, 22)
        Me.Lbl_UNIT2a_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2a_rv.Name = "Lbl_UNIT2a_rv"
        Me.Lbl_UNIT2a_rv.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT2a_rv.TabIndex = 1
        Me.Lbl_UNIT2a_rv.Text = "UNIT2a_rv"
        '
        'Lbl_UNIT2a_T
        '
        Me.Lbl_UNIT2a_T.Location = New System.Drawing.Point(1, 8)
        Me.Lbl_UNIT2a_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2a_T.Name = "Lbl_UNIT2a_T"
        Me.Lbl_UNIT2a_T.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT2a_T.TabIndex = 0
        Me.Lbl_UNIT2a_T.Text = "UNIT2a_T"
        '
        'fra_unit6b
        '
        Me.fra_unit6b.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit6b.Controls.Add(Me.Lbl_UNIT6b_ld)
        Me.fra_unit6b.Controls.Add(Me.Lbl_UNIT6b_ekj)
        Me.fra_unit6b.Controls.Add(Me.Lbl_UNIT6b_abs)
        Me.fra_unit6b.Controls.Add(Me.Lbl_UNIT6b_rv)
        Me.fra_unit6b.Controls.Add(Me.Lbl_UNIT6b_T)
        Me.fra_unit6b.Location = New System.Drawing.Point(350, 228)
        Me.fra_unit6b.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit6b.Name = "fra_unit6b"
        Me.fra_unit6b.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit6b.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit6b.TabIndex = 103
        Me.fra_unit6b.TabStop = False
        '
        'Lbl_UNIT6b_ld
        '
        Me.Lbl_UNIT6b_ld.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT6b_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6b_ld.Name = "Lbl_UNIT6b_ld"
        Me.Lbl_UNIT6b_ld.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT6b_ld.TabIndex = 4
        Me.Lbl_UNIT6b_ld.Text = "UNIT6b_ld"
        '
        'Lbl_UNIT6b_ekj
        '
        Me.Lbl_UNIT6b_ekj.Location = New System.Drawing.Point(1, 50)
        Me.Lbl_UNIT6b_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6b_ekj.Name = "Lbl_UNIT6b_ekj"
        Me.Lbl_UNIT6b_ekj.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT6b_ekj.TabIndex = 3
        Me.Lbl_UNIT6b_ekj.Text = "UNIT6b_ekj"
        '
        'Lbl_UNIT6b_abs
        '
        Me.Lbl_UNIT6b_abs.Location = New System.Drawing.Point(1, 36)
        Me.Lbl_UNIT6b_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6b_abs.Name = "Lbl_UNIT6b_abs"
        Me.Lbl_UNIT6b_abs.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT6b_abs.TabIndex = 2
        Me.Lbl_UNIT6b_abs.Text = "UNIT6b_abs"
        '
        'Lbl_UNIT6b_rv
        '
        Me.Lbl_UNIT6b_rv.Location = New System.Drawing.Point(1, 22)
        Me.Lbl_UNIT6b_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6b_rv.Name = "Lbl_UNIT6b_rv"
        Me.Lbl_UNIT6b_rv.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT6b_rv.TabIndex = 1
        Me.Lbl_UNIT6b_rv.Text = "UNIT6b_rv"
        '
        'Lbl_UNIT6b_T
        '
        Me.Lbl_UNIT6b_T.Location = New System.Drawing.Point(1, 8)
        Me.Lbl_UNIT6b_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6b_T.Name = "Lbl_UNIT6b_T"
        Me.Lbl_UNIT6b_T.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT6b_T.TabIndex = 0
        Me.Lbl_UNIT6b_T.Text = "UNIT6b_T"
        '
        'fra_unit1b
        '
        Me.fra_unit1b.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit1b.Controls.Add(Me.Lbl_UNIT1b_ekj)
        Me.fra_unit1b.Controls.Add(Me.Lbl_UNIT1b_abs)
        Me.fra_unit1b.Controls.Add(Me.Lbl_UNIT1b_rv)
        Me.fra_unit1b.Controls.Add(Me.Lbl_UNIT1b_T)
        Me.fra_unit1b.Location = New System.Drawing.Point(239, 45)
        Me.fra_unit1b.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit1b.Name = "fra_unit1b"
        Me.fra_unit1b.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit1b.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit1b.TabIndex = 102
        Me.fra_unit1b.TabStop = False
        '
        'Lbl_UNIT1b_ekj
        '
        Me.Lbl_UNIT1b_ekj.Location = New System.Drawing.Point(1, 76)
        Me.Lbl_UNIT1b_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1b_ekj.Name = "Lbl_UNIT1b_ekj"
        Me.Lbl_UNIT1b_ekj.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT1b_ekj.TabIndex = 3
        Me.Lbl_UNIT1b_ekj.Text = "UNIT1b_ekj"
        '
        'Lbl_UNIT1b_abs
        '
        Me.Lbl_UNIT1b_abs.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT1b_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1b_abs.Name = "Lbl_UNIT1b_abs"
        Me.Lbl_UNIT1b_abs.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT1b_abs.TabIndex = 2
        Me.Lbl_UNIT1b_abs.Text = "UNIT1b_abs"
        '
        'Lbl_UNIT1b_rv
        '
        Me.Lbl_UNIT1b_rv.Location = New System.Drawing.Point(1, 50)
        Me.Lbl_UNIT1b_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1b_rv.Name = "Lbl_UNIT1b_rv"
        Me.Lbl_UNIT1b_rv.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT1b_rv.TabIndex = 1
        Me.Lbl_UNIT1b_rv.Text = "UNIT1b_rv"
        '
        'Lbl_UNIT1b_T
        '
        Me.Lbl_UNIT1b_T.Location = New System.Drawing.Point(1, 36)
        Me.Lbl_UNIT1b_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1b_T.Name = "Lbl_UNIT1b_T"
        Me.Lbl_UNIT1b_T.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT1b_T.TabIndex = 0
        Me.Lbl_UNIT1b_T.Text = "UNIT1b_T"
        '
        'warmtepomp_2
        '
        Me.warmtepomp_2.Image = CType(resources.GetObject("warmtepomp_2.Image"), System.Drawing.Image)
        Me.warmtepomp_2.Location = New System.Drawing.Point(631, 304)
        Me.warmtepomp_2.Margin = New System.Windows.Forms.Padding(2)
        Me.warmtepomp_2.Name = "warmtepomp_2"
        Me.warmtepomp_2.Size = New System.Drawing.Size(34, 83)
        Me.warmtepomp_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.warmtepomp_2.TabIndex = 101
        Me.warmtepomp_2.TabStop = False
        '
        'lbl_e_input
        '
        Me.lbl_e_input.Location = New System.Drawing.Point(341, 198)
        Me.lbl_e_input.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_e_input.Name = "lbl_e_input"
        Me.lbl_e_input.Size = New System.Drawing.Size(119, 15)
        Me.lbl_e_input.TabIndex = 98
        Me.lbl_e_input.Text = "< e_input"
        '
        'fra_unit5_kw
        '
        Me.fra_unit5_kw.Controls.Add(Me.lbl_unit5_e_input)
        Me.fra_unit5_kw.Controls.Add(Me.lbl_unit5_condensor)
        Me.fra_unit5_kw.Controls.Add(Me.lbl_unit5_verdamper)
        Me.fra_unit5_kw.Location = New System.Drawing.Point(751, 2)
        Me.fra_unit5_kw.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit5_kw.Name = "fra_unit5_kw"
        Me.fra_unit5_kw.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit5_kw.Size = New System.Drawing.Size(154, 45)
        Me.fra_unit5_kw.TabIndex = 95
        Me.fra_unit5_kw.TabStop = False
        Me.fra_unit5_kw.Text = "Evaporator    Condensor"
        '
        'lbl_unit5_e_input
        '
        Me.lbl_unit5_e_input.Location = New System.Drawing.Point(17, 31)
        Me.lbl_unit5_e_input.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit5_e_input.Name = "lbl_unit5_e_input"
        Me.lbl_unit5_e_input.Size = New System.Drawing.Size(102, 13)
        Me.lbl_unit5_e_input.TabIndex = 2
        Me.lbl_unit5_e_input.Text = "unit5_e_input"
        '
        'lbl_unit5_condensor
        '
        Me.lbl_unit5_condensor.Location = New System.Drawing.Point(77, 13)
        Me.lbl_unit5_condensor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit5_condensor.Name = "lbl_unit5_condensor"
        Me.lbl_unit5_condensor.Size = New System.Drawing.Size(69, 14)
        Me.lbl_unit5_condensor.TabIndex = 1
        Me.lbl_unit5_condensor.Text = "unit4_condensor"
        '
        'lbl_unit5_verdamper
        '
        Me.lbl_unit5_verdamper.Location = New System.Drawing.Point(9, 13)
        Me.lbl_unit5_verdamper.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit5_verdamper.Name = "lbl_unit5_verdamper"
        Me.lbl_unit5_verdamper.Size = New System.Drawing.Size(68, 14)
        Me.lbl_unit5_verdamper.TabIndex = 0
        Me.lbl_unit5_verdamper.Text = "unit5_verdamper"
        '
        'fra_unit4_kw
        '
        Me.fra_unit4_kw.Controls.Add(Me.lbl_unit4_e_input)
        Me.fra_unit4_kw.Controls.Add(Me.lbl_unit4_condensor)
        Me.fra_unit4_kw.Controls.Add(Me.lbl_unit4_verdamper)
        Me.fra_unit4_kw.Location = New System.Drawing.Point(589, 2)
        Me.fra_unit4_kw.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit4_kw.Name = "fra_unit4_kw"
        Me.fra_unit4_kw.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit4_kw.Size = New System.Drawing.Size(154, 45)
        Me.fra_unit4_kw.TabIndex = 94
        Me.fra_unit4_kw.TabStop = False
        Me.fra_unit4_kw.Text = "Evaporator    Condensor"
        '
        'lbl_unit4_e_input
        '
        Me.lbl_unit4_e_input.Location = New System.Drawing.Point(17, 31)
        Me.lbl_unit4_e_input.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit4_e_input.Name = "lbl_unit4_e_input"
        Me.lbl_unit4_e_input.Size = New System.Drawing.Size(102, 13)
        Me.lbl_unit4_e_input.TabIndex = 2
        Me.lbl_unit4_e_input.Text = "unit4_e_input"
        '
        'lbl_unit4_condensor
        '
        Me.lbl_unit4_condensor.Location = New System.Drawing.Point(77, 13)
        Me.lbl_unit4_condensor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit4_condensor.Name = "lbl_unit4_condensor"
        Me.lbl_unit4_condensor.Size = New System.Drawing.Size(69, 14)
        Me.lbl_unit4_condensor.TabIndex = 1
        Me.lbl_unit4_condensor.Text = "unit4_condensor"
        '
        'lbl_unit4_verdamper
        '
        Me.lbl_unit4_verdamper.Location = New System.Drawing.Point(9, 13)
        Me.lbl_unit4_verdamper.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit4_verdamper.Name = "lbl_unit4_verdamper"
        Me.lbl_unit4_verdamper.Size = New System.Drawing.Size(68, 14)
        Me.lbl_unit4_verdamper.TabIndex = 0
        Me.lbl_unit4_verdamper.Text = "unit4_verdamper"
        '
        'fra_unit3_kw
        '
        Me.fra_unit3_kw.Controls.Add(Me.lbl_unit3_e_input)
        Me.fra_unit3_kw.Controls.Add(Me.lbl_unit3_condensor)
        Me.fra_unit3_kw.Controls.Add(Me.lbl_unit3_verdamper)
        Me.fra_unit3_kw.Location = New System.Drawing.Point(427, 2)
        Me.fra_unit3_kw.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit3_kw.Name = "fra_unit3_kw"
        Me.fra_unit3_kw.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit3_kw.Size = New System.Drawing.Size(156, 51)
        Me.fra_unit3_kw.TabIndex = 93
        Me.fra_unit3_kw.TabStop = False
        Me.fra_unit3_kw.Text = "Evaporator    Condensor"
        '
        'lbl_unit3_e_input
        '
        Me.lbl_unit3_e_input.Location = New System.Drawing.Point(11, 31)
        Me.lbl_unit3_e_input.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit3_e_input.Name = "lbl_unit3_e_input"
        Me.lbl_unit3_e_input.Size = New System.Drawing.Size(103, 13)
        Me.lbl_unit3_e_input.TabIndex = 100
        Me.lbl_unit3_e_input.Text = "unit3_e_input"
        '
        'lbl_unit3_condensor
        '
        Me.lbl_unit3_condensor.Location = New System.Drawing.Point(77, 13)
        Me.lbl_unit3_condensor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit3_condensor.Name = "lbl_unit3_condensor"
        Me.lbl_unit3_condensor.Size = New System.Drawing.Size(69, 14)
        Me.lbl_unit3_condensor.TabIndex = 95
        Me.lbl_unit3_condensor.Text = "UNIT3_Condensor"
        '
        'lbl_unit3_verdamper
        '
        Me.lbl_unit3_verdamper.Location = New System.Drawing.Point(9, 13)
        Me.lbl_unit3_verdamper.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_unit3_verdamper.Name = "lbl_unit3_verdamper"
        Me.lbl_unit3_verdamper.Size = New System.Drawing.Size(68, 16)
        Me.lbl_unit3_verdamper.TabIndex = 94
        Me.lbl_unit3_verdamper.Text = "UNIT3_Verdamper"
        '
        'Btn_print_screen
        '
        Me.Btn_print_screen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_print_screen.Location = New System.Drawing.Point(880, 459)
        Me.Btn_print_screen.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_print_screen.Name = "Btn_print_screen"
        Me.Btn_print_screen.Size = New System.Drawing.Size(85, 23)
        Me.Btn_print_screen.TabIndex = 91
        Me.Btn_print_screen.Text = "Print Screen"
        '
        'mbuitenunit
        '
        Me.mbuitenunit.BackColor = System.Drawing.Color.Cyan
        Me.mbuitenunit.Controls.Add(Me.lbl_MBUNIT_ekj)
        Me.mbuitenunit.Controls.Add(Me.lbl_qm_buit)
        Me.mbuitenunit.Controls.Add(Me.lbl_qm_buit_m3)
        Me.mbuitenunit.Controls.Add(Me.lbl_qm_buit_m3_h)
        Me.mbuitenunit.Controls.Add(Me.hsb_mb_ld)
        Me.mbuitenunit.Controls.Add(Me.lbl_mbUNIT_ld)
        Me.mbuitenunit.Controls.Add(Me.lbl_mbUNIT_hoogte)
        Me.mbuitenunit.Controls.Add(Me.hsb_mb_rv)
        Me.mbuitenunit.Controls.Add(Me.lbl_mbUNIT_abs)
        Me.mbuitenunit.Controls.Add(Me.lbl_mbUNIT_rv)
        Me.mbuitenunit.Controls.Add(Me.hsb_mb_t)
        Me.mbuitenunit.Controls.Add(Me.lbl_mbUNIT_TEMP)
        Me.mbuitenunit.Location = New System.Drawing.Point(2, 15)
        Me.mbuitenunit.Margin = New System.Windows.Forms.Padding(2)
        Me.mbuitenunit.Name = "mbuitenunit"
        Me.mbuitenunit.Padding = New System.Windows.Forms.Padding(2)
        Me.mbuitenunit.Size = New System.Drawing.Size(88, 209)
        Me.mbuitenunit.TabIndex = 90
        Me.mbuitenunit.TabStop = False
        Me.mbuitenunit.Text = "buitenlucht"
        '
        'lbl_MBUNIT_ekj
        '
        Me.lbl_MBUNIT_ekj.Location = New System.Drawing.Point(1, 146)
        Me.lbl_MBUNIT_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_MBUNIT_ekj.Name = "lbl_MBUNIT_ekj"
        Me.lbl_MBUNIT_ekj.Size = New System.Drawing.Size(62, 14)
        Me.lbl_MBUNIT_ekj.TabIndex = 12
        Me.lbl_MBUNIT_ekj.Text = "mbuNIT_ekj"
        '
        'lbl_qm_buit
        '
        Me.lbl_qm_buit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_qm_buit.Location = New System.Drawing.Point(2, 168)
        Me.lbl_qm_buit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_qm_buit.Name = "lbl_qm_buit"
        Me.lbl_qm_buit.Size = New System.Drawing.Size(84, 12)
        Me.lbl_qm_buit.TabIndex = 11
        Me.lbl_qm_buit.Text = "qm_buit"
        '
        'lbl_qm_buit_m3
        '
        Me.lbl_qm_buit_m3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_qm_buit_m3.Location = New System.Drawing.Point(2, 180)
        Me.lbl_qm_buit_m3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_qm_buit_m3.Name = "lbl_qm_buit_m3"
        Me.lbl_qm_buit_m3.Size = New System.Drawing.Size(84, 13)
        Me.lbl_qm_buit_m3.TabIndex = 10
        Me.lbl_qm_buit_m3.Text = "qm_buit_m3"
        '
        'lbl_qm_buit_m3_h
        '
        Me.lbl_qm_buit_m3_h.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_qm_buit_m3_h.Location = New System.Drawing.Point(2, 193)
        Me.lbl_qm_buit_m3_h.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_qm_buit_m3_h.Name = "lbl_qm_buit_m3_h"
        Me.lbl_qm_buit_m3_h.Size = New System.Drawing.Size(84, 14)
        Me.lbl_qm_buit_m3_h.TabIndex = 9
        Me.lbl_qm_buit_m3_h.Text = "buit_m3_h"
        '
        'hsb_mb_ld
        '
        Me.hsb_mb_ld.Dock = System.Windows.Forms.DockStyle.Top
        Me.hsb_mb_ld.LargeChange = 1
        Me.hsb_mb_ld.Location = New System.Drawing.Point(2, 117)
        Me.hsb_mb_ld.Maximum = 2534
        Me.hsb_mb_ld.Minimum = -355
        Me.hsb_mb_ld.Name = "hsb_mb_ld"
        Me.hsb_mb_ld.Size = New System.Drawing.Size(84, 16)
        Me.hsb_mb_ld.TabIndex = 8
        '
        'lbl_mbUNIT_ld
        '
        Me.lbl_mbUNIT_ld.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_mbUNIT_ld.Location = New System.Drawing.Point(2, 104)
        Me.lbl_mbUNIT_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_mbUNIT_ld.Name = "lbl_mbUNIT_ld"
        Me.lbl_mbUNIT_ld.Size = New System.Drawing.Size(84, 13)
        Me.lbl_mbUNIT_ld.TabIndex = 7
        Me.lbl_mbUNIT_ld.Text = "UNIT_ld"
        '
        'lbl_mbUNIT_hoogte
        '
        Me.lbl_mbUNIT_hoogte.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_mbUNIT_hoogte.Location = New System.Drawing.Point(2, 90)
        Me.lbl_mbUNIT_hoogte.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_mbUNIT_hoogte.Name = "lbl_mbUNIT_hoogte"
        Me.lbl_mbUNIT_hoogte.Size = New System.Drawing.Size(84, 14)
        Me.lbl_mbUNIT_hoogte.TabIndex = 6
        Me.lbl_mbUNIT_hoogte.Text = "hoogte"
        '
        'hsb_mb_rv
        '
        Me.hsb_mb_rv.Dock = System.Windows.Forms.DockStyle.Top
        Me.hsb_mb_rv.LargeChange = 1
        Me.hsb_mb_rv.Location = New System.Drawing.Point(2, 74)
        Me.hsb_mb_rv.Maximum = 60
        Me.hsb_mb_rv.Minimum = 40
        Me.hsb_mb_rv.Name = "hsb_mb_rv"
        Me.hsb_mb_rv.Size = New System.Drawing.Size(84, 16)
        Me.hsb_mb_rv.TabIndex = 5
        Me.hsb_mb_rv.Value = 50
        '
        'lbl_mbUNIT_abs
        '
        Me.lbl_mbUNIT_abs.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_mbUNIT_abs.Location = New System.Drawing.Point(2, 61)
        Me.lbl_mbUNIT_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_mbUNIT_abs.Name = "lbl_mbUNIT_abs"
        Me.lbl_mbUNIT_abs.Size = New System.Drawing.Size(84, 13)
        Me.lbl_mbUNIT_abs.TabIndex = 3
        Me.lbl_mbUNIT_abs.Text = "_abs"
        '
        'lbl_mbUNIT_rv
        '
        Me.lbl_mbUNIT_rv.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_mbUNIT_rv.Location = New System.Drawing.Point(2, 47)
        Me.lbl_mbUNIT_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_mbUNIT_rv.Name = "lbl_mbUNIT_rv"
        Me.lbl_mbUNIT_rv.Size = New System.Drawing.Size(84, 14)
        Me.lbl_mbUNIT_rv.TabIndex = 2
        Me.lbl_mbUNIT_rv.Text = "UNIT_rv"
        '
        'hsb_mb_t
        '
        Me.hsb_mb_t.Dock = System.Windows.Forms.DockStyle.Top
        Me.hsb_mb_t.LargeChange = 1
        Me.hsb_mb_t.Location = New System.Drawing.Point(2, 31)
        Me.hsb_mb_t.Maximum = 150
        Me.hsb_mb_t.Minimum = 100
        Me.hsb_mb_t.Name = "hsb_mb_t"
        Me.hsb_mb_t.Size = New System.Drawing.Size(84, 16)
        Me.hsb_mb_t.TabIndex = 1
        Me.hsb_mb_t.Value = 100
        '
        'lbl_mbUNIT_TEMP
        '
        Me.lbl_mbUNIT_TEMP.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_mbUNIT_TEMP.Location = New System.Drawing.Point(2, 15)
        Me.lbl_mbUNIT_TEMP.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_mbUNIT_TEMP.Name = "lbl_mbUNIT_TEMP"
        Me.lbl_mbUNIT_TEMP.Size = New System.Drawing.Size(84, 16)
        Me.lbl_mbUNIT_TEMP.TabIndex = 0
        Me.lbl_mbUNIT_TEMP.Text = "TEMP"
        '
        'warmtewiel_b
        '
        Me.warmtewiel_b.Image = CType(resources.GetObject("warmtewiel_b.Image"), System.Drawing.Image)
        Me.warmtewiel_b.Location = New System.Drawing.Point(900, 379)
        Me.warmtewiel_b.Margin = New System.Windows.Forms.Padding(2)
        Me.warmtewiel_b.Name = "warmtewiel_b"
        Me.warmtewiel_b.Size = New System.Drawing.Size(43, 106)
        Me.warmtewiel_b.TabIndex = 87
        Me.warmtewiel_b.TabStop = False
        '
        'warmtewiel_a
        '
        Me.warmtewiel_a.Image = CType(resources.GetObject("warmtewiel_a.Image"), System.Drawing.Image)
        Me.warmtewiel_a.Location = New System.Drawing.Point(845, 385)
        Me.warmtewiel_a.Margin = New System.Windows.Forms.Padding(2)
        Me.warmtewiel_a.Name = "warmtewiel_a"
        Me.warmtewiel_a.Size = New System.Drawing.Size(51, 99)
        Me.warmtewiel_a.TabIndex = 86
        Me.warmtewiel_a.TabStop = False
        '
        'lbl_v_terug
        '
        Me.lbl_v_terug.BackColor = System.Drawing.Color.White
        Me.lbl_v_terug.Location = New System.Drawing.Point(691, 387)
        Me.lbl_v_terug.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_v_terug.Name = "lbl_v_terug"
        Me.lbl_v_terug.Size = New System.Drawing.Size(64, 14)
        Me.lbl_v_terug.TabIndex = 85
        Me.lbl_v_terug.Text = "v_terug"
        '
        'kantherm_b
        '
        Me.kantherm_b.Image = CType(resources.GetObject("kantherm_b.Image"), System.Drawing.Image)
        Me.kantherm_b.Location = New System.Drawing.Point(717, 433)
        Me.kantherm_b.Margin = New System.Windows.Forms.Padding(2)
        Me.kantherm_b.Name = "kantherm_b"
        Me.kantherm_b.Size = New System.Drawing.Size(179, 99)
        Me.kantherm_b.TabIndex = 83
        Me.kantherm_b.TabStop = False
        '
        'fra_unit7b
        '
        Me.fra_unit7b.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit7b.Controls.Add(Me.lbl_UNIT7b_kw)
        Me.fra_unit7b.Controls.Add(Me.Pbx_unit7b)
        Me.fra_unit7b.Controls.Add(Me.Lbl_UNIT7b_ekj)
        Me.fra_unit7b.Controls.Add(Me.Lbl_UNIT7b_T)
        Me.fra_unit7b.Controls.Add(Me.Lbl_UNIT7b_abs)
        Me.fra_unit7b.Controls.Add(Me.Lbl_UNIT7b_rv)
        Me.fra_unit7b.Location = New System.Drawing.Point(181, 218)
        Me.fra_unit7b.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit7b.Name = "fra_unit7b"
        Me.fra_unit7b.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit7b.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit7b.TabIndex = 80
        Me.fra_unit7b.TabStop = False
        '
        'lbl_UNIT7b_kw
        '
        Me.lbl_UNIT7b_kw.Location = New System.Drawing.Point(1, 80)
        Me.lbl_UNIT7b_kw.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_UNIT7b_kw.Name = "lbl_UNIT7b_kw"
        Me.lbl_UNIT7b_kw.Size = New System.Drawing.Size(55, 13)
        Me.lbl_UNIT7b_kw.TabIndex = 64
        Me.lbl_UNIT7b_kw.Text = "UNIT7b_verd"
        Me.lbl_UNIT7b_kw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbx_unit7b
        '
        Me.Pbx_unit7b.Image = CType(resources.GetObject("Pbx_unit7b.Image"), System.Drawing.Image)
        Me.Pbx_unit7b.Location = New System.Drawing.Point(18, 66)
        Me.Pbx_unit7b.Margin = New System.Windows.Forms.Padding(2)
        Me.Pbx_unit7b.Name = "Pbx_unit7b"
        Me.Pbx_unit7b.Size = New System.Drawing.Size(17, 15)
        Me.Pbx_unit7b.TabIndex = 63
        Me.Pbx_unit7b.TabStop = False
        '
        'Lbl_UNIT7b_ekj
        '
        Me.Lbl_UNIT7b_ekj.Location = New System.Drawing.Point(1, 53)
        Me.Lbl_UNIT7b_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7b_ekj.Name = "Lbl_UNIT7b_ekj"
        Me.Lbl_UNIT7b_ekj.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT7b_ekj.TabIndex = 62
        Me.Lbl_UNIT7b_ekj.Text = "UNIT7b_ekj"
        '
        'Lbl_UNIT7b_T
        '
        Me.Lbl_UNIT7b_T.Location = New System.Drawing.Point(1, 8)
        Me.Lbl_UNIT7b_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7b_T.Name = "Lbl_UNIT7b_T"
        Me.Lbl_UNIT7b_T.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT7b_T.TabIndex = 61
        Me.Lbl_UNIT7b_T.Text = "UNIT7b_T"
        '
        'Lbl_UNIT7b_abs
        '
        Me.Lbl_UNIT7b_abs.Location = New System.Drawing.Point(1, 39)
        Me.Lbl_UNIT7b_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7b_abs.Name = "Lbl_UNIT7b_abs"
        Me.Lbl_UNIT7b_abs.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT7b_abs.TabIndex = 60
        Me.Lbl_UNIT7b_abs.Text = "UNIT7b_abs"
        '
        'Lbl_UNIT7b_rv
        '
        Me.Lbl_UNIT7b_rv.Location = New System.Drawing.Point(1, 25)
        Me.Lbl_UNIT7b_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7b_rv.Name = "Lbl_UNIT7b_rv"
        Me.Lbl_UNIT7b_rv.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT7b_rv.TabIndex = 59
        Me.Lbl_UNIT7b_rv.Text = "UNIT7b_rv"
        '
        'fra_qm_toev
        '
        Me.fra_qm_toev.BackColor = System.Drawing.Color.Cyan
        Me.fra_qm_toev.Controls.Add(Me.Lbl_qm_toev_m3_h)
        Me.fra_qm_toev.Controls.Add(Me.Lbl_qm_toev_m3)
        Me.fra_qm_toev.Controls.Add(Me.hsb_flow)
        Me.fra_qm_toev.Location = New System.Drawing.Point(580, 235)
        Me.fra_qm_toev.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_qm_toev.Name = "fra_qm_toev"
        Me.fra_qm_toev.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_qm_toev.Size = New System.Drawing.Size(96, 67)
        Me.fra_qm_toev.TabIndex = 79
        Me.fra_qm_toev.TabStop = False
        Me.fra_qm_toev.Text = "qm_toev"
        '
        'Lbl_qm_toev_m3_h
        '
        Me.Lbl_qm_toev_m3_h.Location = New System.Drawing.Point(11, 43)
        Me.Lbl_qm_toev_m3_h.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_qm_toev_m3_h.Name = "Lbl_qm_toev_m3_h"
        Me.Lbl_qm_toev_m3_h.Size = New System.Drawing.Size(71, 13)
        Me.Lbl_qm_toev_m3_h.TabIndex = 47
        Me.Lbl_qm_toev_m3_h.Text = "qm_toev_m3_h"
        '
        'Lbl_qm_toev_m3
        '
        Me.Lbl_qm_toev_m3.Location = New System.Drawing.Point(11, 29)
        Me.Lbl_qm_toev_m3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_qm_toev_m3.Name = "Lbl_qm_toev_m3"
        Me.Lbl_qm_toev_m3.Size = New System.Drawing.Size(57, 13)
        Me.Lbl_qm_toev_m3.TabIndex = 46
        Me.Lbl_qm_toev_m3.Text = "qm_toev_m3"
        '
        'hsb_flow
        '
        Me.hsb_flow.Location = New System.Drawing.Point(11, 15)
        Me.hsb_flow.Maximum = 200
        Me.hsb_flow.Name = "hsb_flow"
        Me.hsb_flow.Size = New System.Drawing.Size(71, 16)
        Me.hsb_flow.TabIndex = 44
        Me.hsb_flow.Value = 10
        '
        'fra_unit8
        '
        Me.fra_unit8.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit8.Controls.Add(Me.Lbl_UNIT8_ekj)
        Me.fra_unit8.Controls.Add(Me.Lbl_UNIT8_abs)
        Me.fra_unit8.Controls.Add(Me.Lbl_UNIT8_rv)
        Me.fra_unit8.Controls.Add(Me.Lbl_UNIT8_T)
        Me.fra_unit8.Controls.Add(Me.lbl_qm_afv_m3_h)
        Me.fra_unit8.Controls.Add(Me.lbl_qm_afv_m3)
        Me.fra_unit8.Controls.Add(Me.lbl_qm_afv)
        Me.fra_unit8.Location = New System.Drawing.Point(2, 218)
        Me.fra_unit8.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit8.Name = "fra_unit8"
        Me.fra_unit8.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit8.Size = New System.Drawing.Size(69, 114)
        Me.fra_unit8.TabIndex = 77
        Me.fra_unit8.TabStop = False
        '
        'Lbl_UNIT8_ekj
        '
        Me.Lbl_UNIT8_ekj.Location = New System.Drawing.Point(1, 55)
        Me.Lbl_UNIT8_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT8_ekj.Name = "Lbl_UNIT8_ekj"
        Me.Lbl_UNIT8_ekj.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_UNIT8_ekj.TabIndex = 69
        Me.Lbl_UNIT8_ekj.Text = "UNIT8_ekj"
        '
        'Lbl_UNIT8_abs
        '
        Me.Lbl_UNIT8_abs.Location = New System.Drawing.Point(1, 41)
        Me.Lbl_UNIT8_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT8_abs.Name = "Lbl_UNIT8_abs"
        Me.Lbl_UNIT8_abs.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_UNIT8_abs.TabIndex = 68
        Me.Lbl_UNIT8_abs.Text = "UNIT8_abs"
        '
        'Lbl_UNIT8_rv
        '
        Me.Lbl_UNIT8_rv.Location = New System.Drawing.Point(1, 27)
        Me.Lbl_UNIT8_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT8_rv.Name = "Lbl_UNIT8_rv"
        Me.Lbl_UNIT8_rv.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_UNIT8_rv.TabIndex = 67
        Me.Lbl_UNIT8_rv.Text = "UNIT8_rv"
        '
        'Lbl_UNIT8_T
        '
        Me.Lbl_UNIT8_T.Location = New System.Drawing.Point(1, 12)
        Me.Lbl_UNIT8_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT8_T.Name = "Lbl_UNIT8_T"
        Me.Lbl_UNIT8_T.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_UNIT8_T.TabIndex = 66
        Me.Lbl_UNIT8_T.Text = "UNIT8_T"
        '
        'lbl_qm_afv_m3_h
        '
        Me.lbl_qm_afv_m3_h.Location = New System.Drawing.Point(1, 95)
        Me.lbl_qm_afv_m3_h.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_qm_afv_m3_h.Name = "lbl_qm_afv_m3_h"
        Me.lbl_qm_afv_m3_h.Size = New System.Drawing.Size(66, 14)
        Me.lbl_qm_afv_m3_h.TabIndex = 65
        Me.lbl_qm_afv_m3_h.Text = "qm_afv_m3_h"
        '
        'lbl_qm_afv_m3
        '
        Me.lbl_qm_afv_m3.Location = New System.Drawing.Point(1, 84)
        Me.lbl_qm_afv_m3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_qm_afv_m3.Name = "lbl_qm_afv_m3"
        Me.lbl_qm_afv_m3.Size = New System.Drawing.Size(66, 13)
        Me.lbl_qm_afv_m3.TabIndex = 64
        Me.lbl_qm_afv_m3.Text = "qm_afv_m3"
        '
        'lbl_qm_afv
        '
        Me.lbl_qm_afv.Location = New System.Drawing.Point(1, 70)
        Me.lbl_qm_afv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_qm_afv.Name = "lbl_qm_afv"
        Me.lbl_qm_afv.Size = New System.Drawing.Size(66, 13)
        Me.lbl_qm_afv.TabIndex = 63
        Me.lbl_qm_afv.Text = "qm_afv"
        '
        'fra_unit1a
        '
        Me.fra_unit1a.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit1a.Controls.Add(Me.Lbl_UNIT1a_ekj)
        Me.fra_unit1a.Controls.Add(Me.Lbl_UNIT1a_abs)
        Me.fra_unit1a.Controls.Add(Me.Lbl_UNIT1a_rv)
        Me.fra_unit1a.Controls.Add(Me.Lbl_UNIT1a_T)
        Me.fra_unit1a.Controls.Add(Me.Lbl_UNIT1a_ld)
        Me.fra_unit1a.Location = New System.Drawing.Point(181, 47)
        Me.fra_unit1a.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit1a.Name = "fra_unit1a"
        Me.fra_unit1a.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit1a.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit1a.TabIndex = 76
        Me.fra_unit1a.TabStop = False
        '
        'Lbl_UNIT1a_ekj
        '
        Me.Lbl_UNIT1a_ekj.Location = New System.Drawing.Point(1, 50)
        Me.Lbl_UNIT1a_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1a_ekj.Name = "Lbl_UNIT1a_ekj"
        Me.Lbl_UNIT1a_ekj.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT1a_ekj.TabIndex = 11
        Me.Lbl_UNIT1a_ekj.Text = "UNIT1a_ekj"
        '
        'Lbl_UNIT1a_abs
        '
        Me.Lbl_UNIT1a_abs.Location = New System.Drawing.Point(1, 36)
        Me.Lbl_UNIT1a_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1a_abs.Name = "Lbl_UNIT1a_abs"
        Me.Lbl_UNIT1a_abs.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT1a_abs.TabIndex = 10
        Me.Lbl_UNIT1a_abs.Text = "UNIT1a_abs"
        '
        'Lbl_UNIT1a_rv
        '
        Me.Lbl_UNIT1a_rv.Location = New System.Drawing.Point(1, 22)
        Me.Lbl_UNIT1a_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1a_rv.Name = "Lbl_UNIT1a_rv"
        Me.Lbl_UNIT1a_rv.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT1a_rv.TabIndex = 9
        Me.Lbl_UNIT1a_rv.Text = "UNIT1a_rv"
        '
        'Lbl_UNIT1a_T
        '
        Me.Lbl_UNIT1a_T.Location = New System.Drawing.Point(1, 8)
        Me.Lbl_UNIT1a_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1a_T.Name = "Lbl_UNIT1a_T"
        Me.Lbl_UNIT1a_T.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_UNIT1a_T.TabIndex = 8
        Me.Lbl_UNIT1a_T.Text = "UNIT1a_T"
        '
        'Lbl_UNIT1a_ld
        '
        Me.Lbl_UNIT1a_ld.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT1a_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT1a_ld.Name = "Lbl_UNIT1a_ld"
        Me.Lbl_UNIT1a_ld.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_UNIT1a_ld.TabIndex = 12
        Me.Lbl_UNIT1a_ld.Text = "UNIT1a_ld"
        '
        'fra_unit5
        '
        Me.fra_unit5.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit5.Controls.Add(Me.Lbl_UNIT5_rv)
        Me.fra_unit5.Controls.Add(Me.Lbl_UNIT5_ld)
        Me.fra_unit5.Controls.Add(Me.Lbl_UNIT5_ekj)
        Me.fra_unit5.Controls.Add(Me.Lbl_UNIT5_abs)
        Me.fra_unit5.Controls.Add(Me.Lbl_UNIT5_T)
        Me.fra_unit5.Location = New System.Drawing.Point(849, 47)
        Me.fra_unit5.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit5.Name = "fra_unit5"
        Me.fra_unit5.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit5.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit5.TabIndex = 75
        Me.fra_unit5.TabStop = False
        '
        'Lbl_UNIT5_rv
        '
        Me.Lbl_UNIT5_rv.Location = New System.Drawing.Point(1, 22)
        Me.Lbl_UNIT5_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT5_rv.Name = "Lbl_UNIT5_rv"
        Me.Lbl_UNIT5_rv.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT5_rv.TabIndex = 61
        Me.Lbl_UNIT5_rv.Text = "UNIT5_rv"
        '
        'Lbl_UNIT5_ld
        '
        Me.Lbl_UNIT5_ld.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT5_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT5_ld.Name = "Lbl_UNIT5_ld"
        Me.Lbl_UNIT5_ld.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT5_ld.TabIndex = 60
        Me.Lbl_UNIT5_ld.Text = "UNIT5_ld"
        '
        'Lbl_UNIT5_ekj
        '
        Me.Lbl_UNIT5_ekj.Location = New System.Drawing.Point(1, 49)
        Me.Lbl_UNIT5_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT5_ekj.Name = "Lbl_UNIT5_ekj"
        Me.Lbl_UNIT5_ekj.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT5_ekj.TabIndex = 59
        Me.Lbl_UNIT5_ekj.Text = "UNIT5_ekj"
        '
        'Lbl_UNIT5_abs
        '
        Me.Lbl_UNIT5_abs.Location = New System.Drawing.Point(1, 35)
        Me.Lbl_UNIT5_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT5_abs.Name = "Lbl_UNIT5_abs"
        Me.Lbl_UNIT5_abs.Size = New System.Drawing.Size(55, 14)
        Me.Lbl_UNIT5_abs.TabIndex = 58
        Me.Lbl_UNIT5_abs.Text = "UNIT5_abs"
        '
        'Lbl_UNIT5_T
        '
        Me.Lbl_UNIT5_T.Location = New System.Drawing.Point(0, 8)
        Me.Lbl_UNIT5_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT5_T.Name = "Lbl_UNIT5_T"
        Me.Lbl_UNIT5_T.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT5_T.TabIndex = 56
        Me.Lbl_UNIT5_T.Text = "UNIT5_TEmp"
        '
        'fra_unit4
        '
        Me.fra_unit4.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit4.Controls.Add(Me.Lbl_UNIT4_ld)
        Me.fra_unit4.Controls.Add(Me.Lbl_UNIT4_ekj)
        Me.fra_unit4.Controls.Add(Me.Lbl_UNIT4_abs)
        Me.fra_unit4.Controls.Add(Me.Lbl_UNIT4_rv)
        Me.fra_unit4.Controls.Add(Me.Lbl_UNIT4_T)
        Me.fra_unit4.Location = New System.Drawing.Point(687, 47)
        Me.fra_unit4.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit4.Name = "fra_unit4"
        Me.fra_unit4.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit4.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit4.TabIndex = 74
        Me.fra_unit4.TabStop = False
        '
        'Lbl_UNIT4_ld
        '
        Me.Lbl_UNIT4_ld.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT4_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT4_ld.Name = "Lbl_UNIT4_ld"
        Me.Lbl_UNIT4_ld.Size = New System.Drawing.Size(55, 14)
        Me.Lbl_UNIT4_ld.TabIndex = 32
        Me.Lbl_UNIT4_ld.Text = "UNIT4_ld"
        '
        'Lbl_UNIT4_ekj
        '
        Me.Lbl_UNIT4_ekj.Location = New System.Drawing.Point(1, 50)
        Me.Lbl_UNIT4_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT4_ekj.Name = "Lbl_UNIT4_ekj"
        Me.Lbl_UNIT4_ekj.Size = New System.Drawing.Size(55, 14)
        Me.Lbl_UNIT4_ekj.TabIndex = 31
        Me.Lbl_UNIT4_ekj.Text = "UNIT4_ekj"
        '
        'Lbl_UNIT4_abs
        '
        Me.Lbl_UNIT4_abs.Location = New System.Drawing.Point(1, 36)
        Me.Lbl_UNIT4_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT4_abs.Name = "Lbl_UNIT4_abs"
        Me.Lbl_UNIT4_abs.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT4_abs.TabIndex = 30
        Me.Lbl_UNIT4_abs.Text = "UNIT4_abs"
        '
        'Lbl_UNIT4_rv
        '
        Me.Lbl_UNIT4_rv.Location = New System.Drawing.Point(1, 22)
        Me.Lbl_UNIT4_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT4_rv.Name = "Lbl_UNIT4_rv"
        Me.Lbl_UNIT4_rv.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT4_rv.TabIndex = 29
        Me.Lbl_UNIT4_rv.Text = "UNIT4_rv"
        '
        'Lbl_UNIT4_T
        '
        Me.Lbl_UNIT4_T.Location = New System.Drawing.Point(1, 8)
        Me.Lbl_UNIT4_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT4_T.Name = "Lbl_UNIT4_T"
        Me.Lbl_UNIT4_T.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT4_T.TabIndex = 28
        Me.Lbl_UNIT4_T.Text = "UNIT4_T"
        '
        'fra_unit3
        '
        Me.fra_unit3.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit3.Controls.Add(Me.Lbl_UNIT3_ld)
        Me.fra_unit3.Controls.Add(Me.Lbl_UNIT3_ekj)
        Me.fra_unit3.Controls.Add(Me.Lbl_UNIT3_abs)
        Me.fra_unit3.Controls.Add(Me.Lbl_UNIT3_rv)
        Me.fra_unit3.Controls.Add(Me.Lbl_UNIT3_T)
        Me.fra_unit3.Location = New System.Drawing.Point(525, 47)
        Me.fra_unit3.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit3.Name = "fra_unit3"
        Me.fra_unit3.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit3.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit3.TabIndex = 73
        Me.fra_unit3.TabStop = False
        '
        'Lbl_UNIT3_ld
        '
        Me.Lbl_UNIT3_ld.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT3_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT3_ld.Name = "Lbl_UNIT3_ld"
        Me.Lbl_UNIT3_ld.Size = New System.Drawing.Size(55, 14)
        Me.Lbl_UNIT3_ld.TabIndex = 23
        Me.Lbl_UNIT3_ld.Text = "UNIT3_ld"
        '
        'Lbl_UNIT3_ekj
        '
        Me.Lbl_UNIT3_ekj.Location = New System.Drawing.Point(1, 50)
        Me.Lbl_UNIT3_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT3_ekj.Name = "Lbl_UNIT3_ekj"
        Me.Lbl_UNIT3_ekj.Size = New System.Drawing.Size(55, 14)
        Me.Lbl_UNIT3_ekj.TabIndex = 22
        Me.Lbl_UNIT3_ekj.Text = "UNIT3_ekj"
        '
        'Lbl_UNIT3_abs
        '
        Me.Lbl_UNIT3_abs.Location = New System.Drawing.Point(1, 36)
        Me.Lbl_UNIT3_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT3_abs.Name = "Lbl_UNIT3_abs"
        Me.Lbl_UNIT3_abs.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT3_abs.TabIndex = 21
        Me.Lbl_UNIT3_abs.Text = "UNIT3_abs"
        '
        'Lbl_UNIT3_rv
        '
        Me.Lbl_UNIT3_rv.Location = New System.Drawing.Point(1, 22)
        Me.Lbl_UNIT3_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT3_rv.Name = "Lbl_UNIT3_rv"
        Me.Lbl_UNIT3_rv.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT3_rv.TabIndex = 20
        Me.Lbl_UNIT3_rv.Text = "UNIT3_rv"
        '
        'Lbl_UNIT3_T
        '
        Me.Lbl_UNIT3_T.Location = New System.Drawing.Point(1, 8)
        Me.Lbl_UNIT3_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT3_T.Name = "Lbl_UNIT3_T"
        Me.Lbl_UNIT3_T.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT3_T.TabIndex = 19
        Me.Lbl_UNIT3_T.Text = "UNIT3_T"
        '
        'fra_unit2b
        '
        Me.fra_unit2b.BackColor = System.Drawing.Color.Cyan
        Me.fra_unit2b.Controls.Add(Me.Lbl_UNIT2b_kw)
        Me.fra_unit2b.Controls.Add(Me.Pbx_unit2b)
        Me.fra_unit2b.Controls.Add(Me.Lbl_UNIT2b_ld)
        Me.fra_unit2b.Controls.Add(Me.Lbl_UNIT2b_ekj)
        Me.fra_unit2b.Controls.Add(Me.Lbl_UNIT2b_abs)
        Me.fra_unit2b.Controls.Add(Me.Lbl_UNIT2b_rv)
        Me.fra_unit2b.Controls.Add(Me.Lbl_UNIT2b_T)
        Me.fra_unit2b.Location = New System.Drawing.Point(375, 53)
        Me.fra_unit2b.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_unit2b.Name = "fra_unit2b"
        Me.fra_unit2b.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_unit2b.Size = New System.Drawing.Size(53, 95)
        Me.fra_unit2b.TabIndex = 72
        Me.fra_unit2b.TabStop = False
        '
        'Lbl_UNIT2b_kw
        '
        Me.Lbl_UNIT2b_kw.Location = New System.Drawing.Point(1, 80)
        Me.Lbl_UNIT2b_kw.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2b_kw.Name = "Lbl_UNIT2b_kw"
        Me.Lbl_UNIT2b_kw.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT2b_kw.TabIndex = 19
        Me.Lbl_UNIT2b_kw.Text = "UNIT2b_con"
        Me.Lbl_UNIT2b_kw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbx_unit2b
        '
        Me.Pbx_unit2b.Image = CType(resources.GetObject("Pbx_unit2b.Image"), System.Drawing.Image)
        Me.Pbx_unit2b.Location = New System.Drawing.Point(18, 66)
        Me.Pbx_unit2b.Margin = New System.Windows.Forms.Padding(2)
        Me.Pbx_unit2b.Name = "Pbx_unit2b"
        Me.Pbx_unit2b.Size = New System.Drawing.Size(17, 15)
        Me.Pbx_unit2b.TabIndex = 18
        Me.Pbx_unit2b.TabStop = False
        '
        'Lbl_UNIT2b_ld
        '
        Me.Lbl_UNIT2b_ld.Location = New System.Drawing.Point(1, 64)
        Me.Lbl_UNIT2b_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2b_ld.Name = "Lbl_UNIT2b_ld"
        Me.Lbl_UNIT2b_ld.Size = New System.Drawing.Size(55, 14)
        Me.Lbl_UNIT2b_ld.TabIndex = 17
        Me.Lbl_UNIT2b_ld.Text = "UNIT2b_ld"
        '
        'Lbl_UNIT2b_ekj
        '
        Me.Lbl_UNIT2b_ekj.Location = New System.Drawing.Point(1, 50)
        Me.Lbl_UNIT2b_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2b_ekj.Name = "Lbl_UNIT2b_ekj"
        Me.Lbl_UNIT2b_ekj.Size = New System.Drawing.Size(55, 14)
        Me.Lbl_UNIT2b_ekj.TabIndex = 16
        Me.Lbl_UNIT2b_ekj.Text = "UNIT2b_ekj"
        '
        'Lbl_UNIT2b_abs
        '
        Me.Lbl_UNIT2b_abs.Location = New System.Drawing.Point(1, 36)
        Me.Lbl_UNIT2b_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2b_abs.Name = "Lbl_UNIT2b_abs"
        Me.Lbl_UNIT2b_abs.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT2b_abs.TabIndex = 15
        Me.Lbl_UNIT2b_abs.Text = "UNIT2b_abs"
        '
        'Lbl_UNIT2b_rv
        '
        Me.Lbl_UNIT2b_rv.Location = New System.Drawing.Point(1, 22)
        Me.Lbl_UNIT2b_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2b_rv.Name = "Lbl_UNIT2b_rv"
        Me.Lbl_UNIT2b_rv.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT2b_rv.TabIndex = 14
        Me.Lbl_UNIT2b_rv.Text = "UNIT2b_rv"
        '
        'Lbl_UNIT2b_T
        '
        Me.Lbl_UNIT2b_T.Location = New System.Drawing.Point(1, 8)
        Me.Lbl_UNIT2b_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT2b_T.Name = "Lbl_UNIT2b_T"
        Me.Lbl_UNIT2b_T.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_UNIT2b_T.TabIndex = 13
        Me.Lbl_UNIT2b_T.Text = "UNIT2b_T"
        '
        'fra_wtw_a
        '
        Me.fra_wtw_a.BackColor = System.Drawing.Color.Cyan
        Me.fra_wtw_a.Controls.Add(Me.lbl_kw_2)
        Me.fra_wtw_a.Controls.Add(Me.pbx_munit7)
        Me.fra_wtw_a.Controls.Add(Me.lbl_evaporator)
        Me.fra_wtw_a.Location = New System.Drawing.Point(299, 235)
        Me.fra_wtw_a.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_wtw_a.Name = "fra_wtw_a"
        Me.fra_wtw_a.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_wtw_a.Size = New System.Drawing.Size(39, 96)
        Me.fra_wtw_a.TabIndex = 71
        Me.fra_wtw_a.TabStop = False
        '
        'lbl_kw_2
        '
        Me.lbl_kw_2.Location = New System.Drawing.Point(2, 76)
        Me.lbl_kw_2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_kw_2.Name = "lbl_kw_2"
        Me.lbl_kw_2.Size = New System.Drawing.Size(32, 13)
        Me.lbl_kw_2.TabIndex = 98
        Me.lbl_kw_2.Text = "Kw"
        Me.lbl_kw_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbx_munit7
        '
        Me.pbx_munit7.Location = New System.Drawing.Point(2, 31)
        Me.pbx_munit7.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit7.Name = "pbx_munit7"
        Me.pbx_munit7.Size = New System.Drawing.Size(34, 31)
        Me.pbx_munit7.TabIndex = 2
        Me.pbx_munit7.TabStop = False
        '
        'lbl_evaporator
        '
        Me.lbl_evaporator.Location = New System.Drawing.Point(1, 62)
        Me.lbl_evaporator.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_evaporator.Name = "lbl_evaporator"
        Me.lbl_evaporator.Size = New System.Drawing.Size(32, 14)
        Me.lbl_evaporator.TabIndex = 97
        Me.lbl_evaporator.Text = "evaporator"
        '
        'pbx_munit5_c
        '
        Me.pbx_munit5_c.Image = CType(resources.GetObject("pbx_munit5_c.Image"), System.Drawing.Image)
        Me.pbx_munit5_c.Location = New System.Drawing.Point(777, 144)
        Me.pbx_munit5_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit5_c.Name = "pbx_munit5_c"
        Me.pbx_munit5_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit5_c.TabIndex = 64
        Me.pbx_munit5_c.TabStop = False
        '
        'Lbl_UNIT3_Con
        '
        Me.Lbl_UNIT3_Con.Location = New System.Drawing.Point(452, 183)
        Me.Lbl_UNIT3_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT3_Con.Name = "Lbl_UNIT3_Con"
        Me.Lbl_UNIT3_Con.Size = New System.Drawing.Size(60, 13)
        Me.Lbl_UNIT3_Con.TabIndex = 63
        Me.Lbl_UNIT3_Con.Text = "UNIT3_C"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.warmtewinst_latent)
        Me.GroupBox2.Controls.Add(Me.warmtewinst_totaal)
        Me.GroupBox2.Controls.Add(Me.evmelor)
        Me.GroupBox2.Controls.Add(Me.warmtewinst_voelbaar)
        Me.GroupBox2.Controls.Add(Me.Info)
        Me.GroupBox2.Controls.Add(Me.warmtepomp_3)
        Me.GroupBox2.Controls.Add(Me.Enthalpierendement)
        Me.GroupBox2.Controls.Add(Me.Vochtrendement)
        Me.GroupBox2.Controls.Add(Me.temperatuurrendement)
        Me.GroupBox2.Controls.Add(Me.warmtewiel)
        Me.GroupBox2.Controls.Add(Me.kantherm)
        Me.GroupBox2.Controls.Add(Me.kruisstroomwisselaar)
        Me.GroupBox2.Controls.Add(Me.twincoil)
        Me.GroupBox2.Controls.Add(Me.lbl_compres)
        Me.GroupBox2.Controls.Add(Me.Pbx_compressor)
        Me.GroupBox2.Controls.Add(Me.lbl_evapora)
        Me.GroupBox2.Controls.Add(Me.lbl_conden)
        Me.GroupBox2.Controls.Add(Me.Pbx_evaporator)
        Me.GroupBox2.Controls.Add(Me.Pbx_condensor)
        Me.GroupBox2.Controls.Add(Me.lbl_wtw_w_koelen)
        Me.GroupBox2.Controls.Add(Me.Hsb_wtw_w_koelen)
        Me.GroupBox2.Controls.Add(Me.lbl_wtw_w_cop)
        Me.GroupBox2.Controls.Add(Me.Hsb_wtw_w_cop)
        Me.GroupBox2.Controls.Add(Me.Hsb_tw_v_rendement)
        Me.GroupBox2.Controls.Add(Me.Lbl_tw_v_rend)
        Me.GroupBox2.Controls.Add(Me.Cbo_wtw_k)
        Me.GroupBox2.Controls.Add(Me.lbl_wtw_waarde)
        Me.GroupBox2.Controls.Add(Me.Hsb_wtw_w)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 394)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(707, 95)
        Me.GroupBox2.TabIndex = 56
        Me.GroupBox2.TabStop = False
        '
        'warmtewinst_latent
        '
        Me.warmtewinst_latent.AutoSize = True
        Me.warmtewinst_latent.Location = New System.Drawing.Point(479, 63)
        Me.warmtewinst_latent.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.warmtewinst_latent.Name = "warmtewinst_latent"
        Me.warmtewinst_latent.Size = New System.Drawing.Size(116, 13)
        Me.warmtewinst_latent.TabIndex = 152
        Me.warmtewinst_latent.Text = "Warmtewinst_Voelbaar"
        '
        'warmtewinst_totaal
        '
        Me.warmtewinst_totaal.AutoSize = True
        Me.warmtewinst_totaal.Location = New System.Drawing.Point(481, 76)
        Me.warmtewinst_totaal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.warmtewinst_totaal.Name = "warmtewinst_totaal"
        Me.warmtewinst_totaal.Size = New System.Drawing.Size(104, 13)
        Me.warmtewinst_totaal.TabIndex = 151
        Me.warmtewinst_totaal.Text = "Warmtewinst_Totaal"
        '
        'evmelor
        '
        Me.evmelor.Image = CType(resources.GetObject("evmelor.Image"), System.Drawing.Image)
        Me.evmelor.Location = New System.Drawing.Point(309, 5)
        Me.evmelor.Margin = New System.Windows.Forms.Padding(2)
        Me.evmelor.Name = "evmelor"
        Me.evmelor.Size = New System.Drawing.Size(93, 86)
        Me.evmelor.TabIndex = 150
        Me.evmelor.TabStop = False
        '
        'warmtewinst_voelbaar
        '
        Me.warmtewinst_voelbaar.AutoSize = True
        Me.warmtewinst_voelbaar.Location = New System.Drawing.Point(478, 50)
        Me.warmtewinst_voelbaar.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.warmtewinst_voelbaar.Name = "warmtewinst_voelbaar"
        Me.warmtewinst_voelbaar.Size = New System.Drawing.Size(116, 13)
        Me.warmtewinst_voelbaar.TabIndex = 148
        Me.warmtewinst_voelbaar.Text = "Warmtewinst_Voelbaar"
        '
        'Info
        '
        Me.Info.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Info.Location = New System.Drawing.Point(646, 64)
        Me.Info.Margin = New System.Windows.Forms.Padding(2)
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(57, 26)
        Me.Info.TabIndex = 147
        Me.Info.Text = "Info"
        Me.Info.UseVisualStyleBackColor = True
        '
        'warmtepomp_3
        '
        Me.warmtepomp_3.Image = CType(resources.GetObject("warmtepomp_3.Image"), System.Drawing.Image)
        Me.warmtepomp_3.Location = New System.Drawing.Point(309, 5)
        Me.warmtepomp_3.Margin = New System.Windows.Forms.Padding(2)
        Me.warmtepomp_3.Name = "warmtepomp_3"
        Me.warmtepomp_3.Size = New System.Drawing.Size(150, 138)
        Me.warmtepomp_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.warmtepomp_3.TabIndex = 146
        Me.warmtepomp_3.TabStop = False
        '
        'Enthalpierendement
        '
        Me.Enthalpierendement.AutoSize = True
        Me.Enthalpierendement.Location = New System.Drawing.Point(478, 37)
        Me.Enthalpierendement.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Enthalpierendement.Name = "Enthalpierendement"
        Me.Enthalpierendement.Size = New System.Drawing.Size(109, 13)
        Me.Enthalpierendement.TabIndex = 145
        Me.Enthalpierendement.Text = "Enthalpie Rendement"
        '
        'Vochtrendement
        '
        Me.Vochtrendement.AutoSize = True
        Me.Vochtrendement.Location = New System.Drawing.Point(478, 24)
        Me.Vochtrendement.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Vochtrendement.Name = "Vochtrendement"
        Me.Vochtrendement.Size = New System.Drawing.Size(93, 13)
        Me.Vochtrendement.TabIndex = 144
        Me.Vochtrendement.Text = "Vocht Rendement"
        '
        'temperatuurrendement
        '
        Me.temperatuurrendement.AutoSize = True
        Me.temperatuurrendement.Location = New System.Drawing.Point(478, 11)
        Me.temperatuurrendement.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.temperatuurrendement.Name = "temperatuurrendement"
        Me.temperatuurrendement.Size = New System.Drawing.Size(125, 13)
        Me.temperatuurrendement.TabIndex = 143
        Me.temperatuurrendement.Text = "Temperatuur Rendement"
        '
        'warmtewiel
        '
        Me.warmtewiel.Image = CType(resources.GetObject("warmtewiel.Image"), System.Drawing.Image)
        Me.warmtewiel.Location = New System.Drawing.Point(309, 7)
        Me.warmtewiel.Margin = New System.Windows.Forms.Padding(2)
        Me.warmtewiel.Name = "warmtewiel"
        Me.warmtewiel.Size = New System.Drawing.Size(150, 135)
        Me.warmtewiel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.warmtewiel.TabIndex = 142
        Me.warmtewiel.TabStop = False
        '
        'kantherm
        '
        Me.kantherm.Image = CType(resources.GetObject("kantherm.Image"), System.Drawing.Image)
        Me.kantherm.Location = New System.Drawing.Point(309, 5)
        Me.kantherm.Margin = New System.Windows.Forms.Padding(2)
        Me.kantherm.Name = "kantherm"
        Me.kantherm.Size = New System.Drawing.Size(150, 152)
        Me.kantherm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.kantherm.TabIndex = 141
        Me.kantherm.TabStop = False
        '
        'kruisstroomwisselaar
        '
        Me.kruisstroomwisselaar.Image = CType(resources.GetObject("kruisstroomwisselaar.Image"), System.Drawing.Image)
        Me.kruisstroomwisselaar.Location = New System.Drawing.Point(309, 6)
        Me.kruisstroomwisselaar.Margin = New System.Windows.Forms.Padding(2)
        Me.kruisstroomwisselaar.Name = "kruisstroomwisselaar"
        Me.kruisstroomwisselaar.Size = New System.Drawing.Size(150, 148)
        Me.kruisstroomwisselaar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.kruisstroomwisselaar.TabIndex = 140
        Me.kruisstroomwisselaar.TabStop = False
        '
        'twincoil
        '
        Me.twincoil.Image = CType(resources.GetObject("twincoil.Image"), System.Drawing.Image)
        Me.twincoil.Location = New System.Drawing.Point(309, 6)
        Me.twincoil.Margin = New System.Windows.Forms.Padding(2)
        Me.twincoil.Name = "twincoil"
        Me.twincoil.Size = New System.Drawing.Size(150, 143)
        Me.twincoil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.twincoil.TabIndex = 139
        Me.twincoil.TabStop = False
        '
        'lbl_compres
        '
        Me.lbl_compres.Location = New System.Drawing.Point(228, 33)
        Me.lbl_compres.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_compres.Name = "lbl_compres"
        Me.lbl_compres.Size = New System.Drawing.Size(77, 16)
        Me.lbl_compres.TabIndex = 16
        Me.lbl_compres.Text = "=Compressor"
        '
        'Pbx_compressor
        '
        Me.Pbx_compressor.Image = CType(resources.GetObject("Pbx_compressor.Image"), System.Drawing.Image)
        Me.Pbx_compressor.Location = New System.Drawing.Point(213, 33)
        Me.Pbx_compressor.Margin = New System.Windows.Forms.Padding(2)
        Me.Pbx_compressor.Name = "Pbx_compressor"
        Me.Pbx_compressor.Size = New System.Drawing.Size(17, 16)
        Me.Pbx_compressor.TabIndex = 15
        Me.Pbx_compressor.TabStop = False
        '
        'lbl_evapora
        '
        Me.lbl_evapora.Location = New System.Drawing.Point(228, 71)
        Me.lbl_evapora.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_evapora.Name = "lbl_evapora"
        Me.lbl_evapora.Size = New System.Drawing.Size(77, 15)
        Me.lbl_evapora.TabIndex = 14
        Me.lbl_evapora.Text = "=Evaporator"
        '
        'lbl_conden
        '
        Me.lbl_conden.Location = New System.Drawing.Point(228, 52)
        Me.lbl_conden.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_conden.Name = "lbl_conden"
        Me.lbl_conden.Size = New System.Drawing.Size(77, 16)
        Me.lbl_conden.TabIndex = 13
        Me.lbl_conden.Text = "=Condensor"
        '
        'Pbx_evaporator
        '
        Me.Pbx_evaporator.Image = CType(resources.GetObject("Pbx_evaporator.Image"), System.Drawing.Image)
        Me.Pbx_evaporator.Location = New System.Drawing.Point(213, 71)
        Me.Pbx_evaporator.Margin = New System.Windows.Forms.Padding(2)
        Me.Pbx_evaporator.Name = "Pbx_evaporator"
        Me.Pbx_evaporator.Size = New System.Drawing.Size(25, 15)
        Me.Pbx_evaporator.TabIndex = 12
        Me.Pbx_evaporator.TabStop = False
        '
        'Pbx_condensor
        '
        Me.Pbx_condensor.Image = CType(resources.GetObject("Pbx_condensor.Image"), System.Drawing.Image)
        Me.Pbx_condensor.Location = New System.Drawing.Point(213, 52)
        Me.Pbx_condensor.Margin = New System.Windows.Forms.Padding(2)
        Me.Pbx_condensor.Name = "Pbx_condensor"
        Me.Pbx_condensor.Size = New System.Drawing.Size(17, 16)
        Me.Pbx_condensor.TabIndex = 11
        Me.Pbx_condensor.TabStop = False
        '
        'lbl_wtw_w_koelen
        '
        Me.lbl_wtw_w_koelen.Location = New System.Drawing.Point(107, 53)
        Me.lbl_wtw_w_koelen.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_wtw_w_koelen.Name = "lbl_wtw_w_koelen"
        Me.lbl_wtw_w_koelen.Size = New System.Drawing.Size(75, 13)
        Me.lbl_wtw_w_koelen.TabIndex = 10
        Me.lbl_wtw_w_koelen.Text = "wtw_w_koelen"
        '
        'Hsb_wtw_w_koelen
        '
        Me.Hsb_wtw_w_koelen.LargeChange = 1
        Me.Hsb_wtw_w_koelen.Location = New System.Drawing.Point(107, 68)
        Me.Hsb_wtw_w_koelen.Maximum = 300
        Me.Hsb_wtw_w_koelen.Minimum = 50
        Me.Hsb_wtw_w_koelen.Name = "Hsb_wtw_w_koelen"
        Me.Hsb_wtw_w_koelen.Size = New System.Drawing.Size(75, 16)
        Me.Hsb_wtw_w_koelen.TabIndex = 9
        Me.Hsb_wtw_w_koelen.Value = 50
        '
        'lbl_wtw_w_cop
        '
        Me.lbl_wtw_w_cop.Location = New System.Drawing.Point(107, 27)
        Me.lbl_wtw_w_cop.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_wtw_w_cop.Name = "lbl_wtw_w_cop"
        Me.lbl_wtw_w_cop.Size = New System.Drawing.Size(75, 13)
        Me.lbl_wtw_w_cop.TabIndex = 8
        Me.lbl_wtw_w_cop.Text = "wtw_w_cop"
        '
        'Hsb_wtw_w_cop
        '
        Me.Hsb_wtw_w_cop.Location = New System.Drawing.Point(107, 38)
        Me.Hsb_wtw_w_cop.Minimum = 1
        Me.Hsb_wtw_w_cop.Name = "Hsb_wtw_w_cop"
        Me.Hsb_wtw_w_cop.Size = New System.Drawing.Size(75, 16)
        Me.Hsb_wtw_w_cop.TabIndex = 7
        Me.Hsb_wtw_w_cop.Value = 30
        '
        'Hsb_tw_v_rendement
        '
        Me.Hsb_tw_v_rendement.LargeChange = 1
        Me.Hsb_tw_v_rendement.Location = New System.Drawing.Point(3, 68)
        Me.Hsb_tw_v_rendement.Name = "Hsb_tw_v_rendement"
        Me.Hsb_tw_v_rendement.Size = New System.Drawing.Size(69, 16)
        Me.Hsb_tw_v_rendement.TabIndex = 6
        '
        'Lbl_tw_v_rend
        '
        Me.Lbl_tw_v_rend.Location = New System.Drawing.Point(1, 53)
        Me.Lbl_tw_v_rend.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_tw_v_rend.Name = "Lbl_tw_v_rend"
        Me.Lbl_tw_v_rend.Size = New System.Drawing.Size(77, 13)
        Me.Lbl_tw_v_rend.TabIndex = 5
        Me.Lbl_tw_v_rend.Text = "tw_vocht_rend"
        '
        'Cbo_wtw_k
        '
        Me.Cbo_wtw_k.Location = New System.Drawing.Point(5, 8)
        Me.Cbo_wtw_k.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_wtw_k.MaxDropDownItems = 10
        Me.Cbo_wtw_k.Name = "Cbo_wtw_k"
        Me.Cbo_wtw_k.Size = New System.Drawing.Size(300, 21)
        Me.Cbo_wtw_k.TabIndex = 4
        Me.Cbo_wtw_k.Text = "Cbo_hsb_wtw_k"
        '
        'lbl_wtw_waarde
        '
        Me.lbl_wtw_waarde.Location = New System.Drawing.Point(1, 27)
        Me.lbl_wtw_waarde.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_wtw_waarde.Name = "lbl_wtw_waarde"
        Me.lbl_wtw_waarde.Size = New System.Drawing.Size(77, 13)
        Me.lbl_wtw_waarde.TabIndex = 2
        Me.lbl_wtw_waarde.Text = "wtw_rendement"
        '
        'Hsb_wtw_w
        '
        Me.Hsb_wtw_w.LargeChange = 1
        Me.Hsb_wtw_w.Location = New System.Drawing.Point(3, 38)
        Me.Hsb_wtw_w.Name = "Hsb_wtw_w"
        Me.Hsb_wtw_w.Size = New System.Drawing.Size(69, 16)
        Me.Hsb_wtw_w.TabIndex = 0
        '
        'fra_wtw_T
        '
        Me.fra_wtw_T.BackColor = System.Drawing.Color.Cyan
        Me.fra_wtw_T.Controls.Add(Me.lbl_kw_1)
        Me.fra_wtw_T.Controls.Add(Me.pbx_munit2)
        Me.fra_wtw_T.Controls.Add(Me.lbl_condensor)
        Me.fra_wtw_T.Location = New System.Drawing.Point(290, 53)
        Me.fra_wtw_T.Margin = New System.Windows.Forms.Padding(2)
        Me.fra_wtw_T.Name = "fra_wtw_T"
        Me.fra_wtw_T.Padding = New System.Windows.Forms.Padding(2)
        Me.fra_wtw_T.Size = New System.Drawing.Size(39, 95)
        Me.fra_wtw_T.TabIndex = 50
        Me.fra_wtw_T.TabStop = False
        '
        'lbl_kw_1
        '
        Me.lbl_kw_1.Location = New System.Drawing.Point(2, 76)
        Me.lbl_kw_1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_kw_1.Name = "lbl_kw_1"
        Me.lbl_kw_1.Size = New System.Drawing.Size(32, 13)
        Me.lbl_kw_1.TabIndex = 32
        Me.lbl_kw_1.Text = "Kw"
        '
        'pbx_munit2
        '
        Me.pbx_munit2.Location = New System.Drawing.Point(2, 31)
        Me.pbx_munit2.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit2.Name = "pbx_munit2"
        Me.pbx_munit2.Size = New System.Drawing.Size(34, 31)
        Me.pbx_munit2.TabIndex = 0
        Me.pbx_munit2.TabStop = False
        '
        'lbl_condensor
        '
        Me.lbl_condensor.Location = New System.Drawing.Point(1, 62)
        Me.lbl_condensor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_condensor.Name = "lbl_condensor"
        Me.lbl_condensor.Size = New System.Drawing.Size(32, 14)
        Me.lbl_condensor.TabIndex = 96
        Me.lbl_condensor.Text = "condensor"
        '
        'hsb_kleppen
        '
        Me.hsb_kleppen.LargeChange = 1
        Me.hsb_kleppen.Location = New System.Drawing.Point(68, 198)
        Me.hsb_kleppen.Name = "hsb_kleppen"
        Me.hsb_kleppen.Size = New System.Drawing.Size(64, 16)
        Me.hsb_kleppen.TabIndex = 42
        Me.hsb_kleppen.Value = 50
        '
        'lbl_klep_servo
        '
        Me.lbl_klep_servo.Location = New System.Drawing.Point(85, 183)
        Me.lbl_klep_servo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_klep_servo.Name = "lbl_klep_servo"
        Me.lbl_klep_servo.Size = New System.Drawing.Size(53, 13)
        Me.lbl_klep_servo.TabIndex = 41
        Me.lbl_klep_servo.Text = "klep_servo"
        Me.lbl_klep_servo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(145, 213)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(34, 114)
        Me.GroupBox5.TabIndex = 40
        Me.GroupBox5.TabStop = False
        '
        'kleppen_3
        '
        Me.kleppen_3.Controls.Add(Me.lbl_qm_rec)
        Me.kleppen_3.Location = New System.Drawing.Point(137, 175)
        Me.kleppen_3.Margin = New System.Windows.Forms.Padding(2)
        Me.kleppen_3.Name = "kleppen_3"
        Me.kleppen_3.Padding = New System.Windows.Forms.Padding(2)
        Me.kleppen_3.Size = New System.Drawing.Size(84, 38)
        Me.kleppen_3.TabIndex = 39
        Me.kleppen_3.TabStop = False
        '
        'lbl_qm_rec
        '
        Me.lbl_qm_rec.Location = New System.Drawing.Point(20, 23)
        Me.lbl_qm_rec.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_qm_rec.Name = "lbl_qm_rec"
        Me.lbl_qm_rec.Size = New System.Drawing.Size(60, 12)
        Me.lbl_qm_rec.TabIndex = 0
        Me.lbl_qm_rec.Text = "qm_rec"
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(145, 45)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(34, 114)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        '
        'kleppen_2
        '
        Me.kleppen_2.Location = New System.Drawing.Point(94, 235)
        Me.kleppen_2.Margin = New System.Windows.Forms.Padding(2)
        Me.kleppen_2.Name = "kleppen_2"
        Me.kleppen_2.Padding = New System.Windows.Forms.Padding(2)
        Me.kleppen_2.Size = New System.Drawing.Size(32, 67)
        Me.kleppen_2.TabIndex = 37
        Me.kleppen_2.TabStop = False
        '
        'kleppen_1
        '
        Me.kleppen_1.Location = New System.Drawing.Point(94, 68)
        Me.kleppen_1.Margin = New System.Windows.Forms.Padding(2)
        Me.kleppen_1.Name = "kleppen_1"
        Me.kleppen_1.Padding = New System.Windows.Forms.Padding(2)
        Me.kleppen_1.Size = New System.Drawing.Size(32, 67)
        Me.kleppen_1.TabIndex = 36
        Me.kleppen_1.TabStop = False
        '
        'Lbl_UNITs_Con
        '
        Me.Lbl_UNITs_Con.Location = New System.Drawing.Point(802, 333)
        Me.Lbl_UNITs_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNITs_Con.Name = "Lbl_UNITs_Con"
        Me.Lbl_UNITs_Con.Size = New System.Drawing.Size(64, 12)
        Me.Lbl_UNITs_Con.TabIndex = 35
        Me.Lbl_UNITs_Con.Text = "UNITs_C"
        '
        'pbx_munit4_c
        '
        Me.pbx_munit4_c.Image = CType(resources.GetObject("pbx_munit4_c.Image"), System.Drawing.Image)
        Me.pbx_munit4_c.Location = New System.Drawing.Point(615, 144)
        Me.pbx_munit4_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit4_c.Name = "pbx_munit4_c"
        Me.pbx_munit4_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit4_c.TabIndex = 34
        Me.pbx_munit4_c.TabStop = False
        '
        'pbx_munit3_c
        '
        Me.pbx_munit3_c.Image = CType(resources.GetObject("pbx_munit3_c.Image"), System.Drawing.Image)
        Me.pbx_munit3_c.Location = New System.Drawing.Point(452, 144)
        Me.pbx_munit3_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit3_c.Name = "pbx_munit3_c"
        Me.pbx_munit3_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit3_c.TabIndex = 33
        Me.pbx_munit3_c.TabStop = False
        '
        'pbx_munit2b_c
        '
        Me.pbx_munit2b_c.Image = CType(resources.GetObject("pbx_munit2b_c.Image"), System.Drawing.Image)
        Me.pbx_munit2b_c.Location = New System.Drawing.Point(384, 144)
        Me.pbx_munit2b_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit2b_c.Name = "pbx_munit2b_c"
        Me.pbx_munit2b_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit2b_c.TabIndex = 32
        Me.pbx_munit2b_c.TabStop = False
        '
        'pbx_munit1_c
        '
        Me.pbx_munit1_c.Image = CType(resources.GetObject("pbx_munit1_c.Image"), System.Drawing.Image)
        Me.pbx_munit1_c.Location = New System.Drawing.Point(179, 136)
        Me.pbx_munit1_c.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_munit1_c.Name = "pbx_munit1_c"
        Me.pbx_munit1_c.Size = New System.Drawing.Size(43, 31)
        Me.pbx_munit1_c.TabIndex = 31
        Me.pbx_munit1_c.TabStop = False
        Me.pbx_munit1_c.Visible = False
        '
        'Lbl_UNIT7a_Con
        '
        Me.Lbl_UNIT7a_Con.Location = New System.Drawing.Point(290, 350)
        Me.Lbl_UNIT7a_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT7a_Con.Name = "Lbl_UNIT7a_Con"
        Me.Lbl_UNIT7a_Con.Size = New System.Drawing.Size(60, 13)
        Me.Lbl_UNIT7a_Con.TabIndex = 28
        Me.Lbl_UNIT7a_Con.Text = "UNIT7_c"
        '
        'munit6a
        '
        Me.munit6a.BackColor = System.Drawing.Color.Cyan
        Me.munit6a.Controls.Add(Me.Lbl_UNIT6a_ld)
        Me.munit6a.Controls.Add(Me.Lbl_UNIT6a_ekj)
        Me.munit6a.Controls.Add(Me.Lbl_UNIT6a_rv)
        Me.munit6a.Controls.Add(Me.Lbl_UNIT6a_T)
        Me.munit6a.Controls.Add(Me.hsb_unit6_rv)
        Me.munit6a.Controls.Add(Me.hsb_unit6_t)
        Me.munit6a.Controls.Add(Me.Lbl_UNIT6a_abs)
        Me.munit6a.Location = New System.Drawing.Point(427, 218)
        Me.munit6a.Margin = New System.Windows.Forms.Padding(2)
        Me.munit6a.Name = "munit6a"
        Me.munit6a.Padding = New System.Windows.Forms.Padding(2)
        Me.munit6a.Size = New System.Drawing.Size(96, 114)
        Me.munit6a.TabIndex = 22
        Me.munit6a.TabStop = False
        '
        'Lbl_UNIT6a_ld
        '
        Me.Lbl_UNIT6a_ld.Location = New System.Drawing.Point(9, 95)
        Me.Lbl_UNIT6a_ld.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6a_ld.Name = "Lbl_UNIT6a_ld"
        Me.Lbl_UNIT6a_ld.Size = New System.Drawing.Size(75, 14)
        Me.Lbl_UNIT6a_ld.TabIndex = 7
        Me.Lbl_UNIT6a_ld.Text = "UNIT6a_ld"
        '
        'Lbl_UNIT6a_ekj
        '
        Me.Lbl_UNIT6a_ekj.Location = New System.Drawing.Point(9, 81)
        Me.Lbl_UNIT6a_ekj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6a_ekj.Name = "Lbl_UNIT6a_ekj"
        Me.Lbl_UNIT6a_ekj.Size = New System.Drawing.Size(75, 14)
        Me.Lbl_UNIT6a_ekj.TabIndex = 6
        Me.Lbl_UNIT6a_ekj.Text = "UNIT6a_ekj"
        '
        'Lbl_UNIT6a_rv
        '
        Me.Lbl_UNIT6a_rv.Location = New System.Drawing.Point(9, 36)
        Me.Lbl_UNIT6a_rv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6a_rv.Name = "Lbl_UNIT6a_rv"
        Me.Lbl_UNIT6a_rv.Size = New System.Drawing.Size(75, 13)
        Me.Lbl_UNIT6a_rv.TabIndex = 5
        Me.Lbl_UNIT6a_rv.Text = "UNIT6a_rv"
        '
        'Lbl_UNIT6a_T
        '
        Me.Lbl_UNIT6a_T.Location = New System.Drawing.Point(9, 6)
        Me.Lbl_UNIT6a_T.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6a_T.Name = "Lbl_UNIT6a_T"
        Me.Lbl_UNIT6a_T.Size = New System.Drawing.Size(75, 13)
        Me.Lbl_UNIT6a_T.TabIndex = 4
        Me.Lbl_UNIT6a_T.Text = "UNIT6a_t"
        '
        'hsb_unit6_rv
        '
        Me.hsb_unit6_rv.LargeChange = 1
        Me.hsb_unit6_rv.Location = New System.Drawing.Point(2, 51)
        Me.hsb_unit6_rv.Minimum = 1
        Me.hsb_unit6_rv.Name = "hsb_unit6_rv"
        Me.hsb_unit6_rv.Size = New System.Drawing.Size(83, 16)
        Me.hsb_unit6_rv.TabIndex = 3
        Me.hsb_unit6_rv.Value = 50
        '
        'hsb_unit6_t
        '
        Me.hsb_unit6_t.LargeChange = 1
        Me.hsb_unit6_t.Location = New System.Drawing.Point(2, 21)
        Me.hsb_unit6_t.Maximum = 220
        Me.hsb_unit6_t.Minimum = 200
        Me.hsb_unit6_t.Name = "hsb_unit6_t"
        Me.hsb_unit6_t.Size = New System.Drawing.Size(83, 16)
        Me.hsb_unit6_t.TabIndex = 2
        Me.hsb_unit6_t.Value = 200
        '
        'Lbl_UNIT6a_abs
        '
        Me.Lbl_UNIT6a_abs.Location = New System.Drawing.Point(9, 66)
        Me.Lbl_UNIT6a_abs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT6a_abs.Name = "Lbl_UNIT6a_abs"
        Me.Lbl_UNIT6a_abs.Size = New System.Drawing.Size(75, 14)
        Me.Lbl_UNIT6a_abs.TabIndex = 1
        Me.Lbl_UNIT6a_abs.Text = "UNIT6a_abs"
        '
        'Lbl_UNIT5_Con
        '
        Me.Lbl_UNIT5_Con.Location = New System.Drawing.Point(777, 183)
        Me.Lbl_UNIT5_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT5_Con.Name = "Lbl_UNIT5_Con"
        Me.Lbl_UNIT5_Con.Size = New System.Drawing.Size(69, 13)
        Me.Lbl_UNIT5_Con.TabIndex = 20
        Me.Lbl_UNIT5_Con.Text = "UNIT5_C"
        '
        'Lbl_UNIT4_Con
        '
        Me.Lbl_UNIT4_Con.Location = New System.Drawing.Point(615, 183)
        Me.Lbl_UNIT4_Con.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_UNIT4_Con.Name = "Lbl_UNIT4_Con"
        Me.Lbl_UNIT4_Con.Size = New System.Drawing.Size(59, 13)
        Me.Lbl_UNIT4_Con.TabIndex = 19
        Me.Lbl_UNIT4_Con.Text = "UNIT4_C"
        '
        'munit5
        '
        Me.munit5.BackColor = System.Drawing.Color.Cyan
        Me.munit5.Controls.Add(Me.Lbl_mUNIT_5_W_cop)
        Me.munit5.Controls.Add(Me.hsb_unit5_w_cop)
        Me.munit5.Controls.Add(Me.munit5_pic)
        Me.munit5.Controls.Add(Me.Lbl_mUNIT_5_WAARDE)
        Me.munit5.Controls.Add(Me.hsb_unit5_w)
        Me.munit5.Controls.Add(Me.Cbo_unit5)
        Me.munit5.Location = New System.Drawing.Point(751, 47)
        Me.munit5.Margin = New System.Windows.Forms.Padding(2)
        Me.munit5.Name = "munit5"
        Me.munit5.Padding = New System.Windows.Forms.Padding(2)
        Me.munit5.Size = New System.Drawing.Size(107, 95)
        Me.munit5.TabIndex = 13
        Me.munit5.TabStop = False
        '
        'Lbl_mUNIT_5_W_cop
        '
        Me.Lbl_mUNIT_5_W_cop.Location = New System.Drawing.Point(37, 64)
        Me.Lbl_mUNIT_5_W_cop.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_mUNIT_5_W_cop.Name = "Lbl_mUNIT_5_W_cop"
        Me.Lbl_mUNIT_5_W_cop.Size = New System.Drawing.Size(58, 14)
        Me.Lbl_mUNIT_5_W_cop.TabIndex = 5
        Me.Lbl_mUNIT_5_W_cop.Text = "mUNIT_4_W_cop"
        '
        'hsb_unit5_w_cop
        '
        Me.hsb_unit5_w_cop.Location = New System.Drawing.Point(45, 79)
        Me.hsb_unit5_w_cop.Minimum = 1
        Me.hsb_unit5_w_cop.Name = "hsb_unit5_w_cop"
        Me.hsb_unit5_w_cop.Size = New System.Drawing.Size(43, 16)
        Me.hsb_unit5_w_cop.TabIndex = 4
        Me.hsb_unit5_w_cop.Value = 30
        '
        'munit5_pic
        '
        Me.munit5_pic.Image = CType(resources.GetObject("munit5_pic.Image"), System.Drawing.Image)
        Me.munit5_pic.Location = New System.Drawing.Point(32, 31)
        Me.munit5_pic.Margin = New System.Windows.Forms.Padding(2)
        Me.munit5_pic.Name = "munit5_pic"
        Me.munit5_pic.Size = New System.Drawing.Size(34, 31)
        Me.munit5_pic.TabIndex = 3
        Me.munit5_pic.TabStop = False
        '
        'Lbl_mUNIT_5_WAARDE
        '
        Me.Lbl_mUNIT_5_WAARDE.Location = New System.Drawing.Point(0, 64)
        Me.Lbl_mUNIT_5_WAARDE.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_mUNIT_5_WAARDE.Name = "Lbl_mUNIT_5_WAARDE"
        Me.Lbl_mUNIT_5_WAARDE.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_mUNIT_5_WAARDE.TabIndex = 2
        Me.Lbl_mUNIT_5_WAARDE.Text = "UNIT_5_WAARDE"
        Me.Lbl_mUNIT_5_WAARDE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hsb_unit5_w
        '
        Me.hsb_unit5_w.Location = New System.Drawing.Point(3, 79)
        Me.hsb_unit5_w.Name = "hsb_unit5_w"
        Me.hsb_unit5_w.Size = New System.Drawing.Size(43, 16)
        Me.hsb_unit5_w.TabIndex = 1
        '
        'Cbo_unit5
        '
        Me.Cbo_unit5.Location = New System.Drawing.Point(0, 6)
        Me.Cbo_unit5.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_unit5.Name = "Cbo_unit5"
        Me.Cbo_unit5.Size = New System.Drawing.Size(90, 21)
        Me.Cbo_unit5.TabIndex = 0
        Me.Cbo_unit5.Text = "Cbo_unit5"
        '
        'munit4
        '
        Me.munit4.BackColor = System.Drawing.Color.Cyan
        Me.munit4.Controls.Add(Me.hsb_unit4_w_cop)
        Me.munit4.Controls.Add(Me.Lbl_mUNIT_4_W_cop)
        Me.munit4.Controls.Add(Me.munit4_pic)
        Me.munit4.Controls.Add(Me.Lbl_mUNIT_4_WAARDE)
        Me.munit4.Controls.Add(Me.hsb_unit4_w)
        Me.munit4.Controls.Add(Me.Cbo_unit4)
        Me.munit4.Location = New System.Drawing.Point(589, 47)
        Me.munit4.Margin = New System.Windows.Forms.Padding(2)
        Me.munit4.Name = "munit4"
        Me.munit4.Padding = New System.Windows.Forms.Padding(2)
        Me.munit4.Size = New System.Drawing.Size(107, 95)
        Me.munit4.TabIndex = 2
        Me.munit4.TabStop = False
        '
        'hsb_unit4_w_cop
        '
        Me.hsb_unit4_w_cop.Location = New System.Drawing.Point(45, 79)
        Me.hsb_unit4_w_cop.Minimum = 1
        Me.hsb_unit4_w_cop.Name = "hsb_unit4_w_cop"
        Me.hsb_unit4_w_cop.Size = New System.Drawing.Size(43, 16)
        Me.hsb_unit4_w_cop.TabIndex = 5
        Me.hsb_unit4_w_cop.Value = 30
        '
        'Lbl_mUNIT_4_W_cop
        '
        Me.Lbl_mUNIT_4_W_cop.Location = New System.Drawing.Point(37, 64)
        Me.Lbl_mUNIT_4_W_cop.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_mUNIT_4_W_cop.Name = "Lbl_mUNIT_4_W_cop"
        Me.Lbl_mUNIT_4_W_cop.Size = New System.Drawing.Size(58, 14)
        Me.Lbl_mUNIT_4_W_cop.TabIndex = 4
        Me.Lbl_mUNIT_4_W_cop.Text = "UNIT_4_W_cop"
        '
        'munit4_pic
        '
        Me.munit4_pic.Image = CType(resources.GetObject("munit4_pic.Image"), System.Drawing.Image)
        Me.munit4_pic.Location = New System.Drawing.Point(32, 31)
        Me.munit4_pic.Margin = New System.Windows.Forms.Padding(2)
        Me.munit4_pic.Name = "munit4_pic"
        Me.munit4_pic.Size = New System.Drawing.Size(34, 31)
        Me.munit4_pic.TabIndex = 3
        Me.munit4_pic.TabStop = False
        '
        'Lbl_mUNIT_4_WAARDE
        '
        Me.Lbl_mUNIT_4_WAARDE.Location = New System.Drawing.Point(0, 64)
        Me.Lbl_mUNIT_4_WAARDE.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_mUNIT_4_WAARDE.Name = "Lbl_mUNIT_4_WAARDE"
        Me.Lbl_mUNIT_4_WAARDE.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_mUNIT_4_WAARDE.TabIndex = 2
        Me.Lbl_mUNIT_4_WAARDE.Text = "UNIT_4_W"
        Me.Lbl_mUNIT_4_WAARDE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hsb_unit4_w
        '
        Me.hsb_unit4_w.Location = New System.Drawing.Point(3, 79)
        Me.hsb_unit4_w.Name = "hsb_unit4_w"
        Me.hsb_unit4_w.Size = New System.Drawing.Size(43, 16)
        Me.hsb_unit4_w.TabIndex = 1
        '
        'Cbo_unit4
        '
        Me.Cbo_unit4.Location = New System.Drawing.Point(2, 6)
        Me.Cbo_unit4.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_unit4.Name = "Cbo_unit4"
        Me.Cbo_unit4.Size = New System.Drawing.Size(90, 21)
        Me.Cbo_unit4.TabIndex = 0
        Me.Cbo_unit4.Text = "Cbo_unit4"
        '
        'munit3
        '
        Me.munit3.BackColor = System.Drawing.Color.Cyan
        Me.munit3.Controls.Add(Me.Lbl_mUNIT_3_W_cop)
        Me.munit3.Controls.Add(Me.hsb_unit3_w_cop)
        Me.munit3.Controls.Add(Me.munit3_pic)
        Me.munit3.Controls.Add(Me.Lbl_mUNIT_3_WAARDE)
        Me.munit3.Controls.Add(Me.hsb_unit3_w)
        Me.munit3.Controls.Add(Me.Cbo_unit3)
        Me.munit3.Location = New System.Drawing.Point(427, 47)
        Me.munit3.Margin = New System.Windows.Forms.Padding(2)
        Me.munit3.Name = "munit3"
        Me.munit3.Padding = New System.Windows.Forms.Padding(2)
        Me.munit3.Size = New System.Drawing.Size(107, 95)
        Me.munit3.TabIndex = 1
        Me.munit3.TabStop = False
        '
        'Lbl_mUNIT_3_W_cop
        '
        Me.Lbl_mUNIT_3_W_cop.Location = New System.Drawing.Point(37, 64)
        Me.Lbl_mUNIT_3_W_cop.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_mUNIT_3_W_cop.Name = "Lbl_mUNIT_3_W_cop"
        Me.Lbl_mUNIT_3_W_cop.Size = New System.Drawing.Size(58, 14)
        Me.Lbl_mUNIT_3_W_cop.TabIndex = 5
        Me.Lbl_mUNIT_3_W_cop.Text = "UNIT_3_W_cop"
        '
        'hsb_unit3_w_cop
        '
        Me.hsb_unit3_w_cop.Location = New System.Drawing.Point(45, 79)
        Me.hsb_unit3_w_cop.Minimum = 1
        Me.hsb_unit3_w_cop.Name = "hsb_unit3_w_cop"
        Me.hsb_unit3_w_cop.Size = New System.Drawing.Size(43, 16)
        Me.hsb_unit3_w_cop.TabIndex = 4
        Me.hsb_unit3_w_cop.Value = 30
        '
        'munit3_pic
        '
        Me.munit3_pic.Image = CType(resources.GetObject("munit3_pic.Image"), System.Drawing.Image)
        Me.munit3_pic.Location = New System.Drawing.Point(32, 31)
        Me.munit3_pic.Margin = New System.Windows.Forms.Padding(2)
        Me.munit3_pic.Name = "munit3_pic"
        Me.munit3_pic.Size = New System.Drawing.Size(34, 31)
        Me.munit3_pic.TabIndex = 3
        Me.munit3_pic.TabStop = False
        '
        'Lbl_mUNIT_3_WAARDE
        '
        Me.Lbl_mUNIT_3_WAARDE.Location = New System.Drawing.Point(0, 64)
        Me.Lbl_mUNIT_3_WAARDE.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_mUNIT_3_WAARDE.Name = "Lbl_mUNIT_3_WAARDE"
        Me.Lbl_mUNIT_3_WAARDE.Size = New System.Drawing.Size(53, 14)
        Me.Lbl_mUNIT_3_WAARDE.TabIndex = 16
        Me.Lbl_mUNIT_3_WAARDE.Text = "UNIT_3_W"
        Me.Lbl_mUNIT_3_WAARDE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hsb_unit3_w
        '
        Me.hsb_unit3_w.Location = New System.Drawing.Point(3, 79)
        Me.hsb_unit3_w.Name = "hsb_unit3_w"
        Me.hsb_unit3_w.Size = New System.Drawing.Size(43, 16)
        Me.hsb_unit3_w.TabIndex = 1
        '
        'Cbo_unit3
        '
        Me.Cbo_unit3.Location = New System.Drawing.Point(0, 6)
        Me.Cbo_unit3.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_unit3.Name = "Cbo_unit3"
        Me.Cbo_unit3.Size = New System.Drawing.Size(90, 21)
        Me.Cbo_unit3.TabIndex = 0
        Me.Cbo_unit3.Text = "Cbo_unit3"
        '
        'mpomp
        '
        Me.mpomp.Image = CType(resources.GetObject("mpomp.Image"), System.Drawing.Image)
        Me.mpomp.Location = New System.Drawing.Point(0, 311)
        Me.mpomp.Margin = New System.Windows.Forms.Padding(2)
        Me.mpomp.Name = "mpomp"
        Me.mpomp.Size = New System.Drawing.Size(34, 99)
        Me.mpomp.TabIndex = 34
        Me.mpomp.TabStop = False
        '
        'mwarmtewiel
        '
        Me.mwarmtewiel.Image = CType(resources.GetObject("mwarmtewiel.Image"), System.Drawing.Image)
        Me.mwarmtewiel.Location = New System.Drawing.Point(805, 400)
        Me.mwarmtewiel.Margin = New System.Windows.Forms.Padding(2)
        Me.mwarmtewiel.Name = "mwarmtewiel"
        Me.mwarmtewiel.Size = New System.Drawing.Size(34, 84)
        Me.mwarmtewiel.TabIndex = 35
        Me.mwarmtewiel.TabStop = False
        '
        'mverwarmen
        '
        Me.mverwarmen.Image = CType(resources.GetObject("mverwarmen.Image"), System.Drawing.Image)
        Me.mverwarmen.Location = New System.Drawing.Point(264, 385)
        Me.mverwarmen.Margin = New System.Windows.Forms.Padding(2)
        Me.mverwarmen.Name = "mverwarmen"
        Me.mverwarmen.Size = New System.Drawing.Size(35, 31)
        Me.mverwarmen.TabIndex = 28
        Me.mverwarmen.TabStop = False
        '
        'mkoelen
        '
        Me.mkoelen.Image = CType(resources.GetObject("mkoelen.Image"), System.Drawing.Image)
        Me.mkoelen.Location = New System.Drawing.Point(298, 385)
        Me.mkoelen.Margin = New System.Windows.Forms.Padding(2)
        Me.mkoelen.Name = "mkoelen"
        Me.mkoelen.Size = New System.Drawing.Size(34, 31)
        Me.mkoelen.TabIndex = 29
        Me.mkoelen.TabStop = False
        '
        'mbevochtigen
        '
        Me.mbevochtigen.Image = CType(resources.GetObject("mbevochtigen.Image"), System.Drawing.Image)
        Me.mbevochtigen.Location = New System.Drawing.Point(344, 387)
        Me.mbevochtigen.Margin = New System.Windows.Forms.Padding(2)
        Me.mbevochtigen.Name = "mbevochtigen"
        Me.mbevochtigen.Size = New System.Drawing.Size(34, 31)
        Me.mbevochtigen.TabIndex = 30
        Me.mbevochtigen.TabStop = False
        '
        'kantherm_a
        '
        Me.kantherm_a.Image = CType(resources.GetObject("kantherm_a.Image"), System.Drawing.Image)
        Me.kantherm_a.Location = New System.Drawing.Point(717, 427)
        Me.kantherm_a.Margin = New System.Windows.Forms.Padding(2)
        Me.kantherm_a.Name = "kantherm_a"
        Me.kantherm_a.Size = New System.Drawing.Size(205, 129)
        Me.kantherm_a.TabIndex = 0
        Me.kantherm_a.TabStop = False
        '
        'mcondens_a
        '
        Me.mcondens_a.Image = CType(resources.GetObject("mcondens_a.Image"), System.Drawing.Image)
        Me.mcondens_a.Location = New System.Drawing.Point(384, 433)
        Me.mcondens_a.Margin = New System.Windows.Forms.Padding(2)
        Me.mcondens_a.Name = "mcondens_a"
        Me.mcondens_a.Size = New System.Drawing.Size(43, 38)
        Me.mcondens_a.TabIndex = 25
        Me.mcondens_a.TabStop = False
        '
        'mcondens_b
        '
        Me.mcondens_b.Image = CType(resources.GetObject("mcondens_b.Image"), System.Drawing.Image)
        Me.mcondens_b.Location = New System.Drawing.Point(427, 433)
        Me.mcondens_b.Margin = New System.Windows.Forms.Padding(2)
        Me.mcondens_b.Name = "mcondens_b"
        Me.mcondens_b.Size = New System.Drawing.Size(43, 38)
        Me.mcondens_b.TabIndex = 26
        Me.mcondens_b.TabStop = False
        '
        'mcondens_c
        '
        Me.mcondens_c.Image = CType(resources.GetObject("mcondens_c.Image"), System.Drawing.Image)
        Me.mcondens_c.Location = New System.Drawing.Point(469, 433)
        Me.mcondens_c.Margin = New System.Windows.Forms.Padding(2)
        Me.mcondens_c.Name = "mcondens_c"
        Me.mcondens_c.Size = New System.Drawing.Size(43, 38)
        Me.mcondens_c.TabIndex = 27
        Me.mcondens_c.TabStop = False
        '
        'pbx_kantherm
        '
        Me.pbx_kantherm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_kantherm.Image = CType(resources.GetObject("pbx_kantherm.Image"), System.Drawing.Image)
        Me.pbx_kantherm.Location = New System.Drawing.Point(768, 357)
        Me.pbx_kantherm.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_kantherm.Name = "pbx_kantherm"
        Me.pbx_kantherm.Size = New System.Drawing.Size(162, 102)
        Me.pbx_kantherm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbx_kantherm.TabIndex = 83
        Me.pbx_kantherm.TabStop = False
        '
        'pbx_k_wtw
        '
        Me.pbx_k_wtw.Location = New System.Drawing.Point(299, 152)
        Me.pbx_k_wtw.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_k_wtw.Name = "pbx_k_wtw"
        Me.pbx_k_wtw.Size = New System.Drawing.Size(34, 76)
        Me.pbx_k_wtw.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_k_wtw.TabIndex = 38
        Me.pbx_k_wtw.TabStop = False
        '
        'warmtepomp
        '
        Me.warmtepomp.Image = CType(resources.GetObject("warmtepomp.Image"), System.Drawing.Image)
        Me.warmtepomp.Location = New System.Drawing.Point(192, 387)
        Me.warmtepomp.Margin = New System.Windows.Forms.Padding(2)
        Me.warmtepomp.Name = "warmtepomp"
        Me.warmtepomp.Size = New System.Drawing.Size(68, 31)
        Me.warmtepomp.TabIndex = 92
        Me.warmtepomp.TabStop = False
        '
        'mventilator
        '
        Me.mventilator.Image = CType(resources.GetObject("mventilator.Image"), System.Drawing.Image)
        Me.mventilator.Location = New System.Drawing.Point(452, 365)
        Me.mventilator.Margin = New System.Windows.Forms.Padding(2)
        Me.mventilator.Name = "mventilator"
        Me.mventilator.Size = New System.Drawing.Size(35, 31)
        Me.mventilator.TabIndex = 31
        Me.mventilator.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 5000
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'mleeg
        '
        Me.mleeg.Location = New System.Drawing.Point(393, 433)
        Me.mleeg.Margin = New System.Windows.Forms.Padding(2)
        Me.mleeg.Name = "mleeg"
        Me.mleeg.Size = New System.Drawing.Size(34, 31)
        Me.mleeg.TabIndex = 34
        Me.mleeg.TabStop = False
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 489)
        Me.Controls.Add(Me.munits)
        Me.Controls.Add(Me.mleeg)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form4"
        Me.Text = "Form4b"
        CType(Me.pbx_munit7a_c, System.ComponentModel.ISupportInitialize).EndInit()
        Me.munits.ResumeLayout(False)
        Me.munits.PerformLayout()
        CType(Me.pbx_munit8_c, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_wtw_2.ResumeLayout(False)
        Me.fra_wtw_1.ResumeLayout(False)
        CType(Me.pbx_heatpump2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_munit7b_c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_munit2a_c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_plus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.heatexchange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_heatpump, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_unit7a.ResumeLayout(False)
        Me.fra_unit2a.ResumeLayout(False)
        Me.fra_unit6b.ResumeLayout(False)
        Me.fra_unit1b.ResumeLayout(False)
        CType(Me.warmtepomp_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_unit5_kw.ResumeLayout(False)
        Me.fra_unit4_kw.ResumeLayout(False)
        Me.fra_unit3_kw.ResumeLayout(False)
        Me.mbuitenunit.ResumeLayout(False)
        CType(Me.warmtewiel_b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.warmtewiel_a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kantherm_b, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_unit7b.ResumeLayout(False)
        CType(Me.Pbx_unit7b, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_qm_toev.ResumeLayout(False)
        Me.fra_unit8.ResumeLayout(False)
        Me.fra_unit1a.ResumeLayout(False)
        Me.fra_unit5.ResumeLayout(False)
        Me.fra_unit4.ResumeLayout(False)
        Me.fra_unit3.ResumeLayout(False)
        Me.fra_unit2b.ResumeLayout(False)
        CType(Me.Pbx_unit2b, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_wtw_a.ResumeLayout(False)
        CType(Me.pbx_munit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_munit5_c, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.evmelor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.warmtepomp_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.warmtewiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kantherm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kruisstroomwisselaar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.twincoil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_compressor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_evaporator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_condensor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_wtw_T.ResumeLayout(False)
        CType(Me.pbx_munit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kleppen_3.ResumeLayout(False)
        CType(Me.pbx_munit4_c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_munit3_c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_munit2b_c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_munit1_c, System.ComponentModel.ISupportInitialize).EndInit()
        Me.munit6a.ResumeLayout(False)
        Me.munit5.ResumeLayout(False)
        CType(Me.munit5_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.munit4.ResumeLayout(False)
        CType(Me.munit4_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.munit3.ResumeLayout(False)
        CType(Me.munit3_pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mpomp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mwarmtewiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mverwarmen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mkoelen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mbevochtigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kantherm_a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mcondens_a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mcondens_b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mcondens_c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_kantherm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_k_wtw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.warmtepomp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mventilator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mleeg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Lbl_UNIT1_Con As System.Windows.Forms.Label
    Friend WithEvents Lbl_UNIT2b_Con As System.Windows.Forms.Label
    Friend WithEvents pbx_munit7a_c As System.Windows.Forms.PictureBox
    Friend WithEvents munits As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_UNIT8_Con As System.Windows.Forms.Label
    Friend WithEvents pbx_munit8_c As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_UNIT_t1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UNIT_kw As System.Windows.Forms.Label
    Friend WithEvents fra_wtw_2 As System.Windows.Forms.GroupBox
    Friend WithEvents hsb_wtw_2 As System.Windows.Forms.HScrollBar
    Friend WithEvents fra_wtw_1 As System.Windows.Forms.GroupBox
    Friend WithEvents hsb_wtw_1 As System.Windows.Forms.HScrollBar
    Friend WithEvents pbx_heatpump2 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_UNIT7b_Con As System.Windows.Forms.Label
    Friend WithEvents pbx_munit7b_c As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_munit2a_c As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_UNIT2a_Con As System.Windows.Forms.Label
    Friend WithEvents pbx_plus As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_min As System.Windows.Forms.PictureBox
    Friend WithEvents fra_room As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_e_input2 As System.Windows.Forms.Label
    Public WithEvents heatexchange As System.Windows.Forms.PictureBox
    Public WithEvents pbx_heatpump As System.Windows.Forms.PictureBox
    Friend WithEvents fra_unit7a As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT7a_ld As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT7a_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT7a_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT7a_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT7a_T As System.Windows.Forms.Label
    Friend WithEvents fra_unit2a As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT2a_ld As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT2a_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT2a_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT2a_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT2a_T As System.Windows.Forms.Label
    Friend WithEvents fra_unit6b As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT6b_ld As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT6b_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT6b_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT6b_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT6b_T As System.Windows.Forms.Label
    Friend WithEvents fra_unit1b As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT1b_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT1b_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT1b_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT1b_T As System.Windows.Forms.Label
    Public WithEvents warmtepomp_2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_e_input As System.Windows.Forms.Label
    Friend WithEvents fra_unit5_kw As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_unit5_e_input As System.Windows.Forms.Label
    Friend WithEvents lbl_unit5_condensor As System.Windows.Forms.Label
    Friend WithEvents lbl_unit5_verdamper As System.Windows.Forms.Label
    Friend WithEvents fra_unit4_kw As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_unit4_e_input As System.Windows.Forms.Label
    Friend WithEvents lbl_unit4_condensor As System.Windows.Forms.Label
    Friend WithEvents lbl_unit4_verdamper As System.Windows.Forms.Label
    Friend WithEvents fra_unit3_kw As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_unit3_e_input As System.Windows.Forms.Label
    Friend WithEvents lbl_unit3_condensor As System.Windows.Forms.Label
    Friend WithEvents lbl_unit3_verdamper As System.Windows.Forms.Label
    Friend WithEvents Btn_print_screen As System.Windows.Forms.Button
    Friend WithEvents mbuitenunit As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_MBUNIT_ekj As System.Windows.Forms.Label
    Friend WithEvents lbl_qm_buit As System.Windows.Forms.Label
    Friend WithEvents lbl_qm_buit_m3 As System.Windows.Forms.Label
    Friend WithEvents lbl_qm_buit_m3_h As System.Windows.Forms.Label
    Friend WithEvents hsb_mb_ld As System.Windows.Forms.HScrollBar
    Friend WithEvents lbl_mbUNIT_ld As System.Windows.Forms.Label
    Friend WithEvents lbl_mbUNIT_hoogte As System.Windows.Forms.Label
    Friend WithEvents hsb_mb_rv As System.Windows.Forms.HScrollBar
    Friend WithEvents lbl_mbUNIT_abs As System.Windows.Forms.Label
    Friend WithEvents lbl_mbUNIT_rv As System.Windows.Forms.Label
    Friend WithEvents hsb_mb_t As System.Windows.Forms.HScrollBar
    Friend WithEvents lbl_mbUNIT_TEMP As System.Windows.Forms.Label
    Friend WithEvents warmtewiel_b As System.Windows.Forms.PictureBox
    Friend WithEvents warmtewiel_a As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_v_terug As System.Windows.Forms.Label
    Friend WithEvents kantherm_b As System.Windows.Forms.PictureBox
    Friend WithEvents fra_unit7b As System.Windows.Forms.GroupBox
    Public WithEvents lbl_UNIT7b_kw As System.Windows.Forms.Label
    Public WithEvents Pbx_unit7b As System.Windows.Forms.PictureBox
    Public WithEvents Lbl_UNIT7b_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT7b_T As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT7b_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT7b_rv As System.Windows.Forms.Label
    Friend WithEvents fra_qm_toev As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_qm_toev_m3_h As System.Windows.Forms.Label
    Friend WithEvents Lbl_qm_toev_m3 As System.Windows.Forms.Label
    Friend WithEvents hsb_flow As System.Windows.Forms.HScrollBar
    Friend WithEvents fra_unit8 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_UNIT8_ekj As System.Windows.Forms.Label
    Friend WithEvents Lbl_UNIT8_abs As System.Windows.Forms.Label
    Friend WithEvents Lbl_UNIT8_rv As System.Windows.Forms.Label
    Friend WithEvents Lbl_UNIT8_T As System.Windows.Forms.Label
    Friend WithEvents lbl_qm_afv_m3_h As System.Windows.Forms.Label
    Friend WithEvents lbl_qm_afv_m3 As System.Windows.Forms.Label
    Friend WithEvents lbl_qm_afv As System.Windows.Forms.Label
    Friend WithEvents fra_unit1a As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT1a_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT1a_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT1a_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT1a_T As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT1a_ld As System.Windows.Forms.Label
    Friend WithEvents fra_unit5 As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT5_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT5_ld As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT5_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT5_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT5_T As System.Windows.Forms.Label
    Friend WithEvents fra_unit4 As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT4_ld As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT4_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT4_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT4_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT4_T As System.Windows.Forms.Label
    Friend WithEvents fra_unit3 As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT3_ld As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT3_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT3_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT3_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT3_T As System.Windows.Forms.Label
    Friend WithEvents fra_unit2b As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT2b_kw As System.Windows.Forms.Label
    Public WithEvents Pbx_unit2b As System.Windows.Forms.PictureBox
    Public WithEvents Lbl_UNIT2b_ld As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT2b_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT2b_abs As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT2b_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT2b_T As System.Windows.Forms.Label
    Friend WithEvents fra_wtw_a As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_kw_2 As System.Windows.Forms.Label
    Public WithEvents pbx_munit7 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_evaporator As System.Windows.Forms.Label
    Friend WithEvents pbx_munit5_c As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_UNIT3_Con As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents warmtewinst_latent As System.Windows.Forms.Label
    Public WithEvents warmtewinst_totaal As System.Windows.Forms.Label
    Friend WithEvents evmelor As System.Windows.Forms.PictureBox
    Friend WithEvents warmtewinst_voelbaar As System.Windows.Forms.Label
    Friend WithEvents Info As System.Windows.Forms.Button
    Friend WithEvents warmtepomp_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Enthalpierendement As System.Windows.Forms.Label
    Friend WithEvents Vochtrendement As System.Windows.Forms.Label
    Friend WithEvents temperatuurrendement As System.Windows.Forms.Label
    Friend WithEvents warmtewiel As System.Windows.Forms.PictureBox
    Friend WithEvents kantherm As System.Windows.Forms.PictureBox
    Friend WithEvents kruisstroomwisselaar As System.Windows.Forms.PictureBox
    Friend WithEvents twincoil As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_compres As System.Windows.Forms.Label
    Friend WithEvents Pbx_compressor As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_evapora As System.Windows.Forms.Label
    Friend WithEvents lbl_conden As System.Windows.Forms.Label
    Friend WithEvents Pbx_evaporator As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_condensor As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_wtw_w_koelen As System.Windows.Forms.Label
    Friend WithEvents Hsb_wtw_w_koelen As System.Windows.Forms.HScrollBar
    Friend WithEvents lbl_wtw_w_cop As System.Windows.Forms.Label
    Friend WithEvents Hsb_wtw_w_cop As System.Windows.Forms.HScrollBar
    Friend WithEvents Hsb_tw_v_rendement As System.Windows.Forms.HScrollBar
    Friend WithEvents Lbl_tw_v_rend As System.Windows.Forms.Label
    Friend WithEvents Cbo_wtw_k As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_wtw_waarde As System.Windows.Forms.Label
    Friend WithEvents Hsb_wtw_w As System.Windows.Forms.HScrollBar
    Friend WithEvents fra_wtw_T As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_kw_1 As System.Windows.Forms.Label
    Public WithEvents pbx_munit2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_condensor As System.Windows.Forms.Label
    Friend WithEvents hsb_kleppen As System.Windows.Forms.HScrollBar
    Friend WithEvents lbl_klep_servo As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents kleppen_3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_qm_rec As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents kleppen_2 As System.Windows.Forms.GroupBox
    Friend WithEvents kleppen_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_UNITs_Con As System.Windows.Forms.Label
    Friend WithEvents pbx_munit4_c As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_munit3_c As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_munit2b_c As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_munit1_c As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_UNIT7a_Con As System.Windows.Forms.Label
    Friend WithEvents munit6a As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_UNIT6a_ld As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT6a_ekj As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT6a_rv As System.Windows.Forms.Label
    Public WithEvents Lbl_UNIT6a_T As System.Windows.Forms.Label
    Friend WithEvents hsb_unit6_rv As System.Windows.Forms.HScrollBar
    Friend WithEvents hsb_unit6_t As System.Windows.Forms.HScrollBar
    Public WithEvents Lbl_UNIT6a_abs As System.Windows.Forms.Label
    Friend WithEvents Lbl_UNIT5_Con As System.Windows.Forms.Label
    Friend WithEvents Lbl_UNIT4_Con As System.Windows.Forms.Label
    Friend WithEvents munit5 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_mUNIT_5_W_cop As System.Windows.Forms.Label
    Friend WithEvents hsb_unit5_w_cop As System.Windows.Forms.HScrollBar
    Friend WithEvents munit5_pic As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_mUNIT_5_WAARDE As System.Windows.Forms.Label
    Friend WithEvents hsb_unit5_w As System.Windows.Forms.HScrollBar
    Friend WithEvents Cbo_unit5 As System.Windows.Forms.ComboBox
    Friend WithEvents munit4 As System.Windows.Forms.GroupBox
    Friend WithEvents hsb_unit4_w_cop As System.Windows.Forms.HScrollBar
    Friend WithEvents Lbl_mUNIT_4_W_cop As System.Windows.Forms.Label
    Friend WithEvents munit4_pic As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_mUNIT_4_WAARDE As System.Windows.Forms.Label
    Friend WithEvents hsb_unit4_w As System.Windows.Forms.HScrollBar
    Friend WithEvents Cbo_unit4 As System.Windows.Forms.ComboBox
    Friend WithEvents munit3 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_mUNIT_3_W_cop As System.Windows.Forms.Label
    Friend WithEvents hsb_unit3_w_cop As System.Windows.Forms.HScrollBar
    Friend WithEvents munit3_pic As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_mUNIT_3_WAARDE As System.Windows.Forms.Label
    Friend WithEvents hsb_unit3_w As System.Windows.Forms.HScrollBar
    Friend WithEvents Cbo_unit3 As System.Windows.Forms.ComboBox
    Friend WithEvents mpomp As System.Windows.Forms.PictureBox
    Friend WithEvents mwarmtewiel As System.Windows.Forms.PictureBox
    Friend WithEvents mverwarmen As System.Windows.Forms.PictureBox
    Friend WithEvents mkoelen As System.Windows.Forms.PictureBox
    Friend WithEvents mbevochtigen As System.Windows.Forms.PictureBox
    Friend WithEvents kantherm_a As System.Windows.Forms.PictureBox
    Friend WithEvents mcondens_a As System.Windows.Forms.PictureBox
    Friend WithEvents mcondens_b As System.Windows.Forms.PictureBox
    Friend WithEvents mcondens_c As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_kantherm As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_k_wtw As System.Windows.Forms.PictureBox
    Friend WithEvents warmtepomp As System.Windows.Forms.PictureBox
    Friend WithEvents mventilator As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mleeg As System.Windows.Forms.PictureBox
    Public WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
