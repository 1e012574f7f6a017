<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Tool_Armatura
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tool_Armatura))
        Me.Label_q1 = New System.Windows.Forms.Label
        Me.Label_tipo1 = New System.Windows.Forms.Label
        Me.Label_fi1 = New System.Windows.Forms.Label
        Me.TextBox_q1 = New System.Windows.Forms.TextBox
        Me.TextBox_t1 = New System.Windows.Forms.TextBox
        Me.TextBox_t2 = New System.Windows.Forms.TextBox
        Me.TextBox_q2 = New System.Windows.Forms.TextBox
        Me.Label_fi2 = New System.Windows.Forms.Label
        Me.Label_tipo2 = New System.Windows.Forms.Label
        Me.Label_q2 = New System.Windows.Forms.Label
        Me.TextBox_t3 = New System.Windows.Forms.TextBox
        Me.TextBox_q3 = New System.Windows.Forms.TextBox
        Me.Label_fi3 = New System.Windows.Forms.Label
        Me.Label_tipo3 = New System.Windows.Forms.Label
        Me.Label_q3 = New System.Windows.Forms.Label
        Me.Label_barra1 = New System.Windows.Forms.Label
        Me.Label_barra2 = New System.Windows.Forms.Label
        Me.Label_barra3 = New System.Windows.Forms.Label
        Me.TextBox_a3 = New System.Windows.Forms.TextBox
        Me.TextBox_a2 = New System.Windows.Forms.TextBox
        Me.TextBox_a1 = New System.Windows.Forms.TextBox
        Me.Label_mm1 = New System.Windows.Forms.Label
        Me.Label_mm2 = New System.Windows.Forms.Label
        Me.Label_mm3 = New System.Windows.Forms.Label
        Me.Label_area1 = New System.Windows.Forms.Label
        Me.Label__area2 = New System.Windows.Forms.Label
        Me.Label__area3 = New System.Windows.Forms.Label
        Me.Label__area4 = New System.Windows.Forms.Label
        Me.Label_mm4 = New System.Windows.Forms.Label
        Me.TextBox_atot = New System.Windows.Forms.TextBox
        Me.label_quantitativi_armatura = New System.Windows.Forms.Label
        Me.label_percentuali_armatura = New System.Windows.Forms.Label
        Me.Button_Ail1 = New System.Windows.Forms.Button
        Me.Button_Asl1 = New System.Windows.Forms.Button
        Me.Button_close1 = New System.Windows.Forms.Button
        Me.Label_percentuale1 = New System.Windows.Forms.Label
        Me.TextBox_percentuale = New System.Windows.Forms.TextBox
        Me.Label_percentuale2 = New System.Windows.Forms.Label
        Me.Label_mm5 = New System.Windows.Forms.Label
        Me.TextBox_a_percentuale = New System.Windows.Forms.TextBox
        Me.Label__area5 = New System.Windows.Forms.Label
        Me.Label_ia1 = New System.Windows.Forms.Label
        Me.Label_ia2 = New System.Windows.Forms.Label
        Me.Button_close2 = New System.Windows.Forms.Button
        Me.Button_Asl2 = New System.Windows.Forms.Button
        Me.Button_Ail2 = New System.Windows.Forms.Button
        Me.Label_ins_man = New System.Windows.Forms.Label
        Me.CheckBox_ins_arm = New System.Windows.Forms.CheckBox
        Me.RadioButton_quantità = New System.Windows.Forms.RadioButton
        Me.RadioButton_coordinate = New System.Windows.Forms.RadioButton
        Me.Panel_percentuale = New System.Windows.Forms.Panel
        Me.Panel_quantitativi = New System.Windows.Forms.Panel
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape_quant = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Panel_peronalizzazione = New System.Windows.Forms.Panel
        Me.Panel_per_quantita = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox_arm_q = New System.Windows.Forms.PictureBox
        Me.Label_inf = New System.Windows.Forms.Label
        Me.Label_med = New System.Windows.Forms.Label
        Me.Label_sup = New System.Windows.Forms.Label
        Me.TextBox_inf = New System.Windows.Forms.TextBox
        Me.TextBox_med = New System.Windows.Forms.TextBox
        Me.TextBox_sup = New System.Windows.Forms.TextBox
        Me.Panel_per_coordinate = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.RadioButton_a_c = New System.Windows.Forms.RadioButton
        Me.RadioButton_d_c = New System.Windows.Forms.RadioButton
        Me.DataGridView_armature = New System.Windows.Forms.DataGridView
        Me.Label_barre = New System.Windows.Forms.Label
        Me.TextBox_n_barre = New System.Windows.Forms.TextBox
        Me.PictureBox_arm_c = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button_aggiorna = New System.Windows.Forms.Button
        Me.Panel_percentuale.SuspendLayout()
        Me.Panel_quantitativi.SuspendLayout()
        Me.Panel_peronalizzazione.SuspendLayout()
        Me.Panel_per_quantita.SuspendLayout()
        CType(Me.PictureBox_arm_q, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_per_coordinate.SuspendLayout()
        CType(Me.DataGridView_armature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_arm_c, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_q1
        '
        Me.Label_q1.AutoSize = True
        Me.Label_q1.Location = New System.Drawing.Point(107, 10)
        Me.Label_q1.Name = "Label_q1"
        Me.Label_q1.Size = New System.Drawing.Size(44, 13)
        Me.Label_q1.TabIndex = 0
        Me.Label_q1.Text = "Numero"
        '
        'Label_tipo1
        '
        Me.Label_tipo1.AutoSize = True
        Me.Label_tipo1.Location = New System.Drawing.Point(218, 10)
        Me.Label_tipo1.Name = "Label_tipo1"
        Me.Label_tipo1.Size = New System.Drawing.Size(49, 13)
        Me.Label_tipo1.TabIndex = 1
        Me.Label_tipo1.Text = "Diametro"
        '
        'Label_fi1
        '
        Me.Label_fi1.AutoSize = True
        Me.Label_fi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fi1.Location = New System.Drawing.Point(318, 10)
        Me.Label_fi1.Name = "Label_fi1"
        Me.Label_fi1.Size = New System.Drawing.Size(23, 13)
        Me.Label_fi1.TabIndex = 3
        Me.Label_fi1.Text = "mm"
        '
        'TextBox_q1
        '
        Me.TextBox_q1.Location = New System.Drawing.Point(157, 7)
        Me.TextBox_q1.Name = "TextBox_q1"
        Me.TextBox_q1.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_q1.TabIndex = 4
        Me.TextBox_q1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_t1
        '
        Me.TextBox_t1.Location = New System.Drawing.Point(273, 7)
        Me.TextBox_t1.Name = "TextBox_t1"
        Me.TextBox_t1.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_t1.TabIndex = 5
        Me.TextBox_t1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_t2
        '
        Me.TextBox_t2.Location = New System.Drawing.Point(273, 33)
        Me.TextBox_t2.Name = "TextBox_t2"
        Me.TextBox_t2.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_t2.TabIndex = 10
        Me.TextBox_t2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_q2
        '
        Me.TextBox_q2.Location = New System.Drawing.Point(157, 33)
        Me.TextBox_q2.Name = "TextBox_q2"
        Me.TextBox_q2.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_q2.TabIndex = 9
        Me.TextBox_q2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fi2
        '
        Me.Label_fi2.AutoSize = True
        Me.Label_fi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fi2.Location = New System.Drawing.Point(318, 36)
        Me.Label_fi2.Name = "Label_fi2"
        Me.Label_fi2.Size = New System.Drawing.Size(23, 13)
        Me.Label_fi2.TabIndex = 8
        Me.Label_fi2.Text = "mm"
        '
        'Label_tipo2
        '
        Me.Label_tipo2.AutoSize = True
        Me.Label_tipo2.Location = New System.Drawing.Point(218, 36)
        Me.Label_tipo2.Name = "Label_tipo2"
        Me.Label_tipo2.Size = New System.Drawing.Size(49, 13)
        Me.Label_tipo2.TabIndex = 7
        Me.Label_tipo2.Text = "Diametro"
        '
        'Label_q2
        '
        Me.Label_q2.AutoSize = True
        Me.Label_q2.Location = New System.Drawing.Point(107, 36)
        Me.Label_q2.Name = "Label_q2"
        Me.Label_q2.Size = New System.Drawing.Size(44, 13)
        Me.Label_q2.TabIndex = 6
        Me.Label_q2.Text = "Numero"
        '
        'TextBox_t3
        '
        Me.TextBox_t3.Location = New System.Drawing.Point(273, 59)
        Me.TextBox_t3.Name = "TextBox_t3"
        Me.TextBox_t3.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_t3.TabIndex = 15
        Me.TextBox_t3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_q3
        '
        Me.TextBox_q3.Location = New System.Drawing.Point(157, 59)
        Me.TextBox_q3.Name = "TextBox_q3"
        Me.TextBox_q3.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_q3.TabIndex = 14
        Me.TextBox_q3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fi3
        '
        Me.Label_fi3.AutoSize = True
        Me.Label_fi3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_fi3.Location = New System.Drawing.Point(318, 62)
        Me.Label_fi3.Name = "Label_fi3"
        Me.Label_fi3.Size = New System.Drawing.Size(23, 13)
        Me.Label_fi3.TabIndex = 13
        Me.Label_fi3.Text = "mm"
        '
        'Label_tipo3
        '
        Me.Label_tipo3.AutoSize = True
        Me.Label_tipo3.Location = New System.Drawing.Point(218, 62)
        Me.Label_tipo3.Name = "Label_tipo3"
        Me.Label_tipo3.Size = New System.Drawing.Size(49, 13)
        Me.Label_tipo3.TabIndex = 12
        Me.Label_tipo3.Text = "Diametro"
        '
        'Label_q3
        '
        Me.Label_q3.AutoSize = True
        Me.Label_q3.Location = New System.Drawing.Point(107, 62)
        Me.Label_q3.Name = "Label_q3"
        Me.Label_q3.Size = New System.Drawing.Size(44, 13)
        Me.Label_q3.TabIndex = 11
        Me.Label_q3.Text = "Numero"
        '
        'Label_barra1
        '
        Me.Label_barra1.AutoSize = True
        Me.Label_barra1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_barra1.Location = New System.Drawing.Point(8, 10)
        Me.Label_barra1.Name = "Label_barra1"
        Me.Label_barra1.Size = New System.Drawing.Size(68, 13)
        Me.Label_barra1.TabIndex = 16
        Me.Label_barra1.Text = "Barre Tipo 1:"
        Me.Label_barra1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_barra2
        '
        Me.Label_barra2.AutoSize = True
        Me.Label_barra2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_barra2.Location = New System.Drawing.Point(8, 36)
        Me.Label_barra2.Name = "Label_barra2"
        Me.Label_barra2.Size = New System.Drawing.Size(68, 13)
        Me.Label_barra2.TabIndex = 17
        Me.Label_barra2.Text = "Barre Tipo 2:"
        Me.Label_barra2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_barra3
        '
        Me.Label_barra3.AutoSize = True
        Me.Label_barra3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_barra3.Location = New System.Drawing.Point(8, 62)
        Me.Label_barra3.Name = "Label_barra3"
        Me.Label_barra3.Size = New System.Drawing.Size(68, 13)
        Me.Label_barra3.TabIndex = 18
        Me.Label_barra3.Text = "Barre Tipo 3:"
        Me.Label_barra3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_a3
        '
        Me.TextBox_a3.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_a3.Enabled = False
        Me.TextBox_a3.Location = New System.Drawing.Point(408, 59)
        Me.TextBox_a3.Name = "TextBox_a3"
        Me.TextBox_a3.Size = New System.Drawing.Size(64, 20)
        Me.TextBox_a3.TabIndex = 21
        Me.TextBox_a3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_a2
        '
        Me.TextBox_a2.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_a2.Enabled = False
        Me.TextBox_a2.Location = New System.Drawing.Point(408, 33)
        Me.TextBox_a2.Name = "TextBox_a2"
        Me.TextBox_a2.Size = New System.Drawing.Size(64, 20)
        Me.TextBox_a2.TabIndex = 20
        Me.TextBox_a2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_a1
        '
        Me.TextBox_a1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_a1.Enabled = False
        Me.TextBox_a1.Location = New System.Drawing.Point(408, 7)
        Me.TextBox_a1.Name = "TextBox_a1"
        Me.TextBox_a1.Size = New System.Drawing.Size(64, 20)
        Me.TextBox_a1.TabIndex = 19
        Me.TextBox_a1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_mm1
        '
        Me.Label_mm1.AutoSize = True
        Me.Label_mm1.Location = New System.Drawing.Point(478, 10)
        Me.Label_mm1.Name = "Label_mm1"
        Me.Label_mm1.Size = New System.Drawing.Size(26, 13)
        Me.Label_mm1.TabIndex = 22
        Me.Label_mm1.Text = "mm²"
        '
        'Label_mm2
        '
        Me.Label_mm2.AutoSize = True
        Me.Label_mm2.Location = New System.Drawing.Point(478, 36)
        Me.Label_mm2.Name = "Label_mm2"
        Me.Label_mm2.Size = New System.Drawing.Size(26, 13)
        Me.Label_mm2.TabIndex = 23
        Me.Label_mm2.Text = "mm²"
        '
        'Label_mm3
        '
        Me.Label_mm3.AutoSize = True
        Me.Label_mm3.Location = New System.Drawing.Point(478, 62)
        Me.Label_mm3.Name = "Label_mm3"
        Me.Label_mm3.Size = New System.Drawing.Size(26, 13)
        Me.Label_mm3.TabIndex = 24
        Me.Label_mm3.Text = "mm²"
        '
        'Label_area1
        '
        Me.Label_area1.AutoSize = True
        Me.Label_area1.Location = New System.Drawing.Point(364, 10)
        Me.Label_area1.Name = "Label_area1"
        Me.Label_area1.Size = New System.Drawing.Size(38, 13)
        Me.Label_area1.TabIndex = 25
        Me.Label_area1.Text = "Area 1"
        '
        'Label__area2
        '
        Me.Label__area2.AutoSize = True
        Me.Label__area2.Location = New System.Drawing.Point(364, 36)
        Me.Label__area2.Name = "Label__area2"
        Me.Label__area2.Size = New System.Drawing.Size(38, 13)
        Me.Label__area2.TabIndex = 26
        Me.Label__area2.Text = "Area 2"
        '
        'Label__area3
        '
        Me.Label__area3.AutoSize = True
        Me.Label__area3.Location = New System.Drawing.Point(364, 62)
        Me.Label__area3.Name = "Label__area3"
        Me.Label__area3.Size = New System.Drawing.Size(38, 13)
        Me.Label__area3.TabIndex = 27
        Me.Label__area3.Text = "Area 3"
        '
        'Label__area4
        '
        Me.Label__area4.AutoSize = True
        Me.Label__area4.Location = New System.Drawing.Point(351, 100)
        Me.Label__area4.Name = "Label__area4"
        Me.Label__area4.Size = New System.Drawing.Size(48, 13)
        Me.Label__area4.TabIndex = 28
        Me.Label__area4.Text = "Area Tot"
        '
        'Label_mm4
        '
        Me.Label_mm4.AutoSize = True
        Me.Label_mm4.Location = New System.Drawing.Point(475, 100)
        Me.Label_mm4.Name = "Label_mm4"
        Me.Label_mm4.Size = New System.Drawing.Size(26, 13)
        Me.Label_mm4.TabIndex = 30
        Me.Label_mm4.Text = "mm²"
        '
        'TextBox_atot
        '
        Me.TextBox_atot.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_atot.Enabled = False
        Me.TextBox_atot.Location = New System.Drawing.Point(405, 97)
        Me.TextBox_atot.Name = "TextBox_atot"
        Me.TextBox_atot.Size = New System.Drawing.Size(64, 20)
        Me.TextBox_atot.TabIndex = 29
        Me.TextBox_atot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label_quantitativi_armatura
        '
        Me.label_quantitativi_armatura.BackColor = System.Drawing.Color.DarkGray
        Me.label_quantitativi_armatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_quantitativi_armatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_quantitativi_armatura.ForeColor = System.Drawing.Color.Black
        Me.label_quantitativi_armatura.Location = New System.Drawing.Point(3, 3)
        Me.label_quantitativi_armatura.Name = "label_quantitativi_armatura"
        Me.label_quantitativi_armatura.Size = New System.Drawing.Size(511, 25)
        Me.label_quantitativi_armatura.TabIndex = 32
        Me.label_quantitativi_armatura.Text = "Quantitativi di Armatura"
        Me.label_quantitativi_armatura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_percentuali_armatura
        '
        Me.label_percentuali_armatura.BackColor = System.Drawing.Color.DarkGray
        Me.label_percentuali_armatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_percentuali_armatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_percentuali_armatura.ForeColor = System.Drawing.Color.Black
        Me.label_percentuali_armatura.Location = New System.Drawing.Point(3, 160)
        Me.label_percentuali_armatura.Name = "label_percentuali_armatura"
        Me.label_percentuali_armatura.Size = New System.Drawing.Size(511, 25)
        Me.label_percentuali_armatura.TabIndex = 33
        Me.label_percentuali_armatura.Text = "Percentuali Geometriche di Armatura"
        Me.label_percentuali_armatura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Ail1
        '
        Me.Button_Ail1.Location = New System.Drawing.Point(178, 95)
        Me.Button_Ail1.Name = "Button_Ail1"
        Me.Button_Ail1.Size = New System.Drawing.Size(68, 23)
        Me.Button_Ail1.TabIndex = 34
        Me.Button_Ail1.Text = "Inferiore"
        Me.Button_Ail1.UseVisualStyleBackColor = True
        '
        'Button_Asl1
        '
        Me.Button_Asl1.Location = New System.Drawing.Point(104, 95)
        Me.Button_Asl1.Name = "Button_Asl1"
        Me.Button_Asl1.Size = New System.Drawing.Size(68, 23)
        Me.Button_Asl1.TabIndex = 35
        Me.Button_Asl1.Text = "Superiore"
        Me.Button_Asl1.UseVisualStyleBackColor = True
        '
        'Button_close1
        '
        Me.Button_close1.Location = New System.Drawing.Point(252, 95)
        Me.Button_close1.Name = "Button_close1"
        Me.Button_close1.Size = New System.Drawing.Size(21, 23)
        Me.Button_close1.TabIndex = 36
        Me.Button_close1.Text = "X"
        Me.Button_close1.UseVisualStyleBackColor = True
        '
        'Label_percentuale1
        '
        Me.Label_percentuale1.AutoSize = True
        Me.Label_percentuale1.Location = New System.Drawing.Point(8, 10)
        Me.Label_percentuale1.Name = "Label_percentuale1"
        Me.Label_percentuale1.Size = New System.Drawing.Size(64, 13)
        Me.Label_percentuale1.TabIndex = 37
        Me.Label_percentuale1.Text = "Percentuale"
        '
        'TextBox_percentuale
        '
        Me.TextBox_percentuale.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_percentuale.Location = New System.Drawing.Point(78, 7)
        Me.TextBox_percentuale.Name = "TextBox_percentuale"
        Me.TextBox_percentuale.Size = New System.Drawing.Size(64, 20)
        Me.TextBox_percentuale.TabIndex = 38
        Me.TextBox_percentuale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_percentuale2
        '
        Me.Label_percentuale2.AutoSize = True
        Me.Label_percentuale2.Location = New System.Drawing.Point(148, 10)
        Me.Label_percentuale2.Name = "Label_percentuale2"
        Me.Label_percentuale2.Size = New System.Drawing.Size(15, 13)
        Me.Label_percentuale2.TabIndex = 39
        Me.Label_percentuale2.Text = "%"
        '
        'Label_mm5
        '
        Me.Label_mm5.AutoSize = True
        Me.Label_mm5.Location = New System.Drawing.Point(322, 10)
        Me.Label_mm5.Name = "Label_mm5"
        Me.Label_mm5.Size = New System.Drawing.Size(26, 13)
        Me.Label_mm5.TabIndex = 45
        Me.Label_mm5.Text = "mm²"
        '
        'TextBox_a_percentuale
        '
        Me.TextBox_a_percentuale.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_a_percentuale.Enabled = False
        Me.TextBox_a_percentuale.Location = New System.Drawing.Point(252, 7)
        Me.TextBox_a_percentuale.Name = "TextBox_a_percentuale"
        Me.TextBox_a_percentuale.Size = New System.Drawing.Size(64, 20)
        Me.TextBox_a_percentuale.TabIndex = 44
        Me.TextBox_a_percentuale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label__area5
        '
        Me.Label__area5.AutoSize = True
        Me.Label__area5.Location = New System.Drawing.Point(217, 10)
        Me.Label__area5.Name = "Label__area5"
        Me.Label__area5.Size = New System.Drawing.Size(29, 13)
        Me.Label__area5.TabIndex = 43
        Me.Label__area5.Text = "Area"
        '
        'Label_ia1
        '
        Me.Label_ia1.AutoSize = True
        Me.Label_ia1.Location = New System.Drawing.Point(8, 100)
        Me.Label_ia1.Name = "Label_ia1"
        Me.Label_ia1.Size = New System.Drawing.Size(90, 13)
        Me.Label_ia1.TabIndex = 46
        Me.Label_ia1.Text = "Inserisci Armatura"
        '
        'Label_ia2
        '
        Me.Label_ia2.AutoSize = True
        Me.Label_ia2.Location = New System.Drawing.Point(8, 37)
        Me.Label_ia2.Name = "Label_ia2"
        Me.Label_ia2.Size = New System.Drawing.Size(90, 13)
        Me.Label_ia2.TabIndex = 51
        Me.Label_ia2.Text = "Inserisci Armatura"
        '
        'Button_close2
        '
        Me.Button_close2.Location = New System.Drawing.Point(252, 32)
        Me.Button_close2.Name = "Button_close2"
        Me.Button_close2.Size = New System.Drawing.Size(21, 23)
        Me.Button_close2.TabIndex = 50
        Me.Button_close2.Text = "X"
        Me.Button_close2.UseVisualStyleBackColor = True
        '
        'Button_Asl2
        '
        Me.Button_Asl2.Location = New System.Drawing.Point(104, 32)
        Me.Button_Asl2.Name = "Button_Asl2"
        Me.Button_Asl2.Size = New System.Drawing.Size(68, 23)
        Me.Button_Asl2.TabIndex = 49
        Me.Button_Asl2.Text = "Superiore"
        Me.Button_Asl2.UseVisualStyleBackColor = True
        '
        'Button_Ail2
        '
        Me.Button_Ail2.Location = New System.Drawing.Point(178, 32)
        Me.Button_Ail2.Name = "Button_Ail2"
        Me.Button_Ail2.Size = New System.Drawing.Size(68, 23)
        Me.Button_Ail2.TabIndex = 48
        Me.Button_Ail2.Text = "Inferiore"
        Me.Button_Ail2.UseVisualStyleBackColor = True
        '
        'Label_ins_man
        '
        Me.Label_ins_man.BackColor = System.Drawing.Color.DarkGray
        Me.Label_ins_man.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ins_man.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ins_man.ForeColor = System.Drawing.Color.Black
        Me.Label_ins_man.Location = New System.Drawing.Point(3, 253)
        Me.Label_ins_man.Name = "Label_ins_man"
        Me.Label_ins_man.Size = New System.Drawing.Size(511, 25)
        Me.Label_ins_man.TabIndex = 52
        Me.Label_ins_man.Text = "Personalizzazione Posizione Armature"
        Me.Label_ins_man.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_ins_man.Visible = False
        '
        'CheckBox_ins_arm
        '
        Me.CheckBox_ins_arm.AutoSize = True
        Me.CheckBox_ins_arm.Location = New System.Drawing.Point(12, 281)
        Me.CheckBox_ins_arm.Name = "CheckBox_ins_arm"
        Me.CheckBox_ins_arm.Size = New System.Drawing.Size(313, 17)
        Me.CheckBox_ins_arm.TabIndex = 53
        Me.CheckBox_ins_arm.Text = "Inserimento manuale [Disponibile solo per sezioni rettangolari]"
        Me.CheckBox_ins_arm.UseVisualStyleBackColor = True
        Me.CheckBox_ins_arm.Visible = False
        '
        'RadioButton_quantità
        '
        Me.RadioButton_quantità.AutoSize = True
        Me.RadioButton_quantità.Checked = True
        Me.RadioButton_quantità.Location = New System.Drawing.Point(11, 10)
        Me.RadioButton_quantità.Name = "RadioButton_quantità"
        Me.RadioButton_quantità.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton_quantità.TabIndex = 54
        Me.RadioButton_quantità.TabStop = True
        Me.RadioButton_quantità.Text = "Per quantità"
        Me.RadioButton_quantità.UseVisualStyleBackColor = True
        '
        'RadioButton_coordinate
        '
        Me.RadioButton_coordinate.AutoSize = True
        Me.RadioButton_coordinate.Location = New System.Drawing.Point(107, 10)
        Me.RadioButton_coordinate.Name = "RadioButton_coordinate"
        Me.RadioButton_coordinate.Size = New System.Drawing.Size(94, 17)
        Me.RadioButton_coordinate.TabIndex = 55
        Me.RadioButton_coordinate.Text = "Per coordinate"
        Me.RadioButton_coordinate.UseVisualStyleBackColor = True
        '
        'Panel_percentuale
        '
        Me.Panel_percentuale.BackColor = System.Drawing.Color.LightGray
        Me.Panel_percentuale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_percentuale.Controls.Add(Me.Label_percentuale1)
        Me.Panel_percentuale.Controls.Add(Me.TextBox_percentuale)
        Me.Panel_percentuale.Controls.Add(Me.Label_percentuale2)
        Me.Panel_percentuale.Controls.Add(Me.Label__area5)
        Me.Panel_percentuale.Controls.Add(Me.TextBox_a_percentuale)
        Me.Panel_percentuale.Controls.Add(Me.Label_ia2)
        Me.Panel_percentuale.Controls.Add(Me.Label_mm5)
        Me.Panel_percentuale.Controls.Add(Me.Button_close2)
        Me.Panel_percentuale.Controls.Add(Me.Button_Ail2)
        Me.Panel_percentuale.Controls.Add(Me.Button_Asl2)
        Me.Panel_percentuale.Location = New System.Drawing.Point(3, 188)
        Me.Panel_percentuale.Name = "Panel_percentuale"
        Me.Panel_percentuale.Size = New System.Drawing.Size(511, 62)
        Me.Panel_percentuale.TabIndex = 56
        '
        'Panel_quantitativi
        '
        Me.Panel_quantitativi.BackColor = System.Drawing.Color.LightGray
        Me.Panel_quantitativi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_quantitativi.Controls.Add(Me.Label_barra1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_q1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_tipo1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_fi1)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_q1)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_t1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_ia1)
        Me.Panel_quantitativi.Controls.Add(Me.Button_close1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_q2)
        Me.Panel_quantitativi.Controls.Add(Me.Button_Asl1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_tipo2)
        Me.Panel_quantitativi.Controls.Add(Me.Button_Ail1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_fi2)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_q2)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_t2)
        Me.Panel_quantitativi.Controls.Add(Me.Label_mm4)
        Me.Panel_quantitativi.Controls.Add(Me.Label_q3)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_atot)
        Me.Panel_quantitativi.Controls.Add(Me.Label_tipo3)
        Me.Panel_quantitativi.Controls.Add(Me.Label__area4)
        Me.Panel_quantitativi.Controls.Add(Me.Label_fi3)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_q3)
        Me.Panel_quantitativi.Controls.Add(Me.Label__area3)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_t3)
        Me.Panel_quantitativi.Controls.Add(Me.Label__area2)
        Me.Panel_quantitativi.Controls.Add(Me.Label_barra2)
        Me.Panel_quantitativi.Controls.Add(Me.Label_area1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_barra3)
        Me.Panel_quantitativi.Controls.Add(Me.Label_mm3)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_a1)
        Me.Panel_quantitativi.Controls.Add(Me.Label_mm2)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_a2)
        Me.Panel_quantitativi.Controls.Add(Me.Label_mm1)
        Me.Panel_quantitativi.Controls.Add(Me.TextBox_a3)
        Me.Panel_quantitativi.Controls.Add(Me.ShapeContainer1)
        Me.Panel_quantitativi.Location = New System.Drawing.Point(3, 31)
        Me.Panel_quantitativi.Name = "Panel_quantitativi"
        Me.Panel_quantitativi.Size = New System.Drawing.Size(511, 126)
        Me.Panel_quantitativi.TabIndex = 52
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape_quant})
        Me.ShapeContainer1.Size = New System.Drawing.Size(509, 124)
        Me.ShapeContainer1.TabIndex = 47
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape_quant
        '
        Me.LineShape_quant.Name = "LineShape_quant"
        Me.LineShape_quant.X1 = 6
        Me.LineShape_quant.X2 = 503
        Me.LineShape_quant.Y1 = 88
        Me.LineShape_quant.Y2 = 88
        '
        'Panel_peronalizzazione
        '
        Me.Panel_peronalizzazione.BackColor = System.Drawing.Color.LightGray
        Me.Panel_peronalizzazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_peronalizzazione.Controls.Add(Me.Panel_per_quantita)
        Me.Panel_peronalizzazione.Controls.Add(Me.Panel_per_coordinate)
        Me.Panel_peronalizzazione.Controls.Add(Me.Label2)
        Me.Panel_peronalizzazione.Controls.Add(Me.Button_aggiorna)
        Me.Panel_peronalizzazione.Controls.Add(Me.RadioButton_coordinate)
        Me.Panel_peronalizzazione.Controls.Add(Me.RadioButton_quantità)
        Me.Panel_peronalizzazione.Location = New System.Drawing.Point(3, 304)
        Me.Panel_peronalizzazione.Name = "Panel_peronalizzazione"
        Me.Panel_peronalizzazione.Size = New System.Drawing.Size(511, 207)
        Me.Panel_peronalizzazione.TabIndex = 57
        Me.Panel_peronalizzazione.Visible = False
        '
        'Panel_per_quantita
        '
        Me.Panel_per_quantita.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_per_quantita.BackColor = System.Drawing.Color.LightGray
        Me.Panel_per_quantita.Controls.Add(Me.Label1)
        Me.Panel_per_quantita.Controls.Add(Me.PictureBox_arm_q)
        Me.Panel_per_quantita.Controls.Add(Me.Label_inf)
        Me.Panel_per_quantita.Controls.Add(Me.Label_med)
        Me.Panel_per_quantita.Controls.Add(Me.Label_sup)
        Me.Panel_per_quantita.Controls.Add(Me.TextBox_inf)
        Me.Panel_per_quantita.Controls.Add(Me.TextBox_med)
        Me.Panel_per_quantita.Controls.Add(Me.TextBox_sup)
        Me.Panel_per_quantita.Location = New System.Drawing.Point(3, 37)
        Me.Panel_per_quantita.Name = "Panel_per_quantita"
        Me.Panel_per_quantita.Size = New System.Drawing.Size(506, 165)
        Me.Panel_per_quantita.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 26)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Nel riquadro della sezione inserire" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "i diametri in mm"
        '
        'PictureBox_arm_q
        '
        Me.PictureBox_arm_q.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_arm_q.BackColor = System.Drawing.SystemColors.Window
        Me.PictureBox_arm_q.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_arm_q.Location = New System.Drawing.Point(239, 7)
        Me.PictureBox_arm_q.Name = "PictureBox_arm_q"
        Me.PictureBox_arm_q.Size = New System.Drawing.Size(262, 155)
        Me.PictureBox_arm_q.TabIndex = 6
        Me.PictureBox_arm_q.TabStop = False
        '
        'Label_inf
        '
        Me.Label_inf.AutoSize = True
        Me.Label_inf.Location = New System.Drawing.Point(58, 62)
        Me.Label_inf.Name = "Label_inf"
        Me.Label_inf.Size = New System.Drawing.Size(83, 13)
        Me.Label_inf.TabIndex = 5
        Me.Label_inf.Text = "N° Barre inferiori"
        '
        'Label_med
        '
        Me.Label_med.AutoSize = True
        Me.Label_med.Location = New System.Drawing.Point(58, 36)
        Me.Label_med.Name = "Label_med"
        Me.Label_med.Size = New System.Drawing.Size(114, 13)
        Me.Label_med.TabIndex = 4
        Me.Label_med.Text = "N° Reggistaffe per lato"
        '
        'Label_sup
        '
        Me.Label_sup.AutoSize = True
        Me.Label_sup.Location = New System.Drawing.Point(58, 10)
        Me.Label_sup.Name = "Label_sup"
        Me.Label_sup.Size = New System.Drawing.Size(89, 13)
        Me.Label_sup.TabIndex = 3
        Me.Label_sup.Text = "N° Barre superiori"
        '
        'TextBox_inf
        '
        Me.TextBox_inf.Location = New System.Drawing.Point(9, 59)
        Me.TextBox_inf.Name = "TextBox_inf"
        Me.TextBox_inf.Size = New System.Drawing.Size(43, 20)
        Me.TextBox_inf.TabIndex = 2
        '
        'TextBox_med
        '
        Me.TextBox_med.Location = New System.Drawing.Point(9, 33)
        Me.TextBox_med.Name = "TextBox_med"
        Me.TextBox_med.Size = New System.Drawing.Size(43, 20)
        Me.TextBox_med.TabIndex = 1
        '
        'TextBox_sup
        '
        Me.TextBox_sup.Location = New System.Drawing.Point(9, 7)
        Me.TextBox_sup.Name = "TextBox_sup"
        Me.TextBox_sup.Size = New System.Drawing.Size(43, 20)
        Me.TextBox_sup.TabIndex = 0
        '
        'Panel_per_coordinate
        '
        Me.Panel_per_coordinate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_per_coordinate.BackColor = System.Drawing.Color.LightGray
        Me.Panel_per_coordinate.Controls.Add(Me.Label3)
        Me.Panel_per_coordinate.Controls.Add(Me.RadioButton_a_c)
        Me.Panel_per_coordinate.Controls.Add(Me.RadioButton_d_c)
        Me.Panel_per_coordinate.Controls.Add(Me.DataGridView_armature)
        Me.Panel_per_coordinate.Controls.Add(Me.Label_barre)
        Me.Panel_per_coordinate.Controls.Add(Me.TextBox_n_barre)
        Me.Panel_per_coordinate.Controls.Add(Me.PictureBox_arm_c)
        Me.Panel_per_coordinate.Location = New System.Drawing.Point(3, 37)
        Me.Panel_per_coordinate.Name = "Panel_per_coordinate"
        Me.Panel_per_coordinate.Size = New System.Drawing.Size(506, 165)
        Me.Panel_per_coordinate.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(130, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 38)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Sistema di riferimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con origine nello spigolo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sinistro della sezione"
        '
        'RadioButton_a_c
        '
        Me.RadioButton_a_c.AutoSize = True
        Me.RadioButton_a_c.Location = New System.Drawing.Point(75, 32)
        Me.RadioButton_a_c.Name = "RadioButton_a_c"
        Me.RadioButton_a_c.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton_a_c.TabIndex = 63
        Me.RadioButton_a_c.Text = "Area"
        Me.RadioButton_a_c.UseVisualStyleBackColor = True
        '
        'RadioButton_d_c
        '
        Me.RadioButton_d_c.AutoSize = True
        Me.RadioButton_d_c.Checked = True
        Me.RadioButton_d_c.Location = New System.Drawing.Point(9, 32)
        Me.RadioButton_d_c.Name = "RadioButton_d_c"
        Me.RadioButton_d_c.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton_d_c.TabIndex = 62
        Me.RadioButton_d_c.TabStop = True
        Me.RadioButton_d_c.Text = "Diametro"
        Me.RadioButton_d_c.UseVisualStyleBackColor = True
        '
        'DataGridView_armature
        '
        Me.DataGridView_armature.AllowUserToAddRows = False
        Me.DataGridView_armature.AllowUserToDeleteRows = False
        Me.DataGridView_armature.AllowUserToResizeColumns = False
        Me.DataGridView_armature.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_armature.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_armature.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_armature.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_armature.Location = New System.Drawing.Point(8, 55)
        Me.DataGridView_armature.Name = "DataGridView_armature"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_armature.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView_armature.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_armature.Size = New System.Drawing.Size(225, 169)
        Me.DataGridView_armature.TabIndex = 61
        '
        'Label_barre
        '
        Me.Label_barre.AutoSize = True
        Me.Label_barre.Location = New System.Drawing.Point(58, 10)
        Me.Label_barre.Name = "Label_barre"
        Me.Label_barre.Size = New System.Drawing.Size(47, 13)
        Me.Label_barre.TabIndex = 48
        Me.Label_barre.Text = "N° Barre"
        '
        'TextBox_n_barre
        '
        Me.TextBox_n_barre.Location = New System.Drawing.Point(9, 7)
        Me.TextBox_n_barre.Name = "TextBox_n_barre"
        Me.TextBox_n_barre.Size = New System.Drawing.Size(43, 20)
        Me.TextBox_n_barre.TabIndex = 60
        '
        'PictureBox_arm_c
        '
        Me.PictureBox_arm_c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_arm_c.BackColor = System.Drawing.SystemColors.Window
        Me.PictureBox_arm_c.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_arm_c.Location = New System.Drawing.Point(239, 7)
        Me.PictureBox_arm_c.Name = "PictureBox_arm_c"
        Me.PictureBox_arm_c.Size = New System.Drawing.Size(262, 155)
        Me.PictureBox_arm_c.TabIndex = 6
        Me.PictureBox_arm_c.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(330, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 26)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Clicca su ""Aggiorna"" per importare" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " i dati nella fin" & _
            "estra principale"
        '
        'Button_aggiorna
        '
        Me.Button_aggiorna.Location = New System.Drawing.Point(210, 7)
        Me.Button_aggiorna.Name = "Button_aggiorna"
        Me.Button_aggiorna.Size = New System.Drawing.Size(106, 23)
        Me.Button_aggiorna.TabIndex = 7
        Me.Button_aggiorna.Text = "Aggiorna"
        Me.Button_aggiorna.UseVisualStyleBackColor = True
        '
        'Tool_Armatura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(517, 255)
        Me.Controls.Add(Me.Panel_peronalizzazione)
        Me.Controls.Add(Me.Panel_quantitativi)
        Me.Controls.Add(Me.Panel_percentuale)
        Me.Controls.Add(Me.CheckBox_ins_arm)
        Me.Controls.Add(Me.Label_ins_man)
        Me.Controls.Add(Me.label_percentuali_armatura)
        Me.Controls.Add(Me.label_quantitativi_armatura)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Tool_Armatura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aree Armature"
        Me.TopMost = True
        Me.Panel_percentuale.ResumeLayout(False)
        Me.Panel_percentuale.PerformLayout()
        Me.Panel_quantitativi.ResumeLayout(False)
        Me.Panel_quantitativi.PerformLayout()
        Me.Panel_peronalizzazione.ResumeLayout(False)
        Me.Panel_peronalizzazione.PerformLayout()
        Me.Panel_per_quantita.ResumeLayout(False)
        Me.Panel_per_quantita.PerformLayout()
        CType(Me.PictureBox_arm_q, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_per_coordinate.ResumeLayout(False)
        Me.Panel_per_coordinate.PerformLayout()
        CType(Me.DataGridView_armature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_arm_c, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_q1 As System.Windows.Forms.Label
    Friend WithEvents Label_tipo1 As System.Windows.Forms.Label
    Friend WithEvents Label_fi1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_q1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_t1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_t2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_q2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_fi2 As System.Windows.Forms.Label
    Friend WithEvents Label_tipo2 As System.Windows.Forms.Label
    Friend WithEvents Label_q2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_t3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_q3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_fi3 As System.Windows.Forms.Label
    Friend WithEvents Label_tipo3 As System.Windows.Forms.Label
    Friend WithEvents Label_q3 As System.Windows.Forms.Label
    Friend WithEvents Label_barra1 As System.Windows.Forms.Label
    Friend WithEvents Label_barra2 As System.Windows.Forms.Label
    Friend WithEvents Label_barra3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_a3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_a2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_a1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_mm1 As System.Windows.Forms.Label
    Friend WithEvents Label_mm2 As System.Windows.Forms.Label
    Friend WithEvents Label_mm3 As System.Windows.Forms.Label
    Friend WithEvents Label_area1 As System.Windows.Forms.Label
    Friend WithEvents Label__area2 As System.Windows.Forms.Label
    Friend WithEvents Label__area3 As System.Windows.Forms.Label
    Friend WithEvents Label__area4 As System.Windows.Forms.Label
    Friend WithEvents Label_mm4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_atot As System.Windows.Forms.TextBox
    Friend WithEvents label_quantitativi_armatura As System.Windows.Forms.Label
    Friend WithEvents label_percentuali_armatura As System.Windows.Forms.Label
    Friend WithEvents Button_Ail1 As System.Windows.Forms.Button
    Friend WithEvents Button_Asl1 As System.Windows.Forms.Button
    Friend WithEvents Button_close1 As System.Windows.Forms.Button
    Friend WithEvents Label_percentuale1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_percentuale As System.Windows.Forms.TextBox
    Friend WithEvents Label_percentuale2 As System.Windows.Forms.Label
    Friend WithEvents Label_mm5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_a_percentuale As System.Windows.Forms.TextBox
    Friend WithEvents Label__area5 As System.Windows.Forms.Label
    Friend WithEvents Label_ia1 As System.Windows.Forms.Label
    Friend WithEvents Label_ia2 As System.Windows.Forms.Label
    Friend WithEvents Button_close2 As System.Windows.Forms.Button
    Friend WithEvents Button_Asl2 As System.Windows.Forms.Button
    Friend WithEvents Button_Ail2 As System.Windows.Forms.Button
    Friend WithEvents Label_ins_man As System.Windows.Forms.Label
    Friend WithEvents CheckBox_ins_arm As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton_quantità As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_coordinate As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_percentuale As System.Windows.Forms.Panel
    Friend WithEvents Panel_quantitativi As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape_quant As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel_peronalizzazione As System.Windows.Forms.Panel
    Friend WithEvents Panel_per_quantita As System.Windows.Forms.Panel
    Friend WithEvents Label_inf As System.Windows.Forms.Label
    Friend WithEvents Label_med As System.Windows.Forms.Label
    Friend WithEvents Label_sup As System.Windows.Forms.Label
    Friend WithEvents TextBox_inf As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_med As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_sup As System.Windows.Forms.TextBox
    Friend WithEvents Button_aggiorna As System.Windows.Forms.Button
    Friend WithEvents PictureBox_arm_q As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_per_coordinate As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_arm_c As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_a_c As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_d_c As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridView_armature As System.Windows.Forms.DataGridView
    Friend WithEvents Label_barre As System.Windows.Forms.Label
    Friend WithEvents TextBox_n_barre As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
