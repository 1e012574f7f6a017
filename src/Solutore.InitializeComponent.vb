Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Solutore))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Button_R_agg_sez = New System.Windows.Forms.Button()
        Me.Label_R_Ail1 = New System.Windows.Forms.LinkLabel()
        Me.Label_R_Asl1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox_R_sez = New System.Windows.Forms.PictureBox()
        Me.Label_R_Ail3 = New System.Windows.Forms.Label()
        Me.Label_R_Asl3 = New System.Windows.Forms.Label()
        Me.Label_R_ci3 = New System.Windows.Forms.Label()
        Me.Label_R_cs3 = New System.Windows.Forms.Label()
        Me.Label_R_H3 = New System.Windows.Forms.Label()
        Me.Label_R_b3 = New System.Windows.Forms.Label()
        Me.Label_R_Ail2 = New System.Windows.Forms.Label()
        Me.TextBox_R_Ail = New System.Windows.Forms.TextBox()
        Me.Label_R_Asl2 = New System.Windows.Forms.Label()
        Me.TextBox_R_Asl = New System.Windows.Forms.TextBox()
        Me.Label_R_ci2 = New System.Windows.Forms.Label()
        Me.Label_R_ci1 = New System.Windows.Forms.Label()
        Me.TextBox_R_ci = New System.Windows.Forms.TextBox()
        Me.Label_R_cs2 = New System.Windows.Forms.Label()
        Me.Label_R_cs1 = New System.Windows.Forms.Label()
        Me.TextBox_R_cs = New System.Windows.Forms.TextBox()
        Me.Label_R_H2 = New System.Windows.Forms.Label()
        Me.Label_R_H1 = New System.Windows.Forms.Label()
        Me.TextBox_R_H = New System.Windows.Forms.TextBox()
        Me.Label_R_b2 = New System.Windows.Forms.Label()
        Me.Label_R_b1 = New System.Windows.Forms.Label()
        Me.TextBox_R_b = New System.Windows.Forms.TextBox()
        Me.geometria1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuItem_file = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_file_nuovo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_file_apri = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_file_salva = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_file_salvacon = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_file_esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_tool_aree = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_tool_snellezza = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_tool_CPdS = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_tool_Ecls = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_lingua = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_lingua_italiano = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_lingua_english = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_SepNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_SepNum_classico = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_SepNum_secondario = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_pinter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_pinter_guida = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_pinter_info = New System.Windows.Forms.ToolStripMenuItem()
        Me.materiali1 = New System.Windows.Forms.Label()
        Me.Panel_materiali = New System.Windows.Forms.Panel()
        Me.GroupBox_acciaio = New System.Windows.Forms.GroupBox()
        Me.TextBox_euk = New System.Windows.Forms.TextBox()
        Me.TextBox_eud = New System.Windows.Forms.TextBox()
        Me.Label_eud1 = New System.Windows.Forms.Label()
        Me.Label_euk1 = New System.Windows.Forms.Label()
        Me.Label_fy1 = New System.Windows.Forms.LinkLabel()
        Me.RadioButton_lisce = New System.Windows.Forms.RadioButton()
        Me.RadioButton_nervate = New System.Windows.Forms.RadioButton()
        Me.Label_tipo_barre = New System.Windows.Forms.Label()
        Me.Label_snellezza1 = New System.Windows.Forms.LinkLabel()
        Me.Label_scr2 = New System.Windows.Forms.Label()
        Me.TextBox_scr = New System.Windows.Forms.TextBox()
        Me.Label_scr1 = New System.Windows.Forms.Label()
        Me.TextBox_snellezza = New System.Windows.Forms.TextBox()
        Me.TextBox_fyk = New System.Windows.Forms.TextBox()
        Me.Label_fyk2 = New System.Windows.Forms.Label()
        Me.TextBox_fy = New System.Windows.Forms.TextBox()
        Me.Label_fyk1 = New System.Windows.Forms.Label()
        Me.Label_fy2 = New System.Windows.Forms.Label()
        Me.Label_Es2 = New System.Windows.Forms.Label()
        Me.Label_Es1 = New System.Windows.Forms.Label()
        Me.TextBox_Es = New System.Windows.Forms.TextBox()
        Me.TextBox_eyd = New System.Windows.Forms.TextBox()
        Me.Label_eyd1 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape_acciaio = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox_calcestruzzo = New System.Windows.Forms.GroupBox()
        Me.Label_Ec1 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox_ecu = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ec0 = New System.Windows.Forms.CheckBox()
        Me.Label_Err_LC = New System.Windows.Forms.Label()
        Me.Label_fctd1 = New System.Windows.Forms.LinkLabel()
        Me.Label_cls_compressione = New System.Windows.Forms.Label()
        Me.CheckBox_epsm = New System.Windows.Forms.CheckBox()
        Me.Chart_legami = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label_fcd1 = New System.Windows.Forms.LinkLabel()
        Me.TextBox_fctd = New System.Windows.Forms.TextBox()
        Me.Label_fctd2 = New System.Windows.Forms.Label()
        Me.Button_approccio = New System.Windows.Forms.Button()
        Me.Label_cls_trazione = New System.Windows.Forms.Label()
        Me.TextBox_eps0 = New System.Windows.Forms.TextBox()
        Me.Label_eps0 = New System.Windows.Forms.Label()
        Me.Label_epsm = New System.Windows.Forms.Label()
        Me.TextBox_epsm = New System.Windows.Forms.TextBox()
        Me.TextBox_ectu = New System.Windows.Forms.TextBox()
        Me.Label_ectu1 = New System.Windows.Forms.Label()
        Me.TextBox_ect0 = New System.Windows.Forms.TextBox()
        Me.Label_ect01 = New System.Windows.Forms.Label()
        Me.Label_alfa2 = New System.Windows.Forms.Label()
        Me.TextBox_alfa = New System.Windows.Forms.TextBox()
        Me.Label_alfa1 = New System.Windows.Forms.Label()
        Me.Label_dmax2 = New System.Windows.Forms.Label()
        Me.TextBox_dmax = New System.Windows.Forms.TextBox()
        Me.Label_dmax1 = New System.Windows.Forms.Label()
        Me.RadioButton_si = New System.Windows.Forms.RadioButton()
        Me.RadioButton_no = New System.Windows.Forms.RadioButton()
        Me.Label_cls_teso_reagente = New System.Windows.Forms.Label()
        Me.TextBox_fck = New System.Windows.Forms.TextBox()
        Me.Label_fck2 = New System.Windows.Forms.Label()
        Me.TextBox_fcd = New System.Windows.Forms.TextBox()
        Me.Label_fck1 = New System.Windows.Forms.Label()
        Me.Label_fcd2 = New System.Windows.Forms.Label()
        Me.TextBox_k = New System.Windows.Forms.TextBox()
        Me.Label_Ecm2 = New System.Windows.Forms.Label()
        Me.Label_k1 = New System.Windows.Forms.Label()
        Me.TextBox_Ecm = New System.Windows.Forms.TextBox()
        Me.TextBox_ec0 = New System.Windows.Forms.TextBox()
        Me.Label_ec0 = New System.Windows.Forms.Label()
        Me.Label_ecu = New System.Windows.Forms.Label()
        Me.TextBox_ecu = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape_cls = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ToolTip_cls_compresso = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_p_elastici = New System.Windows.Forms.Label()
        Me.Label_p_plastici = New System.Windows.Forms.Label()
        Me.Mcracking1 = New System.Windows.Forms.Label()
        Me.Myielding1 = New System.Windows.Forms.Label()
        Me.ToolTip_cls_teso = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_acciaio = New System.Windows.Forms.ToolTip(Me.components)
        Me.sollecitazioni1 = New System.Windows.Forms.Label()
        Me.Panel_sollecitazioni = New System.Windows.Forms.Panel()
        Me.CheckBox_polo = New System.Windows.Forms.CheckBox()
        Me.Label_polo2 = New System.Windows.Forms.Label()
        Me.Label_polo1 = New System.Windows.Forms.Label()
        Me.TextBox_polo = New System.Windows.Forms.TextBox()
        Me.RadioButton_Nsd = New System.Windows.Forms.RadioButton()
        Me.RadioButton_loadratio = New System.Windows.Forms.RadioButton()
        Me.Label_load_ratio1 = New System.Windows.Forms.Label()
        Me.Label_Nu2 = New System.Windows.Forms.Label()
        Me.Label_Nu1 = New System.Windows.Forms.Label()
        Me.TextBox_load_ratio = New System.Windows.Forms.TextBox()
        Me.TextBox_Nu = New System.Windows.Forms.TextBox()
        Me.Label_Nsd2 = New System.Windows.Forms.Label()
        Me.Label_Nsd1 = New System.Windows.Forms.Label()
        Me.TextBox_Nsd = New System.Windows.Forms.TextBox()
        Me.ToolTip_sollecitazioni = New System.Windows.Forms.ToolTip(Me.components)
        Me.Nota_Bene = New System.Windows.Forms.Label()
        Me.Panel_mx = New System.Windows.Forms.Panel()
        Me.Chart_M_X = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox_p_mx = New System.Windows.Forms.GroupBox()
        Me.Button_esporta_punti_mx_txt = New System.Windows.Forms.Button()
        Me.Button_esporta_punti_mx_xls = New System.Windows.Forms.Button()
        Me.Button_view_mx = New System.Windows.Forms.Button()
        Me.GroupBox_p_caratteristici_mx = New System.Windows.Forms.GroupBox()
        Me.Xy2 = New System.Windows.Forms.Label()
        Me.Xcr2 = New System.Windows.Forms.Label()
        Me.TextBox_xcr = New System.Windows.Forms.TextBox()
        Me.TextBox_xy = New System.Windows.Forms.TextBox()
        Me.Xcr1 = New System.Windows.Forms.Label()
        Me.Xy1 = New System.Windows.Forms.Label()
        Me.Myielding2 = New System.Windows.Forms.Label()
        Me.Mcracking2 = New System.Windows.Forms.Label()
        Me.TextBox_mcr = New System.Windows.Forms.TextBox()
        Me.TextBox_my = New System.Windows.Forms.TextBox()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Button_salva_diagramma_mx = New System.Windows.Forms.Button()
        Me.Button_disegna_diagramma_mx = New System.Windows.Forms.Button()
        Me.GroupBox_discretizzazione_mx = New System.Windows.Forms.GroupBox()
        Me.TextBox_pe = New System.Windows.Forms.TextBox()
        Me.TextBox_pp = New System.Windows.Forms.TextBox()
        Me.Button_mn = New System.Windows.Forms.Button()
        Me.Button_mx = New System.Windows.Forms.Button()
        Me.Panel_mn = New System.Windows.Forms.Panel()
        Me.Chart_M_N = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox_p_sollecitante_mn = New System.Windows.Forms.GroupBox()
        Me.Button_visualizza_mn = New System.Windows.Forms.Button()
        Me.M2 = New System.Windows.Forms.Label()
        Me.N2 = New System.Windows.Forms.Label()
        Me.TextBox_m = New System.Windows.Forms.TextBox()
        Me.N1 = New System.Windows.Forms.Label()
        Me.TextBox_n = New System.Windows.Forms.TextBox()
        Me.M1 = New System.Windows.Forms.Label()
        Me.Button_salva_diagramma_mn = New System.Windows.Forms.Button()
        Me.GroupBox_p_mn = New System.Windows.Forms.GroupBox()
        Me.Button_esporta_punti_mn_txt = New System.Windows.Forms.Button()
        Me.Button_esporta_punti_mn_xls = New System.Windows.Forms.Button()
        Me.Button_view_mn = New System.Windows.Forms.Button()
        Me.Button_disegna_diagramma_mn = New System.Windows.Forms.Button()
        Me.GroupBox_discretizzazione_mn = New System.Windows.Forms.GroupBox()
        Me.TextBox_p = New System.Windows.Forms.TextBox()
        Me.Label_p_dominio = New System.Windows.Forms.Label()
        Me.TabControl_geometria = New System.Windows.Forms.TabControl()
        Me.TabPage_rettangolare = New System.Windows.Forms.TabPage()
        Me.Button_inverti_armature = New System.Windows.Forms.Button()
        Me.TabPage_T = New System.Windows.Forms.TabPage()
        Me.Label_T1 = New System.Windows.Forms.Label()
        Me.Label_T_Bp1 = New System.Windows.Forms.Label()
        Me.TextBox_T_Bp = New System.Windows.Forms.TextBox()
        Me.Label_T_Bp2 = New System.Windows.Forms.Label()
        Me.TextBox_T_Hp = New System.Windows.Forms.TextBox()
        Me.Label_T_Hp1 = New System.Windows.Forms.Label()
        Me.Label_T_Hp2 = New System.Windows.Forms.Label()
        Me.LinkLabel_T_Ail1 = New System.Windows.Forms.LinkLabel()
        Me.Label_T_Bg1 = New System.Windows.Forms.Label()
        Me.LinkLabel_T_Asl1 = New System.Windows.Forms.LinkLabel()
        Me.TextBox_T_Bg = New System.Windows.Forms.TextBox()
        Me.Label_T_Bg2 = New System.Windows.Forms.Label()
        Me.Button_T_agg_sez = New System.Windows.Forms.Button()
        Me.TextBox_T_Hg = New System.Windows.Forms.TextBox()
        Me.Label_T_Hg1 = New System.Windows.Forms.Label()
        Me.Label_T_Hg2 = New System.Windows.Forms.Label()
        Me.TextBox_T_cs = New System.Windows.Forms.TextBox()
        Me.Label_T_cs1 = New System.Windows.Forms.Label()
        Me.Label_T_cs2 = New System.Windows.Forms.Label()
        Me.TextBox_T_ci = New System.Windows.Forms.TextBox()
        Me.Label_T_Ail2 = New System.Windows.Forms.Label()
        Me.Label_T_ci1 = New System.Windows.Forms.Label()
        Me.TextBox_T_Ail = New System.Windows.Forms.TextBox()
        Me.Label_T_ci2 = New System.Windows.Forms.Label()
        Me.Label_T_Asl2 = New System.Windows.Forms.Label()
        Me.TextBox_T_Asl = New System.Windows.Forms.TextBox()
        Me.PictureBox_T_sez = New System.Windows.Forms.PictureBox()
        Me.ToolTip_geometria = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox_R_sez, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_materiali.SuspendLayout()
        Me.GroupBox_acciaio.SuspendLayout()
        Me.GroupBox_calcestruzzo.SuspendLayout()
        CType(Me.Chart_legami, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_sollecitazioni.SuspendLayout()
        Me.Panel_mx.SuspendLayout()
        CType(Me.Chart_M_X, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_p_mx.SuspendLayout()
        Me.GroupBox_p_caratteristici_mx.SuspendLayout()
        Me.GroupBox_discretizzazione_mx.SuspendLayout()
        Me.Panel_mn.SuspendLayout()
        CType(Me.Chart_M_N, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_p_sollecitante_mn.SuspendLayout()
        Me.GroupBox_p_mn.SuspendLayout()
        Me.GroupBox_discretizzazione_mn.SuspendLayout()
        Me.TabControl_geometria.SuspendLayout()
        Me.TabPage_rettangolare.SuspendLayout()
        Me.TabPage_T.SuspendLayout()
        CType(Me.PictureBox_T_sez, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_R_agg_sez
        '
        Me.Button_R_agg_sez.Location = New System.Drawing.Point(383, 145)
        Me.Button_R_agg_sez.Name = "Button_R_agg_sez"
        Me.Button_R_agg_sez.Size = New System.Drawing.Size(113, 24)
        Me.Button_R_agg_sez.TabIndex = 6
        Me.Button_R_agg_sez.TabStop = False
        Me.Button_R_agg_sez.Text = "Aggiorna"
        Me.Button_R_agg_sez.UseVisualStyleBackColor = True
        '
        'Label_R_Ail1
        '
        Me.Label_R_Ail1.AutoSize = True
        Me.Label_R_Ail1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_R_Ail1.Location = New System.Drawing.Point(8, 142)
        Me.Label_R_Ail1.Name = "Label_R_Ail1"
        Me.Label_R_Ail1.Size = New System.Drawing.Size(19, 13)
        Me.Label_R_Ail1.TabIndex = 104
        Me.Label_R_Ail1.TabStop = True
        Me.Label_R_Ail1.Text = "As"
        '
        'Label_R_Asl1
        '
        Me.Label_R_Asl1.AutoSize = True
        Me.Label_R_Asl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_R_Asl1.Location = New System.Drawing.Point(6, 116)
        Me.Label_R_Asl1.Name = "Label_R_Asl1"
        Me.Label_R_Asl1.Size = New System.Drawing.Size(21, 13)
        Me.Label_R_Asl1.TabIndex = 103
        Me.Label_R_Asl1.TabStop = True
        Me.Label_R_Asl1.Text = "A's"
        '
        'PictureBox_R_sez
        '
        Me.PictureBox_R_sez.BackColor = System.Drawing.SystemColors.Window
        Me.PictureBox_R_sez.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_R_sez.Location = New System.Drawing.Point(267, 9)
        Me.PictureBox_R_sez.Name = "PictureBox_R_sez"
        Me.PictureBox_R_sez.Size = New System.Drawing.Size(230, 130)
        Me.PictureBox_R_sez.TabIndex = 3
        Me.PictureBox_R_sez.TabStop = False
        '
        'Label_R_Ail3
        '
        Me.Label_R_Ail3.AutoSize = True
        Me.Label_R_Ail3.Location = New System.Drawing.Point(135, 142)
        Me.Label_R_Ail3.Name = "Label_R_Ail3"
        Me.Label_R_Ail3.Size = New System.Drawing.Size(119, 13)
        Me.Label_R_Ail3.TabIndex = 26
        Me.Label_R_Ail3.Text = "[Area armatura inferiore]"
        '
        'Label_R_Asl3
        '
        Me.Label_R_Asl3.AutoSize = True
        Me.Label_R_Asl3.Location = New System.Drawing.Point(135, 116)
        Me.Label_R_Asl3.Name = "Label_R_Asl3"
        Me.Label_R_Asl3.Size = New System.Drawing.Size(125, 13)
        Me.Label_R_Asl3.TabIndex = 25
        Me.Label_R_Asl3.Text = "[Area amratura superiore]"
        '
        'Label_R_ci3
        '
        Me.Label_R_ci3.AutoSize = True
        Me.Label_R_ci3.Location = New System.Drawing.Point(135, 90)
        Me.Label_R_ci3.Name = "Label_R_ci3"
        Me.Label_R_ci3.Size = New System.Drawing.Size(98, 13)
        Me.Label_R_ci3.TabIndex = 24
        Me.Label_R_ci3.Text = "[Copriferro inferiore]"
        '
        'Label_R_cs3
        '
        Me.Label_R_cs3.AutoSize = True
        Me.Label_R_cs3.Location = New System.Drawing.Point(135, 64)
        Me.Label_R_cs3.Name = "Label_R_cs3"
        Me.Label_R_cs3.Size = New System.Drawing.Size(104, 13)
        Me.Label_R_cs3.TabIndex = 23
        Me.Label_R_cs3.Text = "[Copriferro superiore]"
        '
        'Label_R_H3
        '
        Me.Label_R_H3.AutoSize = True
        Me.Label_R_H3.Location = New System.Drawing.Point(135, 38)
        Me.Label_R_H3.Name = "Label_R_H3"
        Me.Label_R_H3.Size = New System.Drawing.Size(47, 13)
        Me.Label_R_H3.TabIndex = 0
        Me.Label_R_H3.Text = "[Altezza]"
        '
        'Label_R_b3
        '
        Me.Label_R_b3.AutoSize = True
        Me.Label_R_b3.Location = New System.Drawing.Point(135, 12)
        Me.Label_R_b3.Name = "Label_R_b3"
        Me.Label_R_b3.Size = New System.Drawing.Size(37, 13)
        Me.Label_R_b3.TabIndex = 21
        Me.Label_R_b3.Text = "[Base]"
        '
        'Label_R_Ail2
        '
        Me.Label_R_Ail2.AutoSize = True
        Me.Label_R_Ail2.Location = New System.Drawing.Point(105, 142)
        Me.Label_R_Ail2.Name = "Label_R_Ail2"
        Me.Label_R_Ail2.Size = New System.Drawing.Size(26, 13)
        Me.Label_R_Ail2.TabIndex = 20
        Me.Label_R_Ail2.Text = "mm²"
        '
        'TextBox_R_Ail
        '
        Me.TextBox_R_Ail.Location = New System.Drawing.Point(33, 139)
        Me.TextBox_R_Ail.Name = "TextBox_R_Ail"
        Me.TextBox_R_Ail.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_R_Ail.TabIndex = 5
        Me.TextBox_R_Ail.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_R_Asl2
        '
        Me.Label_R_Asl2.AutoSize = True
        Me.Label_R_Asl2.Location = New System.Drawing.Point(105, 116)
        Me.Label_R_Asl2.Name = "Label_R_Asl2"
        Me.Label_R_Asl2.Size = New System.Drawing.Size(26, 13)
        Me.Label_R_Asl2.TabIndex = 17
        Me.Label_R_Asl2.Text = "mm²"
        '
        'TextBox_R_Asl
        '
        Me.TextBox_R_Asl.Location = New System.Drawing.Point(33, 113)
        Me.TextBox_R_Asl.Name = "TextBox_R_Asl"
        Me.TextBox_R_Asl.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_R_Asl.TabIndex = 4
        Me.TextBox_R_Asl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_R_ci2
        '
        Me.Label_R_ci2.AutoSize = True
        Me.Label_R_ci2.Location = New System.Drawing.Point(105, 90)
        Me.Label_R_ci2.Name = "Label_R_ci2"
        Me.Label_R_ci2.Size = New System.Drawing.Size(23, 13)
        Me.Label_R_ci2.TabIndex = 14
        Me.Label_R_ci2.Text = "mm"
        '
        'Label_R_ci1
        '
        Me.Label_R_ci1.AutoSize = True
        Me.Label_R_ci1.Location = New System.Drawing.Point(10, 90)
        Me.Label_R_ci1.Name = "Label_R_ci1"
        Me.Label_R_ci1.Size = New System.Drawing.Size(13, 13)
        Me.Label_R_ci1.TabIndex = 13
        Me.Label_R_ci1.Text = "c"
        '
        'TextBox_R_ci
        '
        Me.TextBox_R_ci.Location = New System.Drawing.Point(33, 87)
        Me.TextBox_R_ci.Name = "TextBox_R_ci"
        Me.TextBox_R_ci.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_R_ci.TabIndex = 3
        Me.TextBox_R_ci.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_R_cs2
        '
        Me.Label_R_cs2.AutoSize = True
        Me.Label_R_cs2.Location = New System.Drawing.Point(105, 64)
        Me.Label_R_cs2.Name = "Label_R_cs2"
        Me.Label_R_cs2.Size = New System.Drawing.Size(23, 13)
        Me.Label_R_cs2.TabIndex = 11
        Me.Label_R_cs2.Text = "mm"
        '
        'Label_R_cs1
        '
        Me.Label_R_cs1.AutoSize = True
        Me.Label_R_cs1.Location = New System.Drawing.Point(10, 64)
        Me.Label_R_cs1.Name = "Label_R_cs1"
        Me.Label_R_cs1.Size = New System.Drawing.Size(15, 13)
        Me.Label_R_cs1.TabIndex = 10
        Me.Label_R_cs1.Text = "c'"
        '
        'TextBox_R_cs
        '
        Me.TextBox_R_cs.Location = New System.Drawing.Point(33, 61)
        Me.TextBox_R_cs.Name = "TextBox_R_cs"
        Me.TextBox_R_cs.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_R_cs.TabIndex = 2
        Me.TextBox_R_cs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_R_H2
        '
        Me.Label_R_H2.AutoSize = True
        Me.Label_R_H2.Location = New System.Drawing.Point(105, 38)
        Me.Label_R_H2.Name = "Label_R_H2"
        Me.Label_R_H2.Size = New System.Drawing.Size(23, 13)
        Me.Label_R_H2.TabIndex = 2
        Me.Label_R_H2.Text = "mm"
        '
        'Label_R_H1
        '
        Me.Label_R_H1.AutoSize = True
        Me.Label_R_H1.Location = New System.Drawing.Point(10, 38)
        Me.Label_R_H1.Name = "Label_R_H1"
        Me.Label_R_H1.Size = New System.Drawing.Size(15, 13)
        Me.Label_R_H1.TabIndex = 7
        Me.Label_R_H1.Text = "H"
        '
        'TextBox_R_H
        '
        Me.TextBox_R_H.Location = New System.Drawing.Point(33, 35)
        Me.TextBox_R_H.Name = "TextBox_R_H"
        Me.TextBox_R_H.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_R_H.TabIndex = 1
        Me.TextBox_R_H.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_R_b2
        '
        Me.Label_R_b2.AutoSize = True
        Me.Label_R_b2.Location = New System.Drawing.Point(105, 12)
        Me.Label_R_b2.Name = "Label_R_b2"
        Me.Label_R_b2.Size = New System.Drawing.Size(23, 13)
        Me.Label_R_b2.TabIndex = 5
        Me.Label_R_b2.Text = "mm"
        '
        'Label_R_b1
        '
        Me.Label_R_b1.AutoSize = True
        Me.Label_R_b1.Location = New System.Drawing.Point(10, 12)
        Me.Label_R_b1.Name = "Label_R_b1"
        Me.Label_R_b1.Size = New System.Drawing.Size(13, 13)
        Me.Label_R_b1.TabIndex = 4
        Me.Label_R_b1.Text = "b"
        '
        'TextBox_R_b
        '
        Me.TextBox_R_b.Location = New System.Drawing.Point(33, 9)
        Me.TextBox_R_b.Name = "TextBox_R_b"
        Me.TextBox_R_b.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_R_b.TabIndex = 0
        Me.TextBox_R_b.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'geometria1
        '
        Me.geometria1.BackColor = System.Drawing.Color.DarkGray
        Me.geometria1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.geometria1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.geometria1.ForeColor = System.Drawing.Color.Black
        Me.geometria1.Location = New System.Drawing.Point(12, 35)
        Me.geometria1.Name = "geometria1"
        Me.geometria1.Size = New System.Drawing.Size(517, 29)
        Me.geometria1.TabIndex = 100
        Me.geometria1.Text = "Geometria"
        Me.geometria1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightGray
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_file, Me.MenuItem_tool, Me.MenuItem_lingua, Me.MenuItem_SepNum, Me.MenuItem_pinter})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1064, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "Menu"
        '
        'MenuItem_file
        '
        Me.MenuItem_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_file_nuovo, Me.MenuItem_file_apri, Me.toolStripSeparator, Me.MenuItem_file_salva, Me.MenuItem_file_salvacon, Me.toolStripSeparator1, Me.MenuItem_file_esci})
        Me.MenuItem_file.Name = "MenuItem_file"
        Me.MenuItem_file.Size = New System.Drawing.Size(37, 20)
        Me.MenuItem_file.Text = "&File"
        '
        'MenuItem_file_nuovo
        '
        Me.MenuItem_file_nuovo.Image = CType(resources.GetObject("MenuItem_file_nuovo.Image"), System.Drawing.Image)
        Me.MenuItem_file_nuovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem_file_nuovo.Name = "MenuItem_file_nuovo"
        Me.MenuItem_file_nuovo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenuItem_file_nuovo.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem_file_nuovo.Text = "&Nuovo"
        '
        'MenuItem_file_apri
        '
        Me.MenuItem_file_apri.Image = CType(resources.GetObject("MenuItem_file_apri.Image"), System.Drawing.Image)
        Me.MenuItem_file_apri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem_file_apri.Name = "MenuItem_file_apri"
        Me.MenuItem_file_apri.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MenuItem_file_apri.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem_file_apri.Text = "&Apri"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(159, 6)
        '
        'MenuItem_file_salva
        '
        Me.MenuItem_file_salva.Image = CType(resources.GetObject("MenuItem_file_salva.Image"), System.Drawing.Image)
        Me.MenuItem_file_salva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem_file_salva.Name = "MenuItem_file_salva"
        Me.MenuItem_file_salva.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuItem_file_salva.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem_file_salva.Text = "&Salva"
        '
        'MenuItem_file_salvacon
        '
        Me.MenuItem_file_salvacon.Name = "MenuItem_file_salvacon"
        Me.MenuItem_file_salvacon.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem_file_salvacon.Text = "Salva &con nome"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(159, 6)
        '
        'MenuItem_file_esci
        '
        Me.MenuItem_file_esci.Name = "MenuItem_file_esci"
        Me.MenuItem_file_esci.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem_file_esci.Text = "&Esci"
        '
        'MenuItem_tool
        '
        Me.MenuItem_tool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_tool_aree, Me.MenuItem_tool_snellezza, Me.MenuItem_tool_CPdS, Me.MenuItem_tool_Ecls})
        Me.MenuItem_tool.Name = "MenuItem_tool"
        Me.MenuItem_tool.Size = New System.Drawing.Size(42, 20)
        Me.MenuItem_tool.Text = "&Tool"
        '
        'MenuItem_tool_aree
        '
        Me.MenuItem_tool_aree.Name = "MenuItem_tool_aree"
        Me.MenuItem_tool_aree.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem_tool_aree.Text = "Aree Armature"
        '
        'MenuItem_tool_snellezza
        '
        Me.MenuItem_tool_snellezza.Name = "MenuItem_tool_snellezza"
        Me.MenuItem_tool_snellezza.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem_tool_snellezza.Text = "Calcolo Snellezza λ"
        '
        'MenuItem_tool_CPdS
        '
        Me.MenuItem_tool_CPdS.Name = "MenuItem_tool_CPdS"
        Me.MenuItem_tool_CPdS.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem_tool_CPdS.Text = "Coeff. parziali di sicurezza"
        '
        'MenuItem_tool_Ecls
        '
        Me.MenuItem_tool_Ecls.Name = "MenuItem_tool_Ecls"
        Me.MenuItem_tool_Ecls.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem_tool_Ecls.Text = "Modulo Elastico Calcestruzzo"
        '
        'MenuItem_lingua
        '
        Me.MenuItem_lingua.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_lingua_italiano, Me.MenuItem_lingua_english})
        Me.MenuItem_lingua.Name = "MenuItem_lingua"
        Me.MenuItem_lingua.Size = New System.Drawing.Size(55, 20)
        Me.MenuItem_lingua.Text = "&Lingua"
        '
        'MenuItem_lingua_italiano
        '
        Me.MenuItem_lingua_italiano.Checked = True
        Me.MenuItem_lingua_italiano.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem_lingua_italiano.Name = "MenuItem_lingua_italiano"
        Me.MenuItem_lingua_italiano.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_lingua_italiano.Text = "Italiano [IT]"
        '
        'MenuItem_lingua_english
        '
        Me.MenuItem_lingua_english.Name = "MenuItem_lingua_english"
        Me.MenuItem_lingua_english.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_lingua_english.Text = "English [EN]"
        '
        'MenuItem_SepNum
        '
        Me.MenuItem_SepNum.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_SepNum_classico, Me.MenuItem_SepNum_secondario})
        Me.MenuItem_SepNum.Name = "MenuItem_SepNum"
        Me.MenuItem_SepNum.Size = New System.Drawing.Size(122, 20)
        Me.MenuItem_SepNum.Text = "&Separatori numerici"
        '
        'MenuItem_SepNum_classico
        '
        Me.MenuItem_SepNum_classico.Checked = True
        Me.MenuItem_SepNum_classico.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem_SepNum_classico.Name = "MenuItem_SepNum_classico"
        Me.MenuItem_SepNum_classico.Size = New System.Drawing.Size(197, 22)
        Me.MenuItem_SepNum_classico.Text = "Decimali ',' - Migliaia '.'"
        '
        'MenuItem_SepNum_secondario
        '
        Me.MenuItem_SepNum_secondario.Name = "MenuItem_SepNum_secondario"
        Me.MenuItem_SepNum_secondario.Size = New System.Drawing.Size(197, 22)
        Me.MenuItem_SepNum_secondario.Text = "Decimali '.' - Migliaia ','"
        '
        'MenuItem_pinter
        '
        Me.MenuItem_pinter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_pinter_guida, Me.toolStripSeparator5, Me.MenuItem_pinter_info})
        Me.MenuItem_pinter.Name = "MenuItem_pinter"
        Me.MenuItem_pinter.Size = New System.Drawing.Size(24, 20)
        Me.MenuItem_pinter.Text = "&?"
        '
        'MenuItem_pinter_guida
        '
        Me.MenuItem_pinter_guida.Name = "MenuItem_pinter_guida"
        Me.MenuItem_pinter_guida.Size = New System.Drawing.Size(141, 22)
        Me.MenuItem_pinter_guida.Text = "&Guida"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(138, 6)
        '
        'MenuItem_pinter_info
        '
        Me.MenuItem_pinter_info.Name = "MenuItem_pinter_info"
        Me.MenuItem_pinter_info.Size = New System.Drawing.Size(141, 22)
        Me.MenuItem_pinter_info.Text = "&Informazioni"
        '
        'materiali1
        '
        Me.materiali1.BackColor = System.Drawing.Color.DarkGray
        Me.materiali1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.materiali1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.materiali1.ForeColor = System.Drawing.Color.Black
        Me.materiali1.Location = New System.Drawing.Point(12, 274)
        Me.materiali1.Name = "materiali1"
        Me.materiali1.Size = New System.Drawing.Size(517, 29)
        Me.materiali1.TabIndex = 101
        Me.materiali1.Text = "Materiali"
        Me.materiali1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_materiali
        '
        Me.Panel_materiali.BackColor = System.Drawing.Color.LightGray
        Me.Panel_materiali.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_materiali.Controls.Add(Me.GroupBox_acciaio)
        Me.Panel_materiali.Controls.Add(Me.GroupBox_calcestruzzo)
        Me.Panel_materiali.Location = New System.Drawing.Point(12, 306)
        Me.Panel_materiali.Name = "Panel_materiali"
        Me.Panel_materiali.Size = New System.Drawing.Size(517, 345)
        Me.Panel_materiali.TabIndex = 27
        '
        'GroupBox_acciaio
        '
        Me.GroupBox_acciaio.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_acciaio.Controls.Add(Me.TextBox_euk)
        Me.GroupBox_acciaio.Controls.Add(Me.TextBox_eud)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_eud1)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_euk1)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_fy1)
        Me.GroupBox_acciaio.Controls.Add(Me.RadioButton_lisce)
        Me.GroupBox_acciaio.Controls.Add(Me.RadioButton_nervate)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_tipo_barre)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_snellezza1)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_scr2)
        Me.GroupBox_acciaio.Controls.Add(Me.TextBox_scr)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_scr1)
        Me.GroupBox_acciaio.Controls.Add(Me.TextBox_snellezza)
        Me.GroupBox_acciaio.Controls.Add(Me.TextBox_fyk)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_fyk2)
        Me.GroupBox_acciaio.Controls.Add(Me.TextBox_fy)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_fyk1)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_fy2)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_Es2)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_Es1)
        Me.GroupBox_acciaio.Controls.Add(Me.TextBox_Es)
        Me.GroupBox_acciaio.Controls.Add(Me.TextBox_eyd)
        Me.GroupBox_acciaio.Controls.Add(Me.Label_eyd1)
        Me.GroupBox_acciaio.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox_acciaio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_acciaio.Location = New System.Drawing.Point(5, 233)
        Me.GroupBox_acciaio.Name = "GroupBox_acciaio"
        Me.GroupBox_acciaio.Size = New System.Drawing.Size(501, 103)
        Me.GroupBox_acciaio.TabIndex = 42
        Me.GroupBox_acciaio.TabStop = False
        Me.GroupBox_acciaio.Text = "Acciaio"
        '
        'TextBox_euk
        '
        Me.TextBox_euk.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_euk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_euk.Location = New System.Drawing.Point(181, 49)
        Me.TextBox_euk.Name = "TextBox_euk"
        Me.TextBox_euk.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_euk.TabIndex = 114
        Me.TextBox_euk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_eud
        '
        Me.TextBox_eud.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_eud.Enabled = False
        Me.TextBox_eud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_eud.Location = New System.Drawing.Point(181, 75)
        Me.TextBox_eud.Name = "TextBox_eud"
        Me.TextBox_eud.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_eud.TabIndex = 115
        Me.TextBox_eud.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_eud1
        '
        Me.Label_eud1.AutoSize = True
        Me.Label_eud1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_eud1.Location = New System.Drawing.Point(155, 78)
        Me.Label_eud1.Name = "Label_eud1"
        Me.Label_eud1.Size = New System.Drawing.Size(25, 13)
        Me.Label_eud1.TabIndex = 113
        Me.Label_eud1.Text = "εud"
        Me.ToolTip_acciaio.SetToolTip(Me.Label_eud1, "Deformazione ultima di progetto")
        '
        'Label_euk1
        '
        Me.Label_euk1.AutoSize = True
        Me.Label_euk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_euk1.Location = New System.Drawing.Point(155, 52)
        Me.Label_euk1.Name = "Label_euk1"
        Me.Label_euk1.Size = New System.Drawing.Size(25, 13)
        Me.Label_euk1.TabIndex = 112
        Me.Label_euk1.Text = "εuk"
        Me.ToolTip_acciaio.SetToolTip(Me.Label_euk1, "Deformazione ultima caratteristica")
        '
        'Label_fy1
        '
        Me.Label_fy1.AutoSize = True
        Me.Label_fy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fy1.Location = New System.Drawing.Point(9, 52)
        Me.Label_fy1.Name = "Label_fy1"
        Me.Label_fy1.Size = New System.Drawing.Size(21, 13)
        Me.Label_fy1.TabIndex = 106
        Me.Label_fy1.TabStop = True
        Me.Label_fy1.Text = "fyd"
        Me.ToolTip_acciaio.SetToolTip(Me.Label_fy1, "Tensione di Snervamento di progetto")
        '
        'RadioButton_lisce
        '
        Me.RadioButton_lisce.AutoSize = True
        Me.RadioButton_lisce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_lisce.Location = New System.Drawing.Point(388, 76)
        Me.RadioButton_lisce.Name = "RadioButton_lisce"
        Me.RadioButton_lisce.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton_lisce.TabIndex = 110
        Me.RadioButton_lisce.Text = "lisce"
        Me.RadioButton_lisce.UseVisualStyleBackColor = True
        '
        'RadioButton_nervate
        '
        Me.RadioButton_nervate.AutoSize = True
        Me.RadioButton_nervate.Checked = True
        Me.RadioButton_nervate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_nervate.Location = New System.Drawing.Point(437, 76)
        Me.RadioButton_nervate.Name = "RadioButton_nervate"
        Me.RadioButton_nervate.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton_nervate.TabIndex = 111
        Me.RadioButton_nervate.TabStop = True
        Me.RadioButton_nervate.Text = "nervate"
        Me.RadioButton_nervate.UseVisualStyleBackColor = True
        '
        'Label_tipo_barre
        '
        Me.Label_tipo_barre.AutoSize = True
        Me.Label_tipo_barre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_tipo_barre.Location = New System.Drawing.Point(293, 78)
        Me.Label_tipo_barre.Name = "Label_tipo_barre"
        Me.Label_tipo_barre.Size = New System.Drawing.Size(80, 13)
        Me.Label_tipo_barre.TabIndex = 45
        Me.Label_tipo_barre.Text = "Tipologia barre:"
        '
        'Label_snellezza1
        '
        Me.Label_snellezza1.AutoSize = True
        Me.Label_snellezza1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_snellezza1.Location = New System.Drawing.Point(306, 26)
        Me.Label_snellezza1.Name = "Label_snellezza1"
        Me.Label_snellezza1.Size = New System.Drawing.Size(12, 13)
        Me.Label_snellezza1.TabIndex = 107
        Me.Label_snellezza1.TabStop = True
        Me.Label_snellezza1.Text = "λ"
        Me.ToolTip_acciaio.SetToolTip(Me.Label_snellezza1, "Snellezza, uguale al rapporto L/D" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dove con L si indica il passo delle staffe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e D il diametro della barra più piccola" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "soggetta a compressione")
        '
        'Label_scr2
        '
        Me.Label_scr2.AutoSize = True
        Me.Label_scr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_scr2.Location = New System.Drawing.Point(396, 52)
        Me.Label_scr2.Name = "Label_scr2"
        Me.Label_scr2.Size = New System.Drawing.Size(29, 13)
        Me.Label_scr2.TabIndex = 32
        Me.Label_scr2.Text = "MPa"
        '
        'TextBox_scr
        '
        Me.TextBox_scr.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_scr.Enabled = False
        Me.TextBox_scr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_scr.Location = New System.Drawing.Point(324, 49)
        Me.TextBox_scr.Name = "TextBox_scr"
        Me.TextBox_scr.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_scr.TabIndex = 30
        Me.TextBox_scr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_scr1
        '
        Me.Label_scr1.AutoSize = True
        Me.Label_scr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_scr1.Location = New System.Drawing.Point(299, 52)
        Me.Label_scr1.Name = "Label_scr1"
        Me.Label_scr1.Size = New System.Drawing.Size(23, 13)
        Me.Label_scr1.TabIndex = 31
        Me.Label_scr1.Text = "σcr"
        Me.ToolTip_acciaio.SetToolTip(Me.Label_scr1, "Tensione critica")
        '
        'TextBox_snellezza
        '
        Me.TextBox_snellezza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_snellezza.Location = New System.Drawing.Point(324, 23)
        Me.TextBox_snellezza.Name = "TextBox_snellezza"
        Me.TextBox_snellezza.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_snellezza.TabIndex = 3
        Me.TextBox_snellezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_fyk
        '
        Me.TextBox_fyk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_fyk.Location = New System.Drawing.Point(34, 23)
        Me.TextBox_fyk.Name = "TextBox_fyk"
        Me.TextBox_fyk.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_fyk.TabIndex = 0
        Me.TextBox_fyk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fyk2
        '
        Me.Label_fyk2.AutoSize = True
        Me.Label_fyk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fyk2.Location = New System.Drawing.Point(106, 26)
        Me.Label_fyk2.Name = "Label_fyk2"
        Me.Label_fyk2.Size = New System.Drawing.Size(29, 13)
        Me.Label_fyk2.TabIndex = 5
        Me.Label_fyk2.Text = "MPa"
        '
        'TextBox_fy
        '
        Me.TextBox_fy.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fy.Enabled = False
        Me.TextBox_fy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_fy.Location = New System.Drawing.Point(34, 49)
        Me.TextBox_fy.Name = "TextBox_fy"
        Me.TextBox_fy.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_fy.TabIndex = 6
        Me.TextBox_fy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fyk1
        '
        Me.Label_fyk1.AutoSize = True
        Me.Label_fyk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fyk1.Location = New System.Drawing.Point(9, 26)
        Me.Label_fyk1.Name = "Label_fyk1"
        Me.Label_fyk1.Size = New System.Drawing.Size(21, 13)
        Me.Label_fyk1.TabIndex = 7
        Me.Label_fyk1.Text = "fyk"
        Me.ToolTip_acciaio.SetToolTip(Me.Label_fyk1, "Tensione di Snervamento caratteristica")
        '
        'Label_fy2
        '
        Me.Label_fy2.AutoSize = True
        Me.Label_fy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fy2.Location = New System.Drawing.Point(106, 52)
        Me.Label_fy2.Name = "Label_fy2"
        Me.Label_fy2.Size = New System.Drawing.Size(29, 13)
        Me.Label_fy2.TabIndex = 8
        Me.Label_fy2.Text = "MPa"
        '
        'Label_Es2
        '
        Me.Label_Es2.AutoSize = True
        Me.Label_Es2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Es2.Location = New System.Drawing.Point(106, 78)
        Me.Label_Es2.Name = "Label_Es2"
        Me.Label_Es2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Es2.TabIndex = 20
        Me.Label_Es2.Text = "MPa"
        '
        'Label_Es1
        '
        Me.Label_Es1.AutoSize = True
        Me.Label_Es1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Es1.Location = New System.Drawing.Point(11, 78)
        Me.Label_Es1.Name = "Label_Es1"
        Me.Label_Es1.Size = New System.Drawing.Size(19, 13)
        Me.Label_Es1.TabIndex = 19
        Me.Label_Es1.Text = "Es"
        Me.ToolTip_acciaio.SetToolTip(Me.Label_Es1, "Modulo Elastico")
        '
        'TextBox_Es
        '
        Me.TextBox_Es.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_Es.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Es.Location = New System.Drawing.Point(34, 75)
        Me.TextBox_Es.Name = "TextBox_Es"
        Me.TextBox_Es.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_Es.TabIndex = 1
        Me.TextBox_Es.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_eyd
        '
        Me.TextBox_eyd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_eyd.Enabled = False
        Me.TextBox_eyd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_eyd.Location = New System.Drawing.Point(181, 23)
        Me.TextBox_eyd.Name = "TextBox_eyd"
        Me.TextBox_eyd.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_eyd.TabIndex = 2
        Me.TextBox_eyd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_eyd1
        '
        Me.Label_eyd1.AutoSize = True
        Me.Label_eyd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_eyd1.Location = New System.Drawing.Point(155, 26)
        Me.Label_eyd1.Name = "Label_eyd1"
        Me.Label_eyd1.Size = New System.Drawing.Size(24, 13)
        Me.Label_eyd1.TabIndex = 13
        Me.Label_eyd1.Text = "εyd"
        Me.ToolTip_acciaio.SetToolTip(Me.Label_eyd1, "Deformazione di snervamento delle barre")
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape_acciaio})
        Me.ShapeContainer2.Size = New System.Drawing.Size(495, 82)
        Me.ShapeContainer2.TabIndex = 21
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape_acciaio
        '
        Me.LineShape_acciaio.Name = "LineShape_acciaio"
        Me.LineShape_acciaio.X1 = 262
        Me.LineShape_acciaio.X2 = 262
        Me.LineShape_acciaio.Y1 = -5
        Me.LineShape_acciaio.Y2 = 79
        '
        'GroupBox_calcestruzzo
        '
        Me.GroupBox_calcestruzzo.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_Ec1)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.CheckBox_ecu)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.CheckBox_ec0)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_Err_LC)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_fctd1)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_cls_compressione)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.CheckBox_epsm)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Chart_legami)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_fcd1)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_fctd)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_fctd2)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Button_approccio)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_cls_trazione)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_eps0)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_eps0)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_epsm)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_epsm)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_ectu)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_ectu1)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_ect0)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_ect01)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_alfa2)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_alfa)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_alfa1)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_dmax2)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_dmax)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_dmax1)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.RadioButton_si)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.RadioButton_no)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_cls_teso_reagente)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_fck)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_fck2)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_fcd)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_fck1)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_fcd2)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_k)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_Ecm2)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_k1)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_Ecm)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_ec0)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_ec0)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.Label_ecu)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.TextBox_ecu)
        Me.GroupBox_calcestruzzo.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox_calcestruzzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_calcestruzzo.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox_calcestruzzo.Name = "GroupBox_calcestruzzo"
        Me.GroupBox_calcestruzzo.Size = New System.Drawing.Size(501, 224)
        Me.GroupBox_calcestruzzo.TabIndex = 27
        Me.GroupBox_calcestruzzo.TabStop = False
        Me.GroupBox_calcestruzzo.Text = "Calcestruzzo"
        '
        'Label_Ec1
        '
        Me.Label_Ec1.AutoSize = True
        Me.Label_Ec1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Ec1.Location = New System.Drawing.Point(5, 141)
        Me.Label_Ec1.Name = "Label_Ec1"
        Me.Label_Ec1.Size = New System.Drawing.Size(28, 13)
        Me.Label_Ec1.TabIndex = 115
        Me.Label_Ec1.TabStop = True
        Me.Label_Ec1.Text = "Ecm"
        Me.ToolTip_cls_compresso.SetToolTip(Me.Label_Ec1, "Modulo Elastico")
        '
        'CheckBox_ecu
        '
        Me.CheckBox_ecu.AutoSize = True
        Me.CheckBox_ecu.Location = New System.Drawing.Point(248, 89)
        Me.CheckBox_ecu.Name = "CheckBox_ecu"
        Me.CheckBox_ecu.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_ecu.TabIndex = 114
        Me.CheckBox_ecu.UseVisualStyleBackColor = True
        '
        'CheckBox_ec0
        '
        Me.CheckBox_ec0.AutoSize = True
        Me.CheckBox_ec0.Location = New System.Drawing.Point(248, 63)
        Me.CheckBox_ec0.Name = "CheckBox_ec0"
        Me.CheckBox_ec0.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_ec0.TabIndex = 113
        Me.CheckBox_ec0.UseVisualStyleBackColor = True
        '
        'Label_Err_LC
        '
        Me.Label_Err_LC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Err_LC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Err_LC.Location = New System.Drawing.Point(287, 54)
        Me.Label_Err_LC.Name = "Label_Err_LC"
        Me.Label_Err_LC.Size = New System.Drawing.Size(186, 64)
        Me.Label_Err_LC.TabIndex = 105
        Me.Label_Err_LC.Text = "Per fck maggiori di 90 MPa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "è necessario inserire" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "manualmente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "i " & _
            "parametri eco ed ecu"
        Me.Label_Err_LC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Err_LC.Visible = False
        '
        'Label_fctd1
        '
        Me.Label_fctd1.AutoSize = True
        Me.Label_fctd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fctd1.Location = New System.Drawing.Point(8, 199)
        Me.Label_fctd1.Name = "Label_fctd1"
        Me.Label_fctd1.Size = New System.Drawing.Size(25, 13)
        Me.Label_fctd1.TabIndex = 112
        Me.Label_fctd1.TabStop = True
        Me.Label_fctd1.Text = "fctd"
        Me.ToolTip_cls_teso.SetToolTip(Me.Label_fctd1, "Resistenza caratteristica di progetto")
        '
        'Label_cls_compressione
        '
        Me.Label_cls_compressione.AutoSize = True
        Me.Label_cls_compressione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_cls_compressione.Location = New System.Drawing.Point(50, 31)
        Me.Label_cls_compressione.Name = "Label_cls_compressione"
        Me.Label_cls_compressione.Size = New System.Drawing.Size(161, 13)
        Me.Label_cls_compressione.TabIndex = 43
        Me.Label_cls_compressione.Text = "Comportamento in Compressione"
        '
        'CheckBox_epsm
        '
        Me.CheckBox_epsm.AutoSize = True
        Me.CheckBox_epsm.Location = New System.Drawing.Point(248, 141)
        Me.CheckBox_epsm.Name = "CheckBox_epsm"
        Me.CheckBox_epsm.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_epsm.TabIndex = 51
        Me.CheckBox_epsm.UseVisualStyleBackColor = True
        '
        'Chart_legami
        '
        Me.Chart_legami.BorderlineColor = System.Drawing.Color.Black
        Me.Chart_legami.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AlignmentOrientation = CType((System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal Or System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Vertical), System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations)
        ChartArea1.AxisX.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Triangle
        ChartArea1.AxisX.Crossing = -1.7976931348623157E+308R
        ChartArea1.AxisX.InterlacedColor = System.Drawing.Color.White
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX.LabelStyle.Format = "0.0"
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea1.AxisX.MajorTickMark.Size = 2.0!
        ChartArea1.AxisX.Minimum = 0.0R
        ChartArea1.AxisX.MinorTickMark.Enabled = True
        ChartArea1.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea1.AxisX.Title = "ε [‰]"
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Triangle
        ChartArea1.AxisY.Crossing = -1.7976931348623157E+308R
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.MajorTickMark.Size = 2.0!
        ChartArea1.AxisY.Minimum = 0.0R
        ChartArea1.AxisY.MinorGrid.Enabled = True
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisY.MinorTickMark.Enabled = True
        ChartArea1.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea1.AxisY.Title = "σ [MPa]"
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.Name = "Chart_Area"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 90.0!
        ChartArea1.Position.Width = 90.0!
        ChartArea1.Position.X = 2.0!
        ChartArea1.Position.Y = 8.0!
        Me.Chart_legami.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Chart_Legend"
        Me.Chart_legami.Legends.Add(Legend1)
        Me.Chart_legami.Location = New System.Drawing.Point(264, 18)
        Me.Chart_legami.Name = "Chart_legami"
        Series1.BorderWidth = 2
        Series1.ChartArea = "Chart_Area"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Series1.Legend = "Chart_Legend"
        Series1.Name = "Series_Punti_A"
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series2.BorderWidth = 2
        Series2.ChartArea = "Chart_Area"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Green
        Series2.Legend = "Chart_Legend"
        Series2.Name = "Series_Punti_B"
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series2.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series3.ChartArea = "Chart_Area"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Series3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series3.IsValueShownAsLabel = True
        Series3.Label = "Mmax = #VAL{N2} kNm"
        Series3.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Series3.LabelBorderColor = System.Drawing.Color.Black
        Series3.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series3.Legend = "Chart_Legend"
        Series3.MarkerSize = 7
        Series3.Name = "Series_Mmax"
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series3.YValuesPerPoint = 2
        Series3.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series4.ChartArea = "Chart_Area"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series4.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Series4.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Series4.LabelBorderColor = System.Drawing.Color.Black
        Series4.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series4.Legend = "Chart_Legend"
        Series4.MarkerSize = 7
        Series4.Name = "Series_Mcr"
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series4.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series5.ChartArea = "Chart_Area"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series5.Color = System.Drawing.Color.Black
        Series5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Series5.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Series5.LabelBorderColor = System.Drawing.Color.Black
        Series5.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series5.Legend = "Chart_Legend"
        Series5.MarkerSize = 7
        Series5.Name = "Series_My"
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series5.YValuesPerPoint = 2
        Series5.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Me.Chart_legami.Series.Add(Series1)
        Me.Chart_legami.Series.Add(Series2)
        Me.Chart_legami.Series.Add(Series3)
        Me.Chart_legami.Series.Add(Series4)
        Me.Chart_legami.Series.Add(Series5)
        Me.Chart_legami.Size = New System.Drawing.Size(231, 140)
        Me.Chart_legami.TabIndex = 50
        Me.Chart_legami.TabStop = False
        Me.Chart_legami.Text = "Legame Costitutivo"
        '
        'Label_fcd1
        '
        Me.Label_fcd1.AutoSize = True
        Me.Label_fcd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fcd1.Location = New System.Drawing.Point(7, 89)
        Me.Label_fcd1.Name = "Label_fcd1"
        Me.Label_fcd1.Size = New System.Drawing.Size(22, 13)
        Me.Label_fcd1.TabIndex = 105
        Me.Label_fcd1.TabStop = True
        Me.Label_fcd1.Text = "fcd"
        Me.ToolTip_cls_compresso.SetToolTip(Me.Label_fcd1, "Resistenza caratteristica di progetto")
        '
        'TextBox_fctd
        '
        Me.TextBox_fctd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fctd.Enabled = False
        Me.TextBox_fctd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_fctd.Location = New System.Drawing.Point(34, 196)
        Me.TextBox_fctd.Name = "TextBox_fctd"
        Me.TextBox_fctd.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_fctd.TabIndex = 46
        Me.TextBox_fctd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fctd2
        '
        Me.Label_fctd2.AutoSize = True
        Me.Label_fctd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fctd2.Location = New System.Drawing.Point(106, 199)
        Me.Label_fctd2.Name = "Label_fctd2"
        Me.Label_fctd2.Size = New System.Drawing.Size(29, 13)
        Me.Label_fctd2.TabIndex = 48
        Me.Label_fctd2.Text = "MPa"
        '
        'Button_approccio
        '
        Me.Button_approccio.Enabled = False
        Me.Button_approccio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_approccio.Location = New System.Drawing.Point(86, 112)
        Me.Button_approccio.Name = "Button_approccio"
        Me.Button_approccio.Size = New System.Drawing.Size(47, 22)
        Me.Button_approccio.TabIndex = 13
        Me.Button_approccio.UseVisualStyleBackColor = True
        '
        'Label_cls_trazione
        '
        Me.Label_cls_trazione.AutoSize = True
        Me.Label_cls_trazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_cls_trazione.Location = New System.Drawing.Point(8, 176)
        Me.Label_cls_trazione.Name = "Label_cls_trazione"
        Me.Label_cls_trazione.Size = New System.Drawing.Size(136, 13)
        Me.Label_cls_trazione.TabIndex = 44
        Me.Label_cls_trazione.Text = "Comportamento in Trazione"
        '
        'TextBox_eps0
        '
        Me.TextBox_eps0.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_eps0.Enabled = False
        Me.TextBox_eps0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_eps0.Location = New System.Drawing.Point(181, 112)
        Me.TextBox_eps0.Name = "TextBox_eps0"
        Me.TextBox_eps0.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_eps0.TabIndex = 38
        Me.TextBox_eps0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_eps0
        '
        Me.Label_eps0.AutoSize = True
        Me.Label_eps0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_eps0.Location = New System.Drawing.Point(148, 115)
        Me.Label_eps0.Name = "Label_eps0"
        Me.Label_eps0.Size = New System.Drawing.Size(30, 13)
        Me.Label_eps0.TabIndex = 39
        Me.Label_eps0.Text = "εpso"
        Me.ToolTip_cls_compresso.SetToolTip(Me.Label_eps0, "Deformazione minima a cui può essere soggetta la sezione")
        '
        'Label_epsm
        '
        Me.Label_epsm.AutoSize = True
        Me.Label_epsm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_epsm.Location = New System.Drawing.Point(148, 141)
        Me.Label_epsm.Name = "Label_epsm"
        Me.Label_epsm.Size = New System.Drawing.Size(32, 13)
        Me.Label_epsm.TabIndex = 41
        Me.Label_epsm.Text = "εpsm"
        Me.ToolTip_cls_compresso.SetToolTip(Me.Label_epsm, "Deformazione massima a cui può essere soggetta la sezione")
        '
        'TextBox_epsm
        '
        Me.TextBox_epsm.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_epsm.Enabled = False
        Me.TextBox_epsm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_epsm.Location = New System.Drawing.Point(181, 138)
        Me.TextBox_epsm.Name = "TextBox_epsm"
        Me.TextBox_epsm.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_epsm.TabIndex = 40
        Me.TextBox_epsm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_ectu
        '
        Me.TextBox_ectu.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_ectu.Enabled = False
        Me.TextBox_ectu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ectu.Location = New System.Drawing.Point(429, 196)
        Me.TextBox_ectu.Name = "TextBox_ectu"
        Me.TextBox_ectu.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_ectu.TabIndex = 36
        Me.TextBox_ectu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_ectu1
        '
        Me.Label_ectu1.AutoSize = True
        Me.Label_ectu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ectu1.Location = New System.Drawing.Point(395, 199)
        Me.Label_ectu1.Name = "Label_ectu1"
        Me.Label_ectu1.Size = New System.Drawing.Size(28, 13)
        Me.Label_ectu1.TabIndex = 37
        Me.Label_ectu1.Text = "εctu"
        Me.ToolTip_cls_teso.SetToolTip(Me.Label_ectu1, "Deformazione ultima")
        '
        'TextBox_ect0
        '
        Me.TextBox_ect0.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_ect0.Enabled = False
        Me.TextBox_ect0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ect0.Location = New System.Drawing.Point(324, 196)
        Me.TextBox_ect0.Name = "TextBox_ect0"
        Me.TextBox_ect0.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_ect0.TabIndex = 33
        Me.TextBox_ect0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_ect01
        '
        Me.Label_ect01.AutoSize = True
        Me.Label_ect01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ect01.Location = New System.Drawing.Point(290, 199)
        Me.Label_ect01.Name = "Label_ect01"
        Me.Label_ect01.Size = New System.Drawing.Size(28, 13)
        Me.Label_ect01.TabIndex = 34
        Me.Label_ect01.Text = "εcto"
        Me.ToolTip_cls_teso.SetToolTip(Me.Label_ect01, "Deformazione del cls in corrispondenza della resistenza di picco")
        '
        'Label_alfa2
        '
        Me.Label_alfa2.AutoSize = True
        Me.Label_alfa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_alfa2.Location = New System.Drawing.Point(253, 199)
        Me.Label_alfa2.Name = "Label_alfa2"
        Me.Label_alfa2.Size = New System.Drawing.Size(23, 13)
        Me.Label_alfa2.TabIndex = 32
        Me.Label_alfa2.Text = "mm"
        '
        'TextBox_alfa
        '
        Me.TextBox_alfa.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_alfa.Enabled = False
        Me.TextBox_alfa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_alfa.Location = New System.Drawing.Point(181, 196)
        Me.TextBox_alfa.Name = "TextBox_alfa"
        Me.TextBox_alfa.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_alfa.TabIndex = 30
        Me.TextBox_alfa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_alfa1
        '
        Me.Label_alfa1.AutoSize = True
        Me.Label_alfa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_alfa1.Location = New System.Drawing.Point(162, 199)
        Me.Label_alfa1.Name = "Label_alfa1"
        Me.Label_alfa1.Size = New System.Drawing.Size(14, 13)
        Me.Label_alfa1.TabIndex = 31
        Me.Label_alfa1.Text = "α"
        Me.ToolTip_cls_teso.SetToolTip(Me.Label_alfa1, "Parametro dell'Energia di Frattura caratterizzante la deformazione ultima del cls " & _
                "teso")
        '
        'Label_dmax2
        '
        Me.Label_dmax2.AutoSize = True
        Me.Label_dmax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_dmax2.Location = New System.Drawing.Point(253, 176)
        Me.Label_dmax2.Name = "Label_dmax2"
        Me.Label_dmax2.Size = New System.Drawing.Size(23, 13)
        Me.Label_dmax2.TabIndex = 29
        Me.Label_dmax2.Text = "mm"
        '
        'TextBox_dmax
        '
        Me.TextBox_dmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_dmax.Location = New System.Drawing.Point(181, 173)
        Me.TextBox_dmax.Name = "TextBox_dmax"
        Me.TextBox_dmax.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_dmax.TabIndex = 2
        Me.TextBox_dmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_dmax1
        '
        Me.Label_dmax1.AutoSize = True
        Me.Label_dmax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_dmax1.Location = New System.Drawing.Point(150, 176)
        Me.Label_dmax1.Name = "Label_dmax1"
        Me.Label_dmax1.Size = New System.Drawing.Size(32, 13)
        Me.Label_dmax1.TabIndex = 28
        Me.Label_dmax1.Text = "dmax"
        Me.ToolTip_cls_teso.SetToolTip(Me.Label_dmax1, "Diametro massimo degli inerti influente sul parametro α")
        '
        'RadioButton_si
        '
        Me.RadioButton_si.AutoSize = True
        Me.RadioButton_si.Checked = True
        Me.RadioButton_si.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_si.Location = New System.Drawing.Point(388, 174)
        Me.RadioButton_si.Name = "RadioButton_si"
        Me.RadioButton_si.Size = New System.Drawing.Size(32, 17)
        Me.RadioButton_si.TabIndex = 108
        Me.RadioButton_si.TabStop = True
        Me.RadioButton_si.Text = "si"
        Me.RadioButton_si.UseVisualStyleBackColor = True
        '
        'RadioButton_no
        '
        Me.RadioButton_no.AutoSize = True
        Me.RadioButton_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_no.Location = New System.Drawing.Point(437, 174)
        Me.RadioButton_no.Name = "RadioButton_no"
        Me.RadioButton_no.Size = New System.Drawing.Size(37, 17)
        Me.RadioButton_no.TabIndex = 109
        Me.RadioButton_no.Text = "no"
        Me.RadioButton_no.UseVisualStyleBackColor = True
        '
        'Label_cls_teso_reagente
        '
        Me.Label_cls_teso_reagente.AutoSize = True
        Me.Label_cls_teso_reagente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_cls_teso_reagente.Location = New System.Drawing.Point(284, 176)
        Me.Label_cls_teso_reagente.Name = "Label_cls_teso_reagente"
        Me.Label_cls_teso_reagente.Size = New System.Drawing.Size(98, 13)
        Me.Label_cls_teso_reagente.TabIndex = 22
        Me.Label_cls_teso_reagente.Text = "CLS teso reagente:"
        '
        'TextBox_fck
        '
        Me.TextBox_fck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_fck.Location = New System.Drawing.Point(34, 60)
        Me.TextBox_fck.Name = "TextBox_fck"
        Me.TextBox_fck.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_fck.TabIndex = 0
        Me.TextBox_fck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fck2
        '
        Me.Label_fck2.AutoSize = True
        Me.Label_fck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fck2.Location = New System.Drawing.Point(106, 63)
        Me.Label_fck2.Name = "Label_fck2"
        Me.Label_fck2.Size = New System.Drawing.Size(29, 13)
        Me.Label_fck2.TabIndex = 5
        Me.Label_fck2.Text = "MPa"
        '
        'TextBox_fcd
        '
        Me.TextBox_fcd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fcd.Enabled = False
        Me.TextBox_fcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_fcd.Location = New System.Drawing.Point(34, 86)
        Me.TextBox_fcd.Name = "TextBox_fcd"
        Me.TextBox_fcd.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_fcd.TabIndex = 6
        Me.TextBox_fcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fck1
        '
        Me.Label_fck1.AutoSize = True
        Me.Label_fck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fck1.Location = New System.Drawing.Point(8, 63)
        Me.Label_fck1.Name = "Label_fck1"
        Me.Label_fck1.Size = New System.Drawing.Size(22, 13)
        Me.Label_fck1.TabIndex = 7
        Me.Label_fck1.Text = "fck"
        Me.ToolTip_cls_compresso.SetToolTip(Me.Label_fck1, "Resistenza caratteristica")
        '
        'Label_fcd2
        '
        Me.Label_fcd2.AutoSize = True
        Me.Label_fcd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fcd2.Location = New System.Drawing.Point(106, 89)
        Me.Label_fcd2.Name = "Label_fcd2"
        Me.Label_fcd2.Size = New System.Drawing.Size(29, 13)
        Me.Label_fcd2.TabIndex = 8
        Me.Label_fcd2.Text = "MPa"
        '
        'TextBox_k
        '
        Me.TextBox_k.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_k.Location = New System.Drawing.Point(34, 112)
        Me.TextBox_k.Name = "TextBox_k"
        Me.TextBox_k.Size = New System.Drawing.Size(46, 20)
        Me.TextBox_k.TabIndex = 1
        Me.TextBox_k.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Ecm2
        '
        Me.Label_Ecm2.AutoSize = True
        Me.Label_Ecm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Ecm2.Location = New System.Drawing.Point(106, 141)
        Me.Label_Ecm2.Name = "Label_Ecm2"
        Me.Label_Ecm2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Ecm2.TabIndex = 20
        Me.Label_Ecm2.Text = "MPa"
        '
        'Label_k1
        '
        Me.Label_k1.AutoSize = True
        Me.Label_k1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_k1.Location = New System.Drawing.Point(11, 115)
        Me.Label_k1.Name = "Label_k1"
        Me.Label_k1.Size = New System.Drawing.Size(13, 13)
        Me.Label_k1.TabIndex = 10
        Me.Label_k1.Text = "k"
        Me.ToolTip_cls_compresso.SetToolTip(Me.Label_k1, "Grado di Confinamento:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "k > 1   ->   Legame Elasto-Incrudente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "k = 1   ->   Legame Elasto-Plastico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "k " & _
                "< 1   ->   Legame Elasto-Softening")
        '
        'TextBox_Ecm
        '
        Me.TextBox_Ecm.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_Ecm.Enabled = False
        Me.TextBox_Ecm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Ecm.Location = New System.Drawing.Point(34, 138)
        Me.TextBox_Ecm.Name = "TextBox_Ecm"
        Me.TextBox_Ecm.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_Ecm.TabIndex = 18
        Me.TextBox_Ecm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_ec0
        '
        Me.TextBox_ec0.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_ec0.Enabled = False
        Me.TextBox_ec0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ec0.Location = New System.Drawing.Point(181, 60)
        Me.TextBox_ec0.Name = "TextBox_ec0"
        Me.TextBox_ec0.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_ec0.TabIndex = 12
        Me.TextBox_ec0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_ec0
        '
        Me.Label_ec0.AutoSize = True
        Me.Label_ec0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ec0.Location = New System.Drawing.Point(148, 63)
        Me.Label_ec0.Name = "Label_ec0"
        Me.Label_ec0.Size = New System.Drawing.Size(25, 13)
        Me.Label_ec0.TabIndex = 13
        Me.Label_ec0.Text = "εco"
        Me.ToolTip_cls_compresso.SetToolTip(Me.Label_ec0, "Deformazione del cls in corrispondenza della resistenza di picco")
        '
        'Label_ecu
        '
        Me.Label_ecu.AutoSize = True
        Me.Label_ecu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ecu.Location = New System.Drawing.Point(148, 89)
        Me.Label_ecu.Name = "Label_ecu"
        Me.Label_ecu.Size = New System.Drawing.Size(25, 13)
        Me.Label_ecu.TabIndex = 16
        Me.Label_ecu.Text = "εcu"
        Me.ToolTip_cls_compresso.SetToolTip(Me.Label_ecu, "Deformazione ultima")
        '
        'TextBox_ecu
        '
        Me.TextBox_ecu.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_ecu.Enabled = False
        Me.TextBox_ecu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ecu.Location = New System.Drawing.Point(181, 86)
        Me.TextBox_ecu.Name = "TextBox_ecu"
        Me.TextBox_ecu.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_ecu.TabIndex = 15
        Me.TextBox_ecu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape_cls})
        Me.ShapeContainer1.Size = New System.Drawing.Size(495, 203)
        Me.ShapeContainer1.TabIndex = 21
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape_cls
        '
        Me.LineShape_cls.Name = "LineShape_cls"
        Me.LineShape_cls.X1 = 5
        Me.LineShape_cls.X2 = 490
        Me.LineShape_cls.Y1 = 147
        Me.LineShape_cls.Y2 = 147
        '
        'ToolTip_cls_compresso
        '
        Me.ToolTip_cls_compresso.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip_cls_compresso.ToolTipTitle = "CLS compresso"
        '
        'Label_p_elastici
        '
        Me.Label_p_elastici.AutoSize = True
        Me.Label_p_elastici.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_p_elastici.Location = New System.Drawing.Point(40, 30)
        Me.Label_p_elastici.Name = "Label_p_elastici"
        Me.Label_p_elastici.Size = New System.Drawing.Size(116, 13)
        Me.Label_p_elastici.TabIndex = 4
        Me.Label_p_elastici.Text = "N° punti tra εps0 e εc0"
        '
        'Label_p_plastici
        '
        Me.Label_p_plastici.AutoSize = True
        Me.Label_p_plastici.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_p_plastici.Location = New System.Drawing.Point(250, 30)
        Me.Label_p_plastici.Name = "Label_p_plastici"
        Me.Label_p_plastici.Size = New System.Drawing.Size(118, 13)
        Me.Label_p_plastici.TabIndex = 10
        Me.Label_p_plastici.Text = "N° punti tra εc0 e εpsm"
        '
        'Mcracking1
        '
        Me.Mcracking1.AutoSize = True
        Me.Mcracking1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mcracking1.Location = New System.Drawing.Point(8, 28)
        Me.Mcracking1.Name = "Mcracking1"
        Me.Mcracking1.Size = New System.Drawing.Size(25, 13)
        Me.Mcracking1.TabIndex = 4
        Me.Mcracking1.Text = "Mcr"
        '
        'Myielding1
        '
        Me.Myielding1.AutoSize = True
        Me.Myielding1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Myielding1.Location = New System.Drawing.Point(10, 54)
        Me.Myielding1.Name = "Myielding1"
        Me.Myielding1.Size = New System.Drawing.Size(21, 13)
        Me.Myielding1.TabIndex = 10
        Me.Myielding1.Text = "My"
        '
        'ToolTip_cls_teso
        '
        Me.ToolTip_cls_teso.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip_cls_teso.ToolTipTitle = "CLS teso"
        '
        'ToolTip_acciaio
        '
        Me.ToolTip_acciaio.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip_acciaio.ToolTipTitle = "Acciaio"
        '
        'sollecitazioni1
        '
        Me.sollecitazioni1.BackColor = System.Drawing.Color.DarkGray
        Me.sollecitazioni1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sollecitazioni1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sollecitazioni1.ForeColor = System.Drawing.Color.Black
        Me.sollecitazioni1.Location = New System.Drawing.Point(535, 35)
        Me.sollecitazioni1.Name = "sollecitazioni1"
        Me.sollecitazioni1.Size = New System.Drawing.Size(517, 29)
        Me.sollecitazioni1.TabIndex = 102
        Me.sollecitazioni1.Text = "Sollecitazioni"
        Me.sollecitazioni1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_sollecitazioni
        '
        Me.Panel_sollecitazioni.BackColor = System.Drawing.Color.LightGray
        Me.Panel_sollecitazioni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_sollecitazioni.Controls.Add(Me.CheckBox_polo)
        Me.Panel_sollecitazioni.Controls.Add(Me.Label_polo2)
        Me.Panel_sollecitazioni.Controls.Add(Me.Label_polo1)
        Me.Panel_sollecitazioni.Controls.Add(Me.TextBox_polo)
        Me.Panel_sollecitazioni.Controls.Add(Me.RadioButton_Nsd)
        Me.Panel_sollecitazioni.Controls.Add(Me.RadioButton_loadratio)
        Me.Panel_sollecitazioni.Controls.Add(Me.Label_load_ratio1)
        Me.Panel_sollecitazioni.Controls.Add(Me.Label_Nu2)
        Me.Panel_sollecitazioni.Controls.Add(Me.Label_Nu1)
        Me.Panel_sollecitazioni.Controls.Add(Me.TextBox_load_ratio)
        Me.Panel_sollecitazioni.Controls.Add(Me.TextBox_Nu)
        Me.Panel_sollecitazioni.Controls.Add(Me.Label_Nsd2)
        Me.Panel_sollecitazioni.Controls.Add(Me.Label_Nsd1)
        Me.Panel_sollecitazioni.Controls.Add(Me.TextBox_Nsd)
        Me.Panel_sollecitazioni.Location = New System.Drawing.Point(535, 67)
        Me.Panel_sollecitazioni.Name = "Panel_sollecitazioni"
        Me.Panel_sollecitazioni.Size = New System.Drawing.Size(517, 47)
        Me.Panel_sollecitazioni.TabIndex = 36
        '
        'CheckBox_polo
        '
        Me.CheckBox_polo.AutoSize = True
        Me.CheckBox_polo.Location = New System.Drawing.Point(383, 16)
        Me.CheckBox_polo.Name = "CheckBox_polo"
        Me.CheckBox_polo.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_polo.TabIndex = 116
        Me.CheckBox_polo.UseVisualStyleBackColor = True
        '
        'Label_polo2
        '
        Me.Label_polo2.AutoSize = True
        Me.Label_polo2.Location = New System.Drawing.Point(491, 16)
        Me.Label_polo2.Name = "Label_polo2"
        Me.Label_polo2.Size = New System.Drawing.Size(23, 13)
        Me.Label_polo2.TabIndex = 15
        Me.Label_polo2.Text = "mm"
        '
        'Label_polo1
        '
        Me.Label_polo1.AutoSize = True
        Me.Label_polo1.Location = New System.Drawing.Point(395, 16)
        Me.Label_polo1.Name = "Label_polo1"
        Me.Label_polo1.Size = New System.Drawing.Size(40, 13)
        Me.Label_polo1.TabIndex = 14
        Me.Label_polo1.Text = "Polo M"
        Me.ToolTip_geometria.SetToolTip(Me.Label_polo1, "Punto rispetto cui viene valutato il Momento flettente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Distanza valutata dal lembo inferiore")
        '
        'TextBox_polo
        '
        Me.TextBox_polo.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_polo.Enabled = False
        Me.TextBox_polo.Location = New System.Drawing.Point(439, 13)
        Me.TextBox_polo.Name = "TextBox_polo"
        Me.TextBox_polo.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_polo.TabIndex = 13
        Me.TextBox_polo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RadioButton_Nsd
        '
        Me.RadioButton_Nsd.AutoSize = True
        Me.RadioButton_Nsd.Location = New System.Drawing.Point(130, 16)
        Me.RadioButton_Nsd.Name = "RadioButton_Nsd"
        Me.RadioButton_Nsd.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Nsd.TabIndex = 12
        Me.RadioButton_Nsd.TabStop = True
        Me.RadioButton_Nsd.UseVisualStyleBackColor = True
        '
        'RadioButton_loadratio
        '
        Me.RadioButton_loadratio.AutoSize = True
        Me.RadioButton_loadratio.Checked = True
        Me.RadioButton_loadratio.Location = New System.Drawing.Point(7, 16)
        Me.RadioButton_loadratio.Name = "RadioButton_loadratio"
        Me.RadioButton_loadratio.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_loadratio.TabIndex = 11
        Me.RadioButton_loadratio.TabStop = True
        Me.RadioButton_loadratio.UseVisualStyleBackColor = True
        '
        'Label_load_ratio1
        '
        Me.Label_load_ratio1.AutoSize = True
        Me.Label_load_ratio1.Location = New System.Drawing.Point(21, 16)
        Me.Label_load_ratio1.Name = "Label_load_ratio1"
        Me.Label_load_ratio1.Size = New System.Drawing.Size(50, 13)
        Me.Label_load_ratio1.TabIndex = 10
        Me.Label_load_ratio1.Text = "load-ratio"
        '
        'Label_Nu2
        '
        Me.Label_Nu2.AutoSize = True
        Me.Label_Nu2.Location = New System.Drawing.Point(349, 16)
        Me.Label_Nu2.Name = "Label_Nu2"
        Me.Label_Nu2.Size = New System.Drawing.Size(21, 13)
        Me.Label_Nu2.TabIndex = 8
        Me.Label_Nu2.Text = "kN"
        '
        'Label_Nu1
        '
        Me.Label_Nu1.AutoSize = True
        Me.Label_Nu1.Location = New System.Drawing.Point(269, 16)
        Me.Label_Nu1.Name = "Label_Nu1"
        Me.Label_Nu1.Size = New System.Drawing.Size(21, 13)
        Me.Label_Nu1.TabIndex = 7
        Me.Label_Nu1.Text = "Nu"
        Me.ToolTip_sollecitazioni.SetToolTip(Me.Label_Nu1, "Massimo Sforzo Assiale Applicabile")
        '
        'TextBox_load_ratio
        '
        Me.TextBox_load_ratio.Location = New System.Drawing.Point(72, 13)
        Me.TextBox_load_ratio.Name = "TextBox_load_ratio"
        Me.TextBox_load_ratio.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_load_ratio.TabIndex = 0
        Me.TextBox_load_ratio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Nu
        '
        Me.TextBox_Nu.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_Nu.Enabled = False
        Me.TextBox_Nu.Location = New System.Drawing.Point(295, 13)
        Me.TextBox_Nu.Name = "TextBox_Nu"
        Me.TextBox_Nu.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_Nu.TabIndex = 6
        Me.TextBox_Nu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Nsd2
        '
        Me.Label_Nsd2.AutoSize = True
        Me.Label_Nsd2.Location = New System.Drawing.Point(233, 16)
        Me.Label_Nsd2.Name = "Label_Nsd2"
        Me.Label_Nsd2.Size = New System.Drawing.Size(21, 13)
        Me.Label_Nsd2.TabIndex = 5
        Me.Label_Nsd2.Text = "kN"
        '
        'Label_Nsd1
        '
        Me.Label_Nsd1.AutoSize = True
        Me.Label_Nsd1.Location = New System.Drawing.Point(147, 16)
        Me.Label_Nsd1.Name = "Label_Nsd1"
        Me.Label_Nsd1.Size = New System.Drawing.Size(26, 13)
        Me.Label_Nsd1.TabIndex = 4
        Me.Label_Nsd1.Text = "Nsd"
        Me.ToolTip_sollecitazioni.SetToolTip(Me.Label_Nsd1, "Sforzo Assiale agente")
        '
        'TextBox_Nsd
        '
        Me.TextBox_Nsd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_Nsd.Enabled = False
        Me.TextBox_Nsd.Location = New System.Drawing.Point(179, 13)
        Me.TextBox_Nsd.Name = "TextBox_Nsd"
        Me.TextBox_Nsd.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_Nsd.TabIndex = 3
        Me.TextBox_Nsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolTip_sollecitazioni
        '
        Me.ToolTip_sollecitazioni.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip_sollecitazioni.ToolTipTitle = "Sollecitazioni Agenti"
        '
        'Nota_Bene
        '
        Me.Nota_Bene.AutoSize = True
        Me.Nota_Bene.BackColor = System.Drawing.Color.LightGray
        Me.Nota_Bene.Location = New System.Drawing.Point(700, 6)
        Me.Nota_Bene.Name = "Nota_Bene"
        Me.Nota_Bene.Size = New System.Drawing.Size(349, 13)
        Me.Nota_Bene.TabIndex = 3
        Me.Nota_Bene.Text = "[N.B.: Trascina il mouse sui nomi dei parametri per riceverne informazioni]"
        '
        'Panel_mx
        '
        Me.Panel_mx.BackColor = System.Drawing.Color.LightGray
        Me.Panel_mx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_mx.Controls.Add(Me.Chart_M_X)
        Me.Panel_mx.Controls.Add(Me.GroupBox_p_mx)
        Me.Panel_mx.Controls.Add(Me.GroupBox_p_caratteristici_mx)
        Me.Panel_mx.Controls.Add(Me.Button_salva_diagramma_mx)
        Me.Panel_mx.Controls.Add(Me.Button_disegna_diagramma_mx)
        Me.Panel_mx.Controls.Add(Me.GroupBox_discretizzazione_mx)
        Me.Panel_mx.Location = New System.Drawing.Point(535, 153)
        Me.Panel_mx.Name = "Panel_mx"
        Me.Panel_mx.Size = New System.Drawing.Size(517, 498)
        Me.Panel_mx.TabIndex = 45
        '
        'Chart_M_X
        '
        Me.Chart_M_X.BorderlineColor = System.Drawing.Color.Black
        Me.Chart_M_X.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AlignmentOrientation = CType((System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal Or System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Vertical), System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations)
        ChartArea2.AxisX.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Triangle
        ChartArea2.AxisX.Crossing = -1.7976931348623157E+308R
        ChartArea2.AxisX.InterlacedColor = System.Drawing.Color.White
        ChartArea2.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisX.LabelStyle.Format = "0.00E-00"
        ChartArea2.AxisX.MajorGrid.Enabled = False
        ChartArea2.AxisX.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea2.AxisX.MajorTickMark.Size = 2.0!
        ChartArea2.AxisX.MinorTickMark.Enabled = True
        ChartArea2.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea2.AxisX.Title = "X [mm^(-1)]"
        ChartArea2.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Triangle
        ChartArea2.AxisY.Crossing = -1.7976931348623157E+308R
        ChartArea2.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisY.MajorTickMark.Size = 2.0!
        ChartArea2.AxisY.MinorGrid.Enabled = True
        ChartArea2.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea2.AxisY.MinorTickMark.Enabled = True
        ChartArea2.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea2.AxisY.Title = "M [kN m]"
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.Name = "Chart_Area"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 90.0!
        ChartArea2.Position.Width = 90.0!
        ChartArea2.Position.X = 2.0!
        ChartArea2.Position.Y = 8.0!
        Me.Chart_M_X.ChartAreas.Add(ChartArea2)
        Legend2.Enabled = False
        Legend2.Name = "Chart_Legend"
        Me.Chart_M_X.Legends.Add(Legend2)
        Me.Chart_M_X.Location = New System.Drawing.Point(5, 101)
        Me.Chart_M_X.Name = "Chart_M_X"
        Series6.BorderWidth = 2
        Series6.ChartArea = "Chart_Area"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Series6.Legend = "Chart_Legend"
        Series6.Name = "Series_Punti"
        Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series6.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series7.ChartArea = "Chart_Area"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series7.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Series7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series7.IsValueShownAsLabel = True
        Series7.Label = "Mmax = #VAL{N2} kNm"
        Series7.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Series7.LabelBorderColor = System.Drawing.Color.Black
        Series7.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series7.Legend = "Chart_Legend"
        Series7.MarkerSize = 7
        Series7.Name = "Series_Mmax"
        Series7.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series7.YValuesPerPoint = 2
        Series7.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series8.ChartArea = "Chart_Area"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series8.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Series8.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Series8.LabelBorderColor = System.Drawing.Color.Black
        Series8.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series8.Legend = "Chart_Legend"
        Series8.MarkerSize = 7
        Series8.Name = "Series_Mcr"
        Series8.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series8.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series9.ChartArea = "Chart_Area"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series9.Color = System.Drawing.Color.Black
        Series9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Series9.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Series9.LabelBorderColor = System.Drawing.Color.Black
        Series9.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series9.Legend = "Chart_Legend"
        Series9.MarkerSize = 7
        Series9.Name = "Series_My"
        Series9.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series9.YValuesPerPoint = 2
        Series9.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Me.Chart_M_X.Series.Add(Series6)
        Me.Chart_M_X.Series.Add(Series7)
        Me.Chart_M_X.Series.Add(Series8)
        Me.Chart_M_X.Series.Add(Series9)
        Me.Chart_M_X.Size = New System.Drawing.Size(504, 301)
        Me.Chart_M_X.TabIndex = 35
        Me.Chart_M_X.TabStop = False
        Me.Chart_M_X.Text = "Diagramma M-X"
        '
        'GroupBox_p_mx
        '
        Me.GroupBox_p_mx.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_p_mx.Controls.Add(Me.Button_esporta_punti_mx_txt)
        Me.GroupBox_p_mx.Controls.Add(Me.Button_esporta_punti_mx_xls)
        Me.GroupBox_p_mx.Controls.Add(Me.Button_view_mx)
        Me.GroupBox_p_mx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_p_mx.Location = New System.Drawing.Point(258, 408)
        Me.GroupBox_p_mx.Name = "GroupBox_p_mx"
        Me.GroupBox_p_mx.Size = New System.Drawing.Size(252, 81)
        Me.GroupBox_p_mx.TabIndex = 47
        Me.GroupBox_p_mx.TabStop = False
        Me.GroupBox_p_mx.Text = "Punti"
        '
        'Button_esporta_punti_mx_txt
        '
        Me.Button_esporta_punti_mx_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_esporta_punti_mx_txt.Location = New System.Drawing.Point(123, 50)
        Me.Button_esporta_punti_mx_txt.Name = "Button_esporta_punti_mx_txt"
        Me.Button_esporta_punti_mx_txt.Size = New System.Drawing.Size(110, 22)
        Me.Button_esporta_punti_mx_txt.TabIndex = 2
        Me.Button_esporta_punti_mx_txt.Text = "Esporta Punti: txt"
        Me.Button_esporta_punti_mx_txt.UseVisualStyleBackColor = True
        '
        'Button_esporta_punti_mx_xls
        '
        Me.Button_esporta_punti_mx_xls.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_esporta_punti_mx_xls.Location = New System.Drawing.Point(123, 22)
        Me.Button_esporta_punti_mx_xls.Name = "Button_esporta_punti_mx_xls"
        Me.Button_esporta_punti_mx_xls.Size = New System.Drawing.Size(110, 22)
        Me.Button_esporta_punti_mx_xls.TabIndex = 1
        Me.Button_esporta_punti_mx_xls.Text = "Esporta Punti: Excel"
        Me.Button_esporta_punti_mx_xls.UseVisualStyleBackColor = True
        '
        'Button_view_mx
        '
        Me.Button_view_mx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_view_mx.Location = New System.Drawing.Point(18, 22)
        Me.Button_view_mx.Name = "Button_view_mx"
        Me.Button_view_mx.Size = New System.Drawing.Size(97, 50)
        Me.Button_view_mx.TabIndex = 0
        Me.Button_view_mx.Text = "Visualizza Punti"
        Me.Button_view_mx.UseVisualStyleBackColor = True
        '
        'GroupBox_p_caratteristici_mx
        '
        Me.GroupBox_p_caratteristici_mx.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.Xy2)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.Xcr2)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.TextBox_xcr)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.TextBox_xy)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.Xcr1)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.Xy1)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.Myielding2)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.Mcracking2)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.TextBox_mcr)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.Mcracking1)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.TextBox_my)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.Myielding1)
        Me.GroupBox_p_caratteristici_mx.Controls.Add(Me.ShapeContainer3)
        Me.GroupBox_p_caratteristici_mx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_p_caratteristici_mx.Location = New System.Drawing.Point(5, 408)
        Me.GroupBox_p_caratteristici_mx.Name = "GroupBox_p_caratteristici_mx"
        Me.GroupBox_p_caratteristici_mx.Size = New System.Drawing.Size(247, 81)
        Me.GroupBox_p_caratteristici_mx.TabIndex = 28
        Me.GroupBox_p_caratteristici_mx.TabStop = False
        Me.GroupBox_p_caratteristici_mx.Text = "Punti Caratteristici"
        '
        'Xy2
        '
        Me.Xy2.AutoSize = True
        Me.Xy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xy2.Location = New System.Drawing.Point(210, 54)
        Me.Xy2.Name = "Xy2"
        Me.Xy2.Size = New System.Drawing.Size(34, 13)
        Me.Xy2.TabIndex = 53
        Me.Xy2.Text = "1/mm"
        '
        'Xcr2
        '
        Me.Xcr2.AutoSize = True
        Me.Xcr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xcr2.Location = New System.Drawing.Point(210, 28)
        Me.Xcr2.Name = "Xcr2"
        Me.Xcr2.Size = New System.Drawing.Size(34, 13)
        Me.Xcr2.TabIndex = 52
        Me.Xcr2.Text = "1/mm"
        '
        'TextBox_xcr
        '
        Me.TextBox_xcr.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_xcr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_xcr.Location = New System.Drawing.Point(159, 25)
        Me.TextBox_xcr.Name = "TextBox_xcr"
        Me.TextBox_xcr.ReadOnly = True
        Me.TextBox_xcr.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_xcr.TabIndex = 50
        Me.TextBox_xcr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_xy
        '
        Me.TextBox_xy.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_xy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_xy.Location = New System.Drawing.Point(159, 51)
        Me.TextBox_xy.Name = "TextBox_xy"
        Me.TextBox_xy.ReadOnly = True
        Me.TextBox_xy.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_xy.TabIndex = 51
        Me.TextBox_xy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Xcr1
        '
        Me.Xcr1.AutoSize = True
        Me.Xcr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xcr1.Location = New System.Drawing.Point(134, 28)
        Me.Xcr1.Name = "Xcr1"
        Me.Xcr1.Size = New System.Drawing.Size(23, 13)
        Me.Xcr1.TabIndex = 47
        Me.Xcr1.Text = "Xcr"
        '
        'Xy1
        '
        Me.Xy1.AutoSize = True
        Me.Xy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xy1.Location = New System.Drawing.Point(136, 54)
        Me.Xy1.Name = "Xy1"
        Me.Xy1.Size = New System.Drawing.Size(19, 13)
        Me.Xy1.TabIndex = 48
        Me.Xy1.Text = "Xy"
        '
        'Myielding2
        '
        Me.Myielding2.AutoSize = True
        Me.Myielding2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Myielding2.Location = New System.Drawing.Point(85, 54)
        Me.Myielding2.Name = "Myielding2"
        Me.Myielding2.Size = New System.Drawing.Size(32, 13)
        Me.Myielding2.TabIndex = 46
        Me.Myielding2.Text = "kN m"
        '
        'Mcracking2
        '
        Me.Mcracking2.AutoSize = True
        Me.Mcracking2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mcracking2.Location = New System.Drawing.Point(85, 28)
        Me.Mcracking2.Name = "Mcracking2"
        Me.Mcracking2.Size = New System.Drawing.Size(32, 13)
        Me.Mcracking2.TabIndex = 45
        Me.Mcracking2.Text = "kN m"
        '
        'TextBox_mcr
        '
        Me.TextBox_mcr.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_mcr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_mcr.Location = New System.Drawing.Point(34, 25)
        Me.TextBox_mcr.Name = "TextBox_mcr"
        Me.TextBox_mcr.ReadOnly = True
        Me.TextBox_mcr.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_mcr.TabIndex = 3
        Me.TextBox_mcr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_my
        '
        Me.TextBox_my.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_my.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_my.Location = New System.Drawing.Point(34, 51)
        Me.TextBox_my.Name = "TextBox_my"
        Me.TextBox_my.ReadOnly = True
        Me.TextBox_my.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_my.TabIndex = 9
        Me.TextBox_my.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer3.Size = New System.Drawing.Size(241, 60)
        Me.ShapeContainer3.TabIndex = 49
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 123
        Me.LineShape1.X2 = 123
        Me.LineShape1.Y1 = 4
        Me.LineShape1.Y2 = 56
        '
        'Button_salva_diagramma_mx
        '
        Me.Button_salva_diagramma_mx.Location = New System.Drawing.Point(279, 68)
        Me.Button_salva_diagramma_mx.Name = "Button_salva_diagramma_mx"
        Me.Button_salva_diagramma_mx.Size = New System.Drawing.Size(180, 27)
        Me.Button_salva_diagramma_mx.TabIndex = 1
        Me.Button_salva_diagramma_mx.Text = "Salva immagine Diagramma"
        Me.Button_salva_diagramma_mx.UseVisualStyleBackColor = True
        '
        'Button_disegna_diagramma_mx
        '
        Me.Button_disegna_diagramma_mx.Location = New System.Drawing.Point(59, 68)
        Me.Button_disegna_diagramma_mx.Name = "Button_disegna_diagramma_mx"
        Me.Button_disegna_diagramma_mx.Size = New System.Drawing.Size(180, 27)
        Me.Button_disegna_diagramma_mx.TabIndex = 0
        Me.Button_disegna_diagramma_mx.Text = "Disegna Diagramma M-X"
        Me.Button_disegna_diagramma_mx.UseVisualStyleBackColor = True
        '
        'GroupBox_discretizzazione_mx
        '
        Me.GroupBox_discretizzazione_mx.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_discretizzazione_mx.Controls.Add(Me.TextBox_pe)
        Me.GroupBox_discretizzazione_mx.Controls.Add(Me.Label_p_elastici)
        Me.GroupBox_discretizzazione_mx.Controls.Add(Me.TextBox_pp)
        Me.GroupBox_discretizzazione_mx.Controls.Add(Me.Label_p_plastici)
        Me.GroupBox_discretizzazione_mx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_discretizzazione_mx.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox_discretizzazione_mx.Name = "GroupBox_discretizzazione_mx"
        Me.GroupBox_discretizzazione_mx.Size = New System.Drawing.Size(504, 59)
        Me.GroupBox_discretizzazione_mx.TabIndex = 27
        Me.GroupBox_discretizzazione_mx.TabStop = False
        Me.GroupBox_discretizzazione_mx.Text = "Discretizzazione Diagramma"
        '
        'TextBox_pe
        '
        Me.TextBox_pe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_pe.Location = New System.Drawing.Point(161, 27)
        Me.TextBox_pe.Name = "TextBox_pe"
        Me.TextBox_pe.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_pe.TabIndex = 0
        Me.TextBox_pe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_pp
        '
        Me.TextBox_pp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_pp.Location = New System.Drawing.Point(372, 27)
        Me.TextBox_pp.Name = "TextBox_pp"
        Me.TextBox_pp.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_pp.TabIndex = 1
        Me.TextBox_pp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_mn
        '
        Me.Button_mn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button_mn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_mn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_mn.Location = New System.Drawing.Point(799, 121)
        Me.Button_mn.Name = "Button_mn"
        Me.Button_mn.Size = New System.Drawing.Size(253, 29)
        Me.Button_mn.TabIndex = 2
        Me.Button_mn.Text = "Dominio M-N"
        Me.Button_mn.UseVisualStyleBackColor = False
        '
        'Button_mx
        '
        Me.Button_mx.BackColor = System.Drawing.Color.DarkGray
        Me.Button_mx.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_mx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_mx.Location = New System.Drawing.Point(535, 121)
        Me.Button_mx.Name = "Button_mx"
        Me.Button_mx.Size = New System.Drawing.Size(258, 29)
        Me.Button_mx.TabIndex = 1
        Me.Button_mx.Text = "Diagramma M-X"
        Me.Button_mx.UseVisualStyleBackColor = False
        '
        'Panel_mn
        '
        Me.Panel_mn.BackColor = System.Drawing.Color.LightGray
        Me.Panel_mn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_mn.Controls.Add(Me.Chart_M_N)
        Me.Panel_mn.Controls.Add(Me.GroupBox_p_sollecitante_mn)
        Me.Panel_mn.Controls.Add(Me.Button_salva_diagramma_mn)
        Me.Panel_mn.Controls.Add(Me.GroupBox_p_mn)
        Me.Panel_mn.Controls.Add(Me.Button_disegna_diagramma_mn)
        Me.Panel_mn.Controls.Add(Me.GroupBox_discretizzazione_mn)
        Me.Panel_mn.Location = New System.Drawing.Point(535, 153)
        Me.Panel_mn.Name = "Panel_mn"
        Me.Panel_mn.Size = New System.Drawing.Size(517, 498)
        Me.Panel_mn.TabIndex = 49
        Me.Panel_mn.Visible = False
        '
        'Chart_M_N
        '
        Me.Chart_M_N.BorderlineColor = System.Drawing.Color.Black
        Me.Chart_M_N.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea3.AlignmentOrientation = CType((System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal Or System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Vertical), System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations)
        ChartArea3.AxisX.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Triangle
        ChartArea3.AxisX.Crossing = 0.0R
        ChartArea3.AxisX.InterlacedColor = System.Drawing.Color.White
        ChartArea3.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea3.AxisX.LabelStyle.Format = "0"
        ChartArea3.AxisX.MajorGrid.Enabled = False
        ChartArea3.AxisX.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisX.MajorTickMark.Size = 2.0!
        ChartArea3.AxisX.MinorTickMark.Enabled = True
        ChartArea3.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea3.AxisX.Title = "N [kN]"
        ChartArea3.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisY.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Triangle
        ChartArea3.AxisY.Crossing = 0.0R
        ChartArea3.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea3.AxisY.LabelStyle.Format = "0"
        ChartArea3.AxisY.MajorTickMark.Size = 2.0!
        ChartArea3.AxisY.MinorGrid.Enabled = True
        ChartArea3.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea3.AxisY.MinorTickMark.Enabled = True
        ChartArea3.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea3.AxisY.Title = "M [kN m]"
        ChartArea3.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.Name = "Chart_Area"
        ChartArea3.Position.Auto = False
        ChartArea3.Position.Height = 90.0!
        ChartArea3.Position.Width = 90.0!
        ChartArea3.Position.X = 2.0!
        ChartArea3.Position.Y = 8.0!
        Me.Chart_M_N.ChartAreas.Add(ChartArea3)
        Legend3.Enabled = False
        Legend3.Name = "Chart_Legend"
        Me.Chart_M_N.Legends.Add(Legend3)
        Me.Chart_M_N.Location = New System.Drawing.Point(5, 68)
        Me.Chart_M_N.Name = "Chart_M_N"
        Series10.BorderWidth = 2
        Series10.ChartArea = "Chart_Area"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Series10.Legend = "Chart_Legend"
        Series10.Name = "Series_Punti"
        Series10.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series10.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series11.ChartArea = "Chart_Area"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series11.Color = System.Drawing.Color.Black
        Series11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Series11.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Series11.LabelBorderColor = System.Drawing.Color.Black
        Series11.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series11.Legend = "Chart_Legend"
        Series11.MarkerSize = 8
        Series11.Name = "Series_M_N"
        Series11.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Series11.YValuesPerPoint = 2
        Series11.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Double]
        Me.Chart_M_N.Series.Add(Series10)
        Me.Chart_M_N.Series.Add(Series11)
        Me.Chart_M_N.Size = New System.Drawing.Size(504, 334)
        Me.Chart_M_N.TabIndex = 51
        Me.Chart_M_N.Text = "Diagramma M-N"
        '
        'GroupBox_p_sollecitante_mn
        '
        Me.GroupBox_p_sollecitante_mn.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_p_sollecitante_mn.Controls.Add(Me.Button_visualizza_mn)
        Me.GroupBox_p_sollecitante_mn.Controls.Add(Me.M2)
        Me.GroupBox_p_sollecitante_mn.Controls.Add(Me.N2)
        Me.GroupBox_p_sollecitante_mn.Controls.Add(Me.TextBox_m)
        Me.GroupBox_p_sollecitante_mn.Controls.Add(Me.N1)
        Me.GroupBox_p_sollecitante_mn.Controls.Add(Me.TextBox_n)
        Me.GroupBox_p_sollecitante_mn.Controls.Add(Me.M1)
        Me.GroupBox_p_sollecitante_mn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_p_sollecitante_mn.Location = New System.Drawing.Point(5, 408)
        Me.GroupBox_p_sollecitante_mn.Name = "GroupBox_p_sollecitante_mn"
        Me.GroupBox_p_sollecitante_mn.Size = New System.Drawing.Size(247, 81)
        Me.GroupBox_p_sollecitante_mn.TabIndex = 48
        Me.GroupBox_p_sollecitante_mn.TabStop = False
        Me.GroupBox_p_sollecitante_mn.Text = "Punto Sollecitazione"
        '
        'Button_visualizza_mn
        '
        Me.Button_visualizza_mn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_visualizza_mn.Location = New System.Drawing.Point(159, 25)
        Me.Button_visualizza_mn.Name = "Button_visualizza_mn"
        Me.Button_visualizza_mn.Size = New System.Drawing.Size(66, 46)
        Me.Button_visualizza_mn.TabIndex = 42
        Me.Button_visualizza_mn.Text = "Visualizza"
        Me.Button_visualizza_mn.UseVisualStyleBackColor = True
        '
        'M2
        '
        Me.M2.AutoSize = True
        Me.M2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M2.Location = New System.Drawing.Point(112, 54)
        Me.M2.Name = "M2"
        Me.M2.Size = New System.Drawing.Size(32, 13)
        Me.M2.TabIndex = 46
        Me.M2.Text = "kN m"
        '
        'N2
        '
        Me.N2.AutoSize = True
        Me.N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N2.Location = New System.Drawing.Point(112, 28)
        Me.N2.Name = "N2"
        Me.N2.Size = New System.Drawing.Size(21, 13)
        Me.N2.TabIndex = 45
        Me.N2.Text = "kN"
        '
        'TextBox_m
        '
        Me.TextBox_m.BackColor = System.Drawing.Color.White
        Me.TextBox_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_m.Location = New System.Drawing.Point(27, 25)
        Me.TextBox_m.Name = "TextBox_m"
        Me.TextBox_m.Size = New System.Drawing.Size(79, 20)
        Me.TextBox_m.TabIndex = 3
        Me.TextBox_m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'N1
        '
        Me.N1.AutoSize = True
        Me.N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N1.Location = New System.Drawing.Point(6, 28)
        Me.N1.Name = "N1"
        Me.N1.Size = New System.Drawing.Size(15, 13)
        Me.N1.TabIndex = 4
        Me.N1.Text = "N"
        '
        'TextBox_n
        '
        Me.TextBox_n.BackColor = System.Drawing.Color.White
        Me.TextBox_n.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_n.Location = New System.Drawing.Point(27, 51)
        Me.TextBox_n.Name = "TextBox_n"
        Me.TextBox_n.Size = New System.Drawing.Size(79, 20)
        Me.TextBox_n.TabIndex = 9
        Me.TextBox_n.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M1
        '
        Me.M1.AutoSize = True
        Me.M1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M1.Location = New System.Drawing.Point(5, 54)
        Me.M1.Name = "M1"
        Me.M1.Size = New System.Drawing.Size(16, 13)
        Me.M1.TabIndex = 10
        Me.M1.Text = "M"
        '
        'Button_salva_diagramma_mn
        '
        Me.Button_salva_diagramma_mn.Location = New System.Drawing.Point(365, 24)
        Me.Button_salva_diagramma_mn.Name = "Button_salva_diagramma_mn"
        Me.Button_salva_diagramma_mn.Size = New System.Drawing.Size(145, 27)
        Me.Button_salva_diagramma_mn.TabIndex = 49
        Me.Button_salva_diagramma_mn.Text = "Salva immagine Diagramma"
        Me.Button_salva_diagramma_mn.UseVisualStyleBackColor = True
        '
        'GroupBox_p_mn
        '
        Me.GroupBox_p_mn.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_p_mn.Controls.Add(Me.Button_esporta_punti_mn_txt)
        Me.GroupBox_p_mn.Controls.Add(Me.Button_esporta_punti_mn_xls)
        Me.GroupBox_p_mn.Controls.Add(Me.Button_view_mn)
        Me.GroupBox_p_mn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_p_mn.Location = New System.Drawing.Point(258, 408)
        Me.GroupBox_p_mn.Name = "GroupBox_p_mn"
        Me.GroupBox_p_mn.Size = New System.Drawing.Size(252, 81)
        Me.GroupBox_p_mn.TabIndex = 47
        Me.GroupBox_p_mn.TabStop = False
        Me.GroupBox_p_mn.Text = "Punti"
        '
        'Button_esporta_punti_mn_txt
        '
        Me.Button_esporta_punti_mn_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_esporta_punti_mn_txt.Location = New System.Drawing.Point(123, 50)
        Me.Button_esporta_punti_mn_txt.Name = "Button_esporta_punti_mn_txt"
        Me.Button_esporta_punti_mn_txt.Size = New System.Drawing.Size(110, 22)
        Me.Button_esporta_punti_mn_txt.TabIndex = 37
        Me.Button_esporta_punti_mn_txt.Text = "Esporta Punti: txt"
        Me.Button_esporta_punti_mn_txt.UseVisualStyleBackColor = True
        '
        'Button_esporta_punti_mn_xls
        '
        Me.Button_esporta_punti_mn_xls.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_esporta_punti_mn_xls.Location = New System.Drawing.Point(123, 22)
        Me.Button_esporta_punti_mn_xls.Name = "Button_esporta_punti_mn_xls"
        Me.Button_esporta_punti_mn_xls.Size = New System.Drawing.Size(110, 22)
        Me.Button_esporta_punti_mn_xls.TabIndex = 36
        Me.Button_esporta_punti_mn_xls.Text = "Esporta Punti: Excel"
        Me.Button_esporta_punti_mn_xls.UseVisualStyleBackColor = True
        '
        'Button_view_mn
        '
        Me.Button_view_mn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_view_mn.Location = New System.Drawing.Point(18, 22)
        Me.Button_view_mn.Name = "Button_view_mn"
        Me.Button_view_mn.Size = New System.Drawing.Size(97, 50)
        Me.Button_view_mn.TabIndex = 35
        Me.Button_view_mn.Text = "Visualizza Punti"
        Me.Button_view_mn.UseVisualStyleBackColor = True
        '
        'Button_disegna_diagramma_mn
        '
        Me.Button_disegna_diagramma_mn.Location = New System.Drawing.Point(212, 24)
        Me.Button_disegna_diagramma_mn.Name = "Button_disegna_diagramma_mn"
        Me.Button_disegna_diagramma_mn.Size = New System.Drawing.Size(147, 27)
        Me.Button_disegna_diagramma_mn.TabIndex = 28
        Me.Button_disegna_diagramma_mn.Text = "Disegna Diagramma M-N"
        Me.Button_disegna_diagramma_mn.UseVisualStyleBackColor = True
        '
        'GroupBox_discretizzazione_mn
        '
        Me.GroupBox_discretizzazione_mn.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_discretizzazione_mn.Controls.Add(Me.TextBox_p)
        Me.GroupBox_discretizzazione_mn.Controls.Add(Me.Label_p_dominio)
        Me.GroupBox_discretizzazione_mn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_discretizzazione_mn.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox_discretizzazione_mn.Name = "GroupBox_discretizzazione_mn"
        Me.GroupBox_discretizzazione_mn.Size = New System.Drawing.Size(201, 59)
        Me.GroupBox_discretizzazione_mn.TabIndex = 27
        Me.GroupBox_discretizzazione_mn.TabStop = False
        Me.GroupBox_discretizzazione_mn.Text = "Discretizzazione Diagramma"
        '
        'TextBox_p
        '
        Me.TextBox_p.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_p.Location = New System.Drawing.Point(107, 25)
        Me.TextBox_p.Name = "TextBox_p"
        Me.TextBox_p.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_p.TabIndex = 38
        Me.TextBox_p.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_p_dominio
        '
        Me.Label_p_dominio.AutoSize = True
        Me.Label_p_dominio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_p_dominio.Location = New System.Drawing.Point(15, 28)
        Me.Label_p_dominio.Name = "Label_p_dominio"
        Me.Label_p_dominio.Size = New System.Drawing.Size(86, 13)
        Me.Label_p_dominio.TabIndex = 39
        Me.Label_p_dominio.Text = "N° punti Dominio"
        '
        'TabControl_geometria
        '
        Me.TabControl_geometria.Controls.Add(Me.TabPage_rettangolare)
        Me.TabControl_geometria.Controls.Add(Me.TabPage_T)
        Me.TabControl_geometria.HotTrack = True
        Me.TabControl_geometria.Location = New System.Drawing.Point(12, 67)
        Me.TabControl_geometria.Name = "TabControl_geometria"
        Me.TabControl_geometria.SelectedIndex = 0
        Me.TabControl_geometria.Size = New System.Drawing.Size(517, 200)
        Me.TabControl_geometria.TabIndex = 4
        '
        'TabPage_rettangolare
        '
        Me.TabPage_rettangolare.BackColor = System.Drawing.Color.LightGray
        Me.TabPage_rettangolare.Controls.Add(Me.Button_inverti_armature)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_Ail1)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_b1)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_Asl1)
        Me.TabPage_rettangolare.Controls.Add(Me.TextBox_R_b)
        Me.TabPage_rettangolare.Controls.Add(Me.PictureBox_R_sez)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_b2)
        Me.TabPage_rettangolare.Controls.Add(Me.Button_R_agg_sez)
        Me.TabPage_rettangolare.Controls.Add(Me.TextBox_R_H)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_Ail3)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_H1)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_Asl3)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_H2)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_ci3)
        Me.TabPage_rettangolare.Controls.Add(Me.TextBox_R_cs)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_cs3)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_cs1)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_H3)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_cs2)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_b3)
        Me.TabPage_rettangolare.Controls.Add(Me.TextBox_R_ci)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_Ail2)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_ci1)
        Me.TabPage_rettangolare.Controls.Add(Me.TextBox_R_Ail)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_ci2)
        Me.TabPage_rettangolare.Controls.Add(Me.Label_R_Asl2)
        Me.TabPage_rettangolare.Controls.Add(Me.TextBox_R_Asl)
        Me.TabPage_rettangolare.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_rettangolare.Name = "TabPage_rettangolare"
        Me.TabPage_rettangolare.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_rettangolare.Size = New System.Drawing.Size(509, 174)
        Me.TabPage_rettangolare.TabIndex = 0
        Me.TabPage_rettangolare.Text = "Sezione Rettangolare"
        '
        'Button_inverti_armature
        '
        Me.Button_inverti_armature.Location = New System.Drawing.Point(266, 145)
        Me.Button_inverti_armature.Name = "Button_inverti_armature"
        Me.Button_inverti_armature.Size = New System.Drawing.Size(113, 24)
        Me.Button_inverti_armature.TabIndex = 105
        Me.Button_inverti_armature.TabStop = False
        Me.Button_inverti_armature.Text = "Inverti Armature"
        Me.Button_inverti_armature.UseVisualStyleBackColor = True
        '
        'TabPage_T
        '
        Me.TabPage_T.BackColor = System.Drawing.Color.LightGray
        Me.TabPage_T.Controls.Add(Me.Label_T1)
        Me.TabPage_T.Controls.Add(Me.Label_T_Bp1)
        Me.TabPage_T.Controls.Add(Me.TextBox_T_Bp)
        Me.TabPage_T.Controls.Add(Me.Label_T_Bp2)
        Me.TabPage_T.Controls.Add(Me.TextBox_T_Hp)
        Me.TabPage_T.Controls.Add(Me.Label_T_Hp1)
        Me.TabPage_T.Controls.Add(Me.Label_T_Hp2)
        Me.TabPage_T.Controls.Add(Me.LinkLabel_T_Ail1)
        Me.TabPage_T.Controls.Add(Me.Label_T_Bg1)
        Me.TabPage_T.Controls.Add(Me.LinkLabel_T_Asl1)
        Me.TabPage_T.Controls.Add(Me.TextBox_T_Bg)
        Me.TabPage_T.Controls.Add(Me.Label_T_Bg2)
        Me.TabPage_T.Controls.Add(Me.Button_T_agg_sez)
        Me.TabPage_T.Controls.Add(Me.TextBox_T_Hg)
        Me.TabPage_T.Controls.Add(Me.Label_T_Hg1)
        Me.TabPage_T.Controls.Add(Me.Label_T_Hg2)
        Me.TabPage_T.Controls.Add(Me.TextBox_T_cs)
        Me.TabPage_T.Controls.Add(Me.Label_T_cs1)
        Me.TabPage_T.Controls.Add(Me.Label_T_cs2)
        Me.TabPage_T.Controls.Add(Me.TextBox_T_ci)
        Me.TabPage_T.Controls.Add(Me.Label_T_Ail2)
        Me.TabPage_T.Controls.Add(Me.Label_T_ci1)
        Me.TabPage_T.Controls.Add(Me.TextBox_T_Ail)
        Me.TabPage_T.Controls.Add(Me.Label_T_ci2)
        Me.TabPage_T.Controls.Add(Me.Label_T_Asl2)
        Me.TabPage_T.Controls.Add(Me.TextBox_T_Asl)
        Me.TabPage_T.Controls.Add(Me.PictureBox_T_sez)
        Me.TabPage_T.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_T.Name = "TabPage_T"
        Me.TabPage_T.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_T.Size = New System.Drawing.Size(509, 174)
        Me.TabPage_T.TabIndex = 1
        Me.TabPage_T.Text = "Sezione a T"
        '
        'Label_T1
        '
        Me.Label_T1.AutoSize = True
        Me.Label_T1.Location = New System.Drawing.Point(155, 64)
        Me.Label_T1.Name = "Label_T1"
        Me.Label_T1.Size = New System.Drawing.Size(92, 39)
        Me.Label_T1.TabIndex = 68
        Me.Label_T1.Text = "H = altezza totale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       della sezione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "h = al" & _
            "tezza soletta"
        '
        'Label_T_Bp1
        '
        Me.Label_T_Bp1.AutoSize = True
        Me.Label_T_Bp1.Location = New System.Drawing.Point(10, 38)
        Me.Label_T_Bp1.Name = "Label_T_Bp1"
        Me.Label_T_Bp1.Size = New System.Drawing.Size(13, 13)
        Me.Label_T_Bp1.TabIndex = 63
        Me.Label_T_Bp1.Text = "b"
        '
        'TextBox_T_Bp
        '
        Me.TextBox_T_Bp.Location = New System.Drawing.Point(33, 35)
        Me.TextBox_T_Bp.Name = "TextBox_T_Bp"
        Me.TextBox_T_Bp.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_T_Bp.TabIndex = 38
        Me.TextBox_T_Bp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_T_Bp2
        '
        Me.Label_T_Bp2.AutoSize = True
        Me.Label_T_Bp2.Location = New System.Drawing.Point(104, 38)
        Me.Label_T_Bp2.Name = "Label_T_Bp2"
        Me.Label_T_Bp2.Size = New System.Drawing.Size(23, 13)
        Me.Label_T_Bp2.TabIndex = 64
        Me.Label_T_Bp2.Text = "mm"
        '
        'TextBox_T_Hp
        '
        Me.TextBox_T_Hp.Location = New System.Drawing.Point(33, 87)
        Me.TextBox_T_Hp.Name = "TextBox_T_Hp"
        Me.TextBox_T_Hp.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_T_Hp.TabIndex = 40
        Me.TextBox_T_Hp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_T_Hp1
        '
        Me.Label_T_Hp1.AutoSize = True
        Me.Label_T_Hp1.Location = New System.Drawing.Point(10, 90)
        Me.Label_T_Hp1.Name = "Label_T_Hp1"
        Me.Label_T_Hp1.Size = New System.Drawing.Size(13, 13)
        Me.Label_T_Hp1.TabIndex = 66
        Me.Label_T_Hp1.Text = "h"
        '
        'Label_T_Hp2
        '
        Me.Label_T_Hp2.AutoSize = True
        Me.Label_T_Hp2.Location = New System.Drawing.Point(104, 90)
        Me.Label_T_Hp2.Name = "Label_T_Hp2"
        Me.Label_T_Hp2.Size = New System.Drawing.Size(23, 13)
        Me.Label_T_Hp2.TabIndex = 67
        Me.Label_T_Hp2.Text = "mm"
        '
        'LinkLabel_T_Ail1
        '
        Me.LinkLabel_T_Ail1.AutoSize = True
        Me.LinkLabel_T_Ail1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_T_Ail1.Location = New System.Drawing.Point(133, 142)
        Me.LinkLabel_T_Ail1.Name = "LinkLabel_T_Ail1"
        Me.LinkLabel_T_Ail1.Size = New System.Drawing.Size(19, 13)
        Me.LinkLabel_T_Ail1.TabIndex = 61
        Me.LinkLabel_T_Ail1.TabStop = True
        Me.LinkLabel_T_Ail1.Text = "As"
        '
        'Label_T_Bg1
        '
        Me.Label_T_Bg1.AutoSize = True
        Me.Label_T_Bg1.Location = New System.Drawing.Point(10, 12)
        Me.Label_T_Bg1.Name = "Label_T_Bg1"
        Me.Label_T_Bg1.Size = New System.Drawing.Size(14, 13)
        Me.Label_T_Bg1.TabIndex = 39
        Me.Label_T_Bg1.Text = "B"
        '
        'LinkLabel_T_Asl1
        '
        Me.LinkLabel_T_Asl1.AutoSize = True
        Me.LinkLabel_T_Asl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_T_Asl1.Location = New System.Drawing.Point(6, 142)
        Me.LinkLabel_T_Asl1.Name = "LinkLabel_T_Asl1"
        Me.LinkLabel_T_Asl1.Size = New System.Drawing.Size(21, 13)
        Me.LinkLabel_T_Asl1.TabIndex = 60
        Me.LinkLabel_T_Asl1.TabStop = True
        Me.LinkLabel_T_Asl1.Text = "A's"
        '
        'TextBox_T_Bg
        '
        Me.TextBox_T_Bg.Location = New System.Drawing.Point(33, 9)
        Me.TextBox_T_Bg.Name = "TextBox_T_Bg"
        Me.TextBox_T_Bg.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_T_Bg.TabIndex = 37
        Me.TextBox_T_Bg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_T_Bg2
        '
        Me.Label_T_Bg2.AutoSize = True
        Me.Label_T_Bg2.Location = New System.Drawing.Point(105, 12)
        Me.Label_T_Bg2.Name = "Label_T_Bg2"
        Me.Label_T_Bg2.Size = New System.Drawing.Size(23, 13)
        Me.Label_T_Bg2.TabIndex = 40
        Me.Label_T_Bg2.Text = "mm"
        '
        'Button_T_agg_sez
        '
        Me.Button_T_agg_sez.Location = New System.Drawing.Point(158, 27)
        Me.Button_T_agg_sez.Name = "Button_T_agg_sez"
        Me.Button_T_agg_sez.Size = New System.Drawing.Size(66, 24)
        Me.Button_T_agg_sez.TabIndex = 36
        Me.Button_T_agg_sez.TabStop = False
        Me.Button_T_agg_sez.Text = "Aggiorna"
        Me.Button_T_agg_sez.UseVisualStyleBackColor = True
        '
        'TextBox_T_Hg
        '
        Me.TextBox_T_Hg.Location = New System.Drawing.Point(33, 61)
        Me.TextBox_T_Hg.Name = "TextBox_T_Hg"
        Me.TextBox_T_Hg.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_T_Hg.TabIndex = 39
        Me.TextBox_T_Hg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_T_Hg1
        '
        Me.Label_T_Hg1.AutoSize = True
        Me.Label_T_Hg1.Location = New System.Drawing.Point(10, 64)
        Me.Label_T_Hg1.Name = "Label_T_Hg1"
        Me.Label_T_Hg1.Size = New System.Drawing.Size(15, 13)
        Me.Label_T_Hg1.TabIndex = 42
        Me.Label_T_Hg1.Text = "H"
        '
        'Label_T_Hg2
        '
        Me.Label_T_Hg2.AutoSize = True
        Me.Label_T_Hg2.Location = New System.Drawing.Point(105, 64)
        Me.Label_T_Hg2.Name = "Label_T_Hg2"
        Me.Label_T_Hg2.Size = New System.Drawing.Size(23, 13)
        Me.Label_T_Hg2.TabIndex = 43
        Me.Label_T_Hg2.Text = "mm"
        '
        'TextBox_T_cs
        '
        Me.TextBox_T_cs.Location = New System.Drawing.Point(33, 113)
        Me.TextBox_T_cs.Name = "TextBox_T_cs"
        Me.TextBox_T_cs.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_T_cs.TabIndex = 41
        Me.TextBox_T_cs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_T_cs1
        '
        Me.Label_T_cs1.AutoSize = True
        Me.Label_T_cs1.Location = New System.Drawing.Point(10, 116)
        Me.Label_T_cs1.Name = "Label_T_cs1"
        Me.Label_T_cs1.Size = New System.Drawing.Size(15, 13)
        Me.Label_T_cs1.TabIndex = 45
        Me.Label_T_cs1.Text = "c'"
        '
        'Label_T_cs2
        '
        Me.Label_T_cs2.AutoSize = True
        Me.Label_T_cs2.Location = New System.Drawing.Point(105, 116)
        Me.Label_T_cs2.Name = "Label_T_cs2"
        Me.Label_T_cs2.Size = New System.Drawing.Size(23, 13)
        Me.Label_T_cs2.TabIndex = 46
        Me.Label_T_cs2.Text = "mm"
        '
        'TextBox_T_ci
        '
        Me.TextBox_T_ci.Location = New System.Drawing.Point(158, 113)
        Me.TextBox_T_ci.Name = "TextBox_T_ci"
        Me.TextBox_T_ci.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_T_ci.TabIndex = 42
        Me.TextBox_T_ci.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_T_Ail2
        '
        Me.Label_T_Ail2.AutoSize = True
        Me.Label_T_Ail2.Location = New System.Drawing.Point(230, 142)
        Me.Label_T_Ail2.Name = "Label_T_Ail2"
        Me.Label_T_Ail2.Size = New System.Drawing.Size(26, 13)
        Me.Label_T_Ail2.TabIndex = 53
        Me.Label_T_Ail2.Text = "mm²"
        '
        'Label_T_ci1
        '
        Me.Label_T_ci1.AutoSize = True
        Me.Label_T_ci1.Location = New System.Drawing.Point(135, 116)
        Me.Label_T_ci1.Name = "Label_T_ci1"
        Me.Label_T_ci1.Size = New System.Drawing.Size(13, 13)
        Me.Label_T_ci1.TabIndex = 48
        Me.Label_T_ci1.Text = "c"
        '
        'TextBox_T_Ail
        '
        Me.TextBox_T_Ail.Location = New System.Drawing.Point(158, 139)
        Me.TextBox_T_Ail.Name = "TextBox_T_Ail"
        Me.TextBox_T_Ail.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_T_Ail.TabIndex = 44
        Me.TextBox_T_Ail.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_T_ci2
        '
        Me.Label_T_ci2.AutoSize = True
        Me.Label_T_ci2.Location = New System.Drawing.Point(230, 116)
        Me.Label_T_ci2.Name = "Label_T_ci2"
        Me.Label_T_ci2.Size = New System.Drawing.Size(23, 13)
        Me.Label_T_ci2.TabIndex = 49
        Me.Label_T_ci2.Text = "mm"
        '
        'Label_T_Asl2
        '
        Me.Label_T_Asl2.AutoSize = True
        Me.Label_T_Asl2.Location = New System.Drawing.Point(105, 142)
        Me.Label_T_Asl2.Name = "Label_T_Asl2"
        Me.Label_T_Asl2.Size = New System.Drawing.Size(26, 13)
        Me.Label_T_Asl2.TabIndex = 51
        Me.Label_T_Asl2.Text = "mm²"
        '
        'TextBox_T_Asl
        '
        Me.TextBox_T_Asl.Location = New System.Drawing.Point(33, 139)
        Me.TextBox_T_Asl.Name = "TextBox_T_Asl"
        Me.TextBox_T_Asl.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_T_Asl.TabIndex = 43
        Me.TextBox_T_Asl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox_T_sez
        '
        Me.PictureBox_T_sez.BackColor = System.Drawing.SystemColors.Window
        Me.PictureBox_T_sez.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_T_sez.Location = New System.Drawing.Point(266, 12)
        Me.PictureBox_T_sez.Name = "PictureBox_T_sez"
        Me.PictureBox_T_sez.Size = New System.Drawing.Size(230, 150)
        Me.PictureBox_T_sez.TabIndex = 38
        Me.PictureBox_T_sez.TabStop = False
        '
        'ToolTip_geometria
        '
        Me.ToolTip_geometria.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip_geometria.ToolTipTitle = "Geometria"
        '
        'Solutore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1064, 660)
        Me.Controls.Add(Me.TabControl_geometria)
        Me.Controls.Add(Me.Button_mx)
        Me.Controls.Add(Me.Button_mn)
        Me.Controls.Add(Me.Nota_Bene)
        Me.Controls.Add(Me.Panel_sollecitazioni)
        Me.Controls.Add(Me.sollecitazioni1)
        Me.Controls.Add(Me.Panel_materiali)
        Me.Controls.Add(Me.materiali1)
        Me.Controls.Add(Me.geometria1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel_mx)
        Me.Controls.Add(Me.Panel_mn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Solutore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RC_ABC"
        CType(Me.PictureBox_R_sez, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_materiali.ResumeLayout(False)
        Me.GroupBox_acciaio.ResumeLayout(False)
        Me.GroupBox_acciaio.PerformLayout()
        Me.GroupBox_calcestruzzo.ResumeLayout(False)
        Me.GroupBox_calcestruzzo.PerformLayout()
        CType(Me.Chart_legami, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_sollecitazioni.ResumeLayout(False)
        Me.Panel_sollecitazioni.PerformLayout()
        Me.Panel_mx.ResumeLayout(False)
        CType(Me.Chart_M_X, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_p_mx.ResumeLayout(False)
        Me.GroupBox_p_caratteristici_mx.ResumeLayout(False)
        Me.GroupBox_p_caratteristici_mx.PerformLayout()
        Me.GroupBox_discretizzazione_mx.ResumeLayout(False)
        Me.GroupBox_discretizzazione_mx.PerformLayout()
        Me.Panel_mn.ResumeLayout(False)
        CType(Me.Chart_M_N, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_p_sollecitante_mn.ResumeLayout(False)
        Me.GroupBox_p_sollecitante_mn.PerformLayout()
        Me.GroupBox_p_mn.ResumeLayout(False)
        Me.GroupBox_discretizzazione_mn.ResumeLayout(False)
        Me.GroupBox_discretizzazione_mn.PerformLayout()
        Me.TabControl_geometria.ResumeLayout(False)
        Me.TabPage_rettangolare.ResumeLayout(False)
        Me.TabPage_rettangolare.PerformLayout()
        Me.TabPage_T.ResumeLayout(False)
        Me.TabPage_T.PerformLayout()
        CType(Me.PictureBox_T_sez, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
