<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class View_Point_MX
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(View_Point_MX))
        Me.DataGridView_point = New System.Windows.Forms.DataGridView()
        Me.CheckBox_ec = New System.Windows.Forms.CheckBox()
        Me.CheckBox_eb = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ebt = New System.Windows.Forms.CheckBox()
        Me.CheckBox_esl = New System.Windows.Forms.CheckBox()
        Me.CheckBox_eil = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ect = New System.Windows.Forms.CheckBox()
        Me.CheckBox_sc = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ssl = New System.Windows.Forms.CheckBox()
        Me.CheckBox_sil = New System.Windows.Forms.CheckBox()
        Me.CheckBox_sct = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lc = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lt = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Rcc = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Ss = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Si = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Rct = New System.Windows.Forms.CheckBox()
        Me.CheckBox_bct = New System.Windows.Forms.CheckBox()
        Me.CheckBox_bsi = New System.Windows.Forms.CheckBox()
        Me.CheckBox_bss = New System.Windows.Forms.CheckBox()
        Me.CheckBox_bcc = New System.Windows.Forms.CheckBox()
        Me.CheckBox_x = New System.Windows.Forms.CheckBox()
        Me.CheckBox_chi = New System.Windows.Forms.CheckBox()
        Me.CheckBox_M = New System.Windows.Forms.CheckBox()
        Me.CheckBox_nint_nsd = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Nint = New System.Windows.Forms.CheckBox()
        Me.CheckBox_all_R = New System.Windows.Forms.CheckBox()
        Me.CheckBox_all_b = New System.Windows.Forms.CheckBox()
        Me.CheckBox_all_stress_block = New System.Windows.Forms.CheckBox()
        Me.CheckBox_all_def = New System.Windows.Forms.CheckBox()
        Me.CheckBox_all_tens = New System.Windows.Forms.CheckBox()
        Me.ToolTip_info = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_deformazioni = New System.Windows.Forms.Label()
        Me.Label_stress_block = New System.Windows.Forms.Label()
        Me.Label_risultanti = New System.Windows.Forms.Label()
        Me.Label_bracci = New System.Windows.Forms.Label()
        Me.Label_punti_diagramma = New System.Windows.Forms.Label()
        Me.Label_tensioni = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        CType(Me.DataGridView_point, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView_point
        '
        Me.DataGridView_point.AllowUserToAddRows = False
        Me.DataGridView_point.AllowUserToDeleteRows = False
        Me.DataGridView_point.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_point.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_point.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_point.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_point.Location = New System.Drawing.Point(12, 86)
        Me.DataGridView_point.Name = "DataGridView_point"
        Me.DataGridView_point.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_point.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView_point.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_point.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView_point.Size = New System.Drawing.Size(960, 514)
        Me.DataGridView_point.TabIndex = 0
        '
        'CheckBox_ec
        '
        Me.CheckBox_ec.AutoSize = True
        Me.CheckBox_ec.Location = New System.Drawing.Point(36, 40)
        Me.CheckBox_ec.Name = "CheckBox_ec"
        Me.CheckBox_ec.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox_ec.TabIndex = 1
        Me.CheckBox_ec.Text = "εc"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_ec, "Deformazione fibra superiore " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "della sezione del calcestruzzo")
        Me.CheckBox_ec.UseVisualStyleBackColor = True
        '
        'CheckBox_eb
        '
        Me.CheckBox_eb.AutoSize = True
        Me.CheckBox_eb.Location = New System.Drawing.Point(80, 40)
        Me.CheckBox_eb.Name = "CheckBox_eb"
        Me.CheckBox_eb.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox_eb.TabIndex = 2
        Me.CheckBox_eb.Text = "εb"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_eb, "Deformazione fibra inferiore della sezione del cls compresso")
        Me.CheckBox_eb.UseVisualStyleBackColor = True
        '
        'CheckBox_ebt
        '
        Me.CheckBox_ebt.AutoSize = True
        Me.CheckBox_ebt.Location = New System.Drawing.Point(80, 63)
        Me.CheckBox_ebt.Name = "CheckBox_ebt"
        Me.CheckBox_ebt.Size = New System.Drawing.Size(41, 17)
        Me.CheckBox_ebt.TabIndex = 3
        Me.CheckBox_ebt.Text = "εbt"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_ebt, "Deformazione fibra superiore della sezione del cls teo")
        Me.CheckBox_ebt.UseVisualStyleBackColor = True
        '
        'CheckBox_esl
        '
        Me.CheckBox_esl.AutoSize = True
        Me.CheckBox_esl.Location = New System.Drawing.Point(124, 40)
        Me.CheckBox_esl.Name = "CheckBox_esl"
        Me.CheckBox_esl.Size = New System.Drawing.Size(39, 17)
        Me.CheckBox_esl.TabIndex = 4
        Me.CheckBox_esl.Text = "ε's"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_esl, "Deformazione armatura superiore")
        Me.CheckBox_esl.UseVisualStyleBackColor = True
        '
        'CheckBox_eil
        '
        Me.CheckBox_eil.AutoSize = True
        Me.CheckBox_eil.Location = New System.Drawing.Point(124, 63)
        Me.CheckBox_eil.Name = "CheckBox_eil"
        Me.CheckBox_eil.Size = New System.Drawing.Size(37, 17)
        Me.CheckBox_eil.TabIndex = 5
        Me.CheckBox_eil.Text = "εs"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_eil, "Deformazione armatura inferiore")
        Me.CheckBox_eil.UseVisualStyleBackColor = True
        '
        'CheckBox_ect
        '
        Me.CheckBox_ect.AutoSize = True
        Me.CheckBox_ect.Location = New System.Drawing.Point(36, 63)
        Me.CheckBox_ect.Name = "CheckBox_ect"
        Me.CheckBox_ect.Size = New System.Drawing.Size(41, 17)
        Me.CheckBox_ect.TabIndex = 6
        Me.CheckBox_ect.Text = "εct"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_ect, "Deformazione fibra inferiore della sezione del calcestruzzo teso")
        Me.CheckBox_ect.UseVisualStyleBackColor = True
        '
        'CheckBox_sc
        '
        Me.CheckBox_sc.AutoSize = True
        Me.CheckBox_sc.Location = New System.Drawing.Point(208, 40)
        Me.CheckBox_sc.Name = "CheckBox_sc"
        Me.CheckBox_sc.Size = New System.Drawing.Size(39, 17)
        Me.CheckBox_sc.TabIndex = 7
        Me.CheckBox_sc.Text = "σc"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_sc, "Tensione fibra superiore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "della sezione del cls")
        Me.CheckBox_sc.UseVisualStyleBackColor = True
        '
        'CheckBox_ssl
        '
        Me.CheckBox_ssl.AutoSize = True
        Me.CheckBox_ssl.Location = New System.Drawing.Point(253, 40)
        Me.CheckBox_ssl.Name = "CheckBox_ssl"
        Me.CheckBox_ssl.Size = New System.Drawing.Size(40, 17)
        Me.CheckBox_ssl.TabIndex = 8
        Me.CheckBox_ssl.Text = "σ's"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_ssl, "Tensione armatura superiore")
        Me.CheckBox_ssl.UseVisualStyleBackColor = True
        '
        'CheckBox_sil
        '
        Me.CheckBox_sil.AutoSize = True
        Me.CheckBox_sil.Location = New System.Drawing.Point(252, 63)
        Me.CheckBox_sil.Name = "CheckBox_sil"
        Me.CheckBox_sil.Size = New System.Drawing.Size(38, 17)
        Me.CheckBox_sil.TabIndex = 9
        Me.CheckBox_sil.Text = "σs"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_sil, "Tensione armatura inferiore")
        Me.CheckBox_sil.UseVisualStyleBackColor = True
        '
        'CheckBox_sct
        '
        Me.CheckBox_sct.AutoSize = True
        Me.CheckBox_sct.Location = New System.Drawing.Point(207, 63)
        Me.CheckBox_sct.Name = "CheckBox_sct"
        Me.CheckBox_sct.Size = New System.Drawing.Size(42, 17)
        Me.CheckBox_sct.TabIndex = 10
        Me.CheckBox_sct.Text = "σct"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_sct, "Tensione fibra inferiore della sezione del calcestruzzo teso")
        Me.CheckBox_sct.UseVisualStyleBackColor = True
        '
        'CheckBox_cc
        '
        Me.CheckBox_cc.AutoSize = True
        Me.CheckBox_cc.Location = New System.Drawing.Point(335, 39)
        Me.CheckBox_cc.Name = "CheckBox_cc"
        Me.CheckBox_cc.Size = New System.Drawing.Size(40, 17)
        Me.CheckBox_cc.TabIndex = 11
        Me.CheckBox_cc.Text = "ψc"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_cc, "Fattore di Riduzione per cls compresso")
        Me.CheckBox_cc.UseVisualStyleBackColor = True
        '
        'CheckBox_ct
        '
        Me.CheckBox_ct.AutoSize = True
        Me.CheckBox_ct.Location = New System.Drawing.Point(335, 63)
        Me.CheckBox_ct.Name = "CheckBox_ct"
        Me.CheckBox_ct.Size = New System.Drawing.Size(37, 17)
        Me.CheckBox_ct.TabIndex = 12
        Me.CheckBox_ct.Text = "ψt"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_ct, "Fattore di Riduzione per cls teso")
        Me.CheckBox_ct.UseVisualStyleBackColor = True
        '
        'CheckBox_lc
        '
        Me.CheckBox_lc.AutoSize = True
        Me.CheckBox_lc.Location = New System.Drawing.Point(381, 39)
        Me.CheckBox_lc.Name = "CheckBox_lc"
        Me.CheckBox_lc.Size = New System.Drawing.Size(37, 17)
        Me.CheckBox_lc.TabIndex = 13
        Me.CheckBox_lc.Text = "λc"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_lc, "Fattore di Posizione per cls compresso")
        Me.CheckBox_lc.UseVisualStyleBackColor = True
        '
        'CheckBox_lt
        '
        Me.CheckBox_lt.AutoSize = True
        Me.CheckBox_lt.Location = New System.Drawing.Point(381, 63)
        Me.CheckBox_lt.Name = "CheckBox_lt"
        Me.CheckBox_lt.Size = New System.Drawing.Size(34, 17)
        Me.CheckBox_lt.TabIndex = 14
        Me.CheckBox_lt.Text = "λt"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_lt, "Fattore di Posizione per cls teso")
        Me.CheckBox_lt.UseVisualStyleBackColor = True
        '
        'CheckBox_Rcc
        '
        Me.CheckBox_Rcc.AutoSize = True
        Me.CheckBox_Rcc.Location = New System.Drawing.Point(506, 39)
        Me.CheckBox_Rcc.Name = "CheckBox_Rcc"
        Me.CheckBox_Rcc.Size = New System.Drawing.Size(39, 17)
        Me.CheckBox_Rcc.TabIndex = 15
        Me.CheckBox_Rcc.Text = "Cc"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_Rcc, "Risultante Cls Compresso")
        Me.CheckBox_Rcc.UseVisualStyleBackColor = True
        '
        'CheckBox_Ss
        '
        Me.CheckBox_Ss.AutoSize = True
        Me.CheckBox_Ss.Location = New System.Drawing.Point(551, 39)
        Me.CheckBox_Ss.Name = "CheckBox_Ss"
        Me.CheckBox_Ss.Size = New System.Drawing.Size(35, 17)
        Me.CheckBox_Ss.TabIndex = 16
        Me.CheckBox_Ss.Text = "S'"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_Ss, "Risultante Armatura Superiore")
        Me.CheckBox_Ss.UseVisualStyleBackColor = True
        '
        'CheckBox_Si
        '
        Me.CheckBox_Si.AutoSize = True
        Me.CheckBox_Si.Location = New System.Drawing.Point(551, 63)
        Me.CheckBox_Si.Name = "CheckBox_Si"
        Me.CheckBox_Si.Size = New System.Drawing.Size(33, 17)
        Me.CheckBox_Si.TabIndex = 17
        Me.CheckBox_Si.Text = "S"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_Si, "Risultante Armatura Inferiore")
        Me.CheckBox_Si.UseVisualStyleBackColor = True
        '
        'CheckBox_Rct
        '
        Me.CheckBox_Rct.AutoSize = True
        Me.CheckBox_Rct.Location = New System.Drawing.Point(506, 63)
        Me.CheckBox_Rct.Name = "CheckBox_Rct"
        Me.CheckBox_Rct.Size = New System.Drawing.Size(36, 17)
        Me.CheckBox_Rct.TabIndex = 18
        Me.CheckBox_Rct.Text = "Ct"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_Rct, "Risultante Cls Teso")
        Me.CheckBox_Rct.UseVisualStyleBackColor = True
        '
        'CheckBox_bct
        '
        Me.CheckBox_bct.AutoSize = True
        Me.CheckBox_bct.Location = New System.Drawing.Point(706, 63)
        Me.CheckBox_bct.Name = "CheckBox_bct"
        Me.CheckBox_bct.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox_bct.TabIndex = 22
        Me.CheckBox_bct.Text = "b_Ct"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_bct, "Braccio Risultante Cls Teso")
        Me.CheckBox_bct.UseVisualStyleBackColor = True
        '
        'CheckBox_bsi
        '
        Me.CheckBox_bsi.AutoSize = True
        Me.CheckBox_bsi.Location = New System.Drawing.Point(766, 63)
        Me.CheckBox_bsi.Name = "CheckBox_bsi"
        Me.CheckBox_bsi.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox_bsi.TabIndex = 21
        Me.CheckBox_bsi.Text = "b_S"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_bsi, "Braccio Risultante Armatura Inferiore")
        Me.CheckBox_bsi.UseVisualStyleBackColor = True
        '
        'CheckBox_bss
        '
        Me.CheckBox_bss.AutoSize = True
        Me.CheckBox_bss.Location = New System.Drawing.Point(766, 40)
        Me.CheckBox_bss.Name = "CheckBox_bss"
        Me.CheckBox_bss.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox_bss.TabIndex = 20
        Me.CheckBox_bss.Text = "b_S'"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_bss, "Braccio Risultante Armatura Superiore")
        Me.CheckBox_bss.UseVisualStyleBackColor = True
        '
        'CheckBox_bcc
        '
        Me.CheckBox_bcc.AutoSize = True
        Me.CheckBox_bcc.Location = New System.Drawing.Point(706, 40)
        Me.CheckBox_bcc.Name = "CheckBox_bcc"
        Me.CheckBox_bcc.Size = New System.Drawing.Size(51, 17)
        Me.CheckBox_bcc.TabIndex = 19
        Me.CheckBox_bcc.Text = "b_Cc"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_bcc, "Braccio Risultante Cls Compresso")
        Me.CheckBox_bcc.UseVisualStyleBackColor = True
        '
        'CheckBox_x
        '
        Me.CheckBox_x.AutoSize = True
        Me.CheckBox_x.Location = New System.Drawing.Point(424, 39)
        Me.CheckBox_x.Name = "CheckBox_x"
        Me.CheckBox_x.Size = New System.Drawing.Size(31, 17)
        Me.CheckBox_x.TabIndex = 25
        Me.CheckBox_x.Text = "x"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_x, "Profondità dell'Asse Neutro")
        Me.CheckBox_x.UseVisualStyleBackColor = True
        '
        'CheckBox_chi
        '
        Me.CheckBox_chi.AutoSize = True
        Me.CheckBox_chi.Font = New System.Drawing.Font("GreekC", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_chi.Location = New System.Drawing.Point(859, 62)
        Me.CheckBox_chi.Name = "CheckBox_chi"
        Me.CheckBox_chi.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox_chi.TabIndex = 24
        Me.CheckBox_chi.Text = "χ"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_chi, "Curvatura")
        Me.CheckBox_chi.UseVisualStyleBackColor = True
        '
        'CheckBox_M
        '
        Me.CheckBox_M.AutoSize = True
        Me.CheckBox_M.Location = New System.Drawing.Point(859, 40)
        Me.CheckBox_M.Name = "CheckBox_M"
        Me.CheckBox_M.Size = New System.Drawing.Size(35, 17)
        Me.CheckBox_M.TabIndex = 23
        Me.CheckBox_M.Text = "M"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_M, "Momento")
        Me.CheckBox_M.UseVisualStyleBackColor = True
        '
        'CheckBox_nint_nsd
        '
        Me.CheckBox_nint_nsd.AutoSize = True
        Me.CheckBox_nint_nsd.Location = New System.Drawing.Point(590, 63)
        Me.CheckBox_nint_nsd.Name = "CheckBox_nint_nsd"
        Me.CheckBox_nint_nsd.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_nint_nsd.TabIndex = 27
        Me.CheckBox_nint_nsd.Text = "Nint-Nsd"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_nint_nsd, "Sforzo Assiale Interno - Sforzo Assiale Sollecitante")
        Me.CheckBox_nint_nsd.UseVisualStyleBackColor = True
        '
        'CheckBox_Nint
        '
        Me.CheckBox_Nint.AutoSize = True
        Me.CheckBox_Nint.Location = New System.Drawing.Point(590, 40)
        Me.CheckBox_Nint.Name = "CheckBox_Nint"
        Me.CheckBox_Nint.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox_Nint.TabIndex = 26
        Me.CheckBox_Nint.Text = "Nint"
        Me.ToolTip_info.SetToolTip(Me.CheckBox_Nint, "Sforzo Assiale Interno")
        Me.CheckBox_Nint.UseVisualStyleBackColor = True
        '
        'CheckBox_all_R
        '
        Me.CheckBox_all_R.AutoSize = True
        Me.CheckBox_all_R.Location = New System.Drawing.Point(590, 17)
        Me.CheckBox_all_R.Name = "CheckBox_all_R"
        Me.CheckBox_all_R.Size = New System.Drawing.Size(37, 17)
        Me.CheckBox_all_R.TabIndex = 28
        Me.CheckBox_all_R.Text = "All"
        Me.CheckBox_all_R.UseVisualStyleBackColor = True
        '
        'CheckBox_all_b
        '
        Me.CheckBox_all_b.AutoSize = True
        Me.CheckBox_all_b.Location = New System.Drawing.Point(766, 17)
        Me.CheckBox_all_b.Name = "CheckBox_all_b"
        Me.CheckBox_all_b.Size = New System.Drawing.Size(37, 17)
        Me.CheckBox_all_b.TabIndex = 29
        Me.CheckBox_all_b.Text = "All"
        Me.CheckBox_all_b.UseVisualStyleBackColor = True
        '
        'CheckBox_all_stress_block
        '
        Me.CheckBox_all_stress_block.AutoSize = True
        Me.CheckBox_all_stress_block.Location = New System.Drawing.Point(424, 17)
        Me.CheckBox_all_stress_block.Name = "CheckBox_all_stress_block"
        Me.CheckBox_all_stress_block.Size = New System.Drawing.Size(37, 17)
        Me.CheckBox_all_stress_block.TabIndex = 30
        Me.CheckBox_all_stress_block.Text = "All"
        Me.CheckBox_all_stress_block.UseVisualStyleBackColor = True
        '
        'CheckBox_all_def
        '
        Me.CheckBox_all_def.AutoSize = True
        Me.CheckBox_all_def.Location = New System.Drawing.Point(124, 17)
        Me.CheckBox_all_def.Name = "CheckBox_all_def"
        Me.CheckBox_all_def.Size = New System.Drawing.Size(37, 17)
        Me.CheckBox_all_def.TabIndex = 31
        Me.CheckBox_all_def.Text = "All"
        Me.CheckBox_all_def.UseVisualStyleBackColor = True
        '
        'CheckBox_all_tens
        '
        Me.CheckBox_all_tens.AutoSize = True
        Me.CheckBox_all_tens.Location = New System.Drawing.Point(253, 17)
        Me.CheckBox_all_tens.Name = "CheckBox_all_tens"
        Me.CheckBox_all_tens.Size = New System.Drawing.Size(37, 17)
        Me.CheckBox_all_tens.TabIndex = 32
        Me.CheckBox_all_tens.Text = "All"
        Me.CheckBox_all_tens.UseVisualStyleBackColor = True
        '
        'ToolTip_info
        '
        Me.ToolTip_info.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip_info.ToolTipTitle = "Info"
        '
        'Label_deformazioni
        '
        Me.Label_deformazioni.AutoSize = True
        Me.Label_deformazioni.ForeColor = System.Drawing.Color.Blue
        Me.Label_deformazioni.Location = New System.Drawing.Point(33, 18)
        Me.Label_deformazioni.Name = "Label_deformazioni"
        Me.Label_deformazioni.Size = New System.Drawing.Size(68, 13)
        Me.Label_deformazioni.TabIndex = 39
        Me.Label_deformazioni.Text = "Deformazioni"
        '
        'Label_stress_block
        '
        Me.Label_stress_block.AutoSize = True
        Me.Label_stress_block.Location = New System.Drawing.Point(332, 18)
        Me.Label_stress_block.Name = "Label_stress_block"
        Me.Label_stress_block.Size = New System.Drawing.Size(66, 13)
        Me.Label_stress_block.TabIndex = 40
        Me.Label_stress_block.Text = "Stress-Block"
        '
        'Label_risultanti
        '
        Me.Label_risultanti.AutoSize = True
        Me.Label_risultanti.ForeColor = System.Drawing.Color.Olive
        Me.Label_risultanti.Location = New System.Drawing.Point(501, 18)
        Me.Label_risultanti.Name = "Label_risultanti"
        Me.Label_risultanti.Size = New System.Drawing.Size(50, 13)
        Me.Label_risultanti.TabIndex = 41
        Me.Label_risultanti.Text = "Risultanti"
        '
        'Label_bracci
        '
        Me.Label_bracci.AutoSize = True
        Me.Label_bracci.ForeColor = System.Drawing.Color.Teal
        Me.Label_bracci.Location = New System.Drawing.Point(706, 18)
        Me.Label_bracci.Name = "Label_bracci"
        Me.Label_bracci.Size = New System.Drawing.Size(37, 13)
        Me.Label_bracci.TabIndex = 42
        Me.Label_bracci.Text = "Bracci"
        '
        'Label_punti_diagramma
        '
        Me.Label_punti_diagramma.AutoSize = True
        Me.Label_punti_diagramma.ForeColor = System.Drawing.Color.Red
        Me.Label_punti_diagramma.Location = New System.Drawing.Point(856, 18)
        Me.Label_punti_diagramma.Name = "Label_punti_diagramma"
        Me.Label_punti_diagramma.Size = New System.Drawing.Size(87, 13)
        Me.Label_punti_diagramma.TabIndex = 43
        Me.Label_punti_diagramma.Text = "Punti Diagramma"
        '
        'Label_tensioni
        '
        Me.Label_tensioni.AutoSize = True
        Me.Label_tensioni.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_tensioni.Location = New System.Drawing.Point(205, 18)
        Me.Label_tensioni.Name = "Label_tensioni"
        Me.Label_tensioni.Size = New System.Drawing.Size(47, 13)
        Me.Label_tensioni.TabIndex = 44
        Me.Label_tensioni.Text = "Tensioni"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape6, Me.RectangleShape5, Me.RectangleShape4, Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(984, 612)
        Me.ShapeContainer1.TabIndex = 45
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape6
        '
        Me.RectangleShape6.Location = New System.Drawing.Point(829, 12)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.RectangleShape6.Size = New System.Drawing.Size(142, 69)
        '
        'RectangleShape5
        '
        Me.RectangleShape5.Location = New System.Drawing.Point(670, 12)
        Me.RectangleShape5.Name = "RectangleShape5"
        Me.RectangleShape5.Size = New System.Drawing.Size(159, 69)
        '
        'RectangleShape4
        '
        Me.RectangleShape4.Location = New System.Drawing.Point(478, 12)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(192, 69)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Location = New System.Drawing.Point(309, 12)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(169, 69)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(182, 12)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(127, 69)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(12, 12)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(170, 69)
        '
        'View_Point_MX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(984, 612)
        Me.Controls.Add(Me.Label_tensioni)
        Me.Controls.Add(Me.Label_punti_diagramma)
        Me.Controls.Add(Me.Label_bracci)
        Me.Controls.Add(Me.Label_risultanti)
        Me.Controls.Add(Me.Label_stress_block)
        Me.Controls.Add(Me.Label_deformazioni)
        Me.Controls.Add(Me.CheckBox_all_tens)
        Me.Controls.Add(Me.CheckBox_all_def)
        Me.Controls.Add(Me.CheckBox_all_stress_block)
        Me.Controls.Add(Me.CheckBox_all_b)
        Me.Controls.Add(Me.CheckBox_all_R)
        Me.Controls.Add(Me.CheckBox_nint_nsd)
        Me.Controls.Add(Me.CheckBox_Nint)
        Me.Controls.Add(Me.CheckBox_x)
        Me.Controls.Add(Me.CheckBox_chi)
        Me.Controls.Add(Me.CheckBox_M)
        Me.Controls.Add(Me.CheckBox_bct)
        Me.Controls.Add(Me.CheckBox_bsi)
        Me.Controls.Add(Me.CheckBox_bss)
        Me.Controls.Add(Me.CheckBox_bcc)
        Me.Controls.Add(Me.CheckBox_Rct)
        Me.Controls.Add(Me.CheckBox_Si)
        Me.Controls.Add(Me.CheckBox_Ss)
        Me.Controls.Add(Me.CheckBox_Rcc)
        Me.Controls.Add(Me.CheckBox_lt)
        Me.Controls.Add(Me.CheckBox_lc)
        Me.Controls.Add(Me.CheckBox_ct)
        Me.Controls.Add(Me.CheckBox_cc)
        Me.Controls.Add(Me.CheckBox_sct)
        Me.Controls.Add(Me.CheckBox_sil)
        Me.Controls.Add(Me.CheckBox_ssl)
        Me.Controls.Add(Me.CheckBox_sc)
        Me.Controls.Add(Me.CheckBox_ect)
        Me.Controls.Add(Me.CheckBox_eil)
        Me.Controls.Add(Me.CheckBox_esl)
        Me.Controls.Add(Me.CheckBox_ebt)
        Me.Controls.Add(Me.CheckBox_eb)
        Me.Controls.Add(Me.CheckBox_ec)
        Me.Controls.Add(Me.DataGridView_point)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "View_Point_MX"
        Me.Text = "Visualizzatore Punti"
        CType(Me.DataGridView_point, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView_point As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBox_ec As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_eb As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ebt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_esl As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_eil As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ect As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_sc As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ssl As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_sil As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_sct As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_cc As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ct As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_lc As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_lt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Rcc As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Ss As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Si As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Rct As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_bct As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_bsi As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_bss As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_bcc As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_x As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_chi As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_M As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_nint_nsd As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Nint As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_all_R As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_all_b As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_all_stress_block As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_all_def As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_all_tens As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip_info As System.Windows.Forms.ToolTip
    Friend WithEvents Label_deformazioni As System.Windows.Forms.Label
    Friend WithEvents Label_stress_block As System.Windows.Forms.Label
    Friend WithEvents Label_risultanti As System.Windows.Forms.Label
    Friend WithEvents Label_bracci As System.Windows.Forms.Label
    Friend WithEvents Label_punti_diagramma As System.Windows.Forms.Label
    Friend WithEvents Label_tensioni As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
