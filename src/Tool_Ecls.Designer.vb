<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tool_Ecls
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tool_Ecls))
        Me.Label_Ecls = New System.Windows.Forms.Label()
        Me.Panel_E = New System.Windows.Forms.Panel()
        Me.Panel_Moduli = New System.Windows.Forms.Panel()
        Me.Label_Entc_1 = New System.Windows.Forms.Label()
        Me.TextBox_Emod1 = New System.Windows.Forms.TextBox()
        Me.Label__E1 = New System.Windows.Forms.Label()
        Me.Label_Entc_2 = New System.Windows.Forms.Label()
        Me.Label_Emod1_1 = New System.Windows.Forms.Label()
        Me.Label_Emod2_1 = New System.Windows.Forms.Label()
        Me.Label_Emod3_1 = New System.Windows.Forms.Label()
        Me.Label_Emod4_1 = New System.Windows.Forms.Label()
        Me.TextBox_E4 = New System.Windows.Forms.TextBox()
        Me.TextBox_E3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Emod2 = New System.Windows.Forms.TextBox()
        Me.TextBox_E2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Emod3 = New System.Windows.Forms.TextBox()
        Me.TextBox_E1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Emod4 = New System.Windows.Forms.TextBox()
        Me.TextBox_Entc = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label_Emod1_2 = New System.Windows.Forms.Label()
        Me.Label_Emod2_2 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label_Emod3_2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label_Emod4_2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label__E2 = New System.Windows.Forms.Label()
        Me.Label__E3 = New System.Windows.Forms.Label()
        Me.Label__E4 = New System.Windows.Forms.Label()
        Me.TextBox_Emod5 = New System.Windows.Forms.TextBox()
        Me.TextBox_E5 = New System.Windows.Forms.TextBox()
        Me.Label_Emod5_1 = New System.Windows.Forms.Label()
        Me.Label__E5 = New System.Windows.Forms.Label()
        Me.Label_Emod5_2 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CheckBox_ecu = New System.Windows.Forms.CheckBox()
        Me.TextBox_ecu = New System.Windows.Forms.TextBox()
        Me.Label_ecu = New System.Windows.Forms.Label()
        Me.TextBox_ec0 = New System.Windows.Forms.TextBox()
        Me.Label_eco = New System.Windows.Forms.Label()
        Me.ComboBox_Approccio = New System.Windows.Forms.ComboBox()
        Me.Label_Approccio = New System.Windows.Forms.Label()
        Me.TextBox_k = New System.Windows.Forms.TextBox()
        Me.Label_k = New System.Windows.Forms.Label()
        Me.TextBox_fcm = New System.Windows.Forms.TextBox()
        Me.Label_fcm = New System.Windows.Forms.Label()
        Me.TextBox_fck = New System.Windows.Forms.TextBox()
        Me.Label_fck = New System.Windows.Forms.Label()
        Me.TextBox_fcd = New System.Windows.Forms.TextBox()
        Me.Label_fcd = New System.Windows.Forms.Label()
        Me.CheckBox_ec0 = New System.Windows.Forms.CheckBox()
        Me.GroupBox_pm = New System.Windows.Forms.GroupBox()
        Me.Button_pm = New System.Windows.Forms.Button()
        Me.Panel_E.SuspendLayout()
        Me.Panel_Moduli.SuspendLayout()
        Me.GroupBox_pm.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Ecls
        '
        Me.Label_Ecls.BackColor = System.Drawing.Color.DarkGray
        Me.Label_Ecls.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Ecls.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Ecls.ForeColor = System.Drawing.Color.Black
        Me.Label_Ecls.Location = New System.Drawing.Point(3, 3)
        Me.Label_Ecls.Name = "Label_Ecls"
        Me.Label_Ecls.Size = New System.Drawing.Size(580, 25)
        Me.Label_Ecls.TabIndex = 33
        Me.Label_Ecls.Text = "Modulo Elastico Calcestruzzo"
        Me.Label_Ecls.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_E
        '
        Me.Panel_E.BackColor = System.Drawing.Color.LightGray
        Me.Panel_E.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_E.Controls.Add(Me.Panel_Moduli)
        Me.Panel_E.Controls.Add(Me.TextBox_Emod5)
        Me.Panel_E.Controls.Add(Me.TextBox_E5)
        Me.Panel_E.Controls.Add(Me.Label_Emod5_1)
        Me.Panel_E.Controls.Add(Me.Label__E5)
        Me.Panel_E.Controls.Add(Me.Label_Emod5_2)
        Me.Panel_E.Controls.Add(Me.Button5)
        Me.Panel_E.Location = New System.Drawing.Point(3, 31)
        Me.Panel_E.Name = "Panel_E"
        Me.Panel_E.Size = New System.Drawing.Size(580, 251)
        Me.Panel_E.TabIndex = 57
        '
        'Panel_Moduli
        '
        Me.Panel_Moduli.BackColor = System.Drawing.Color.LightGray
        Me.Panel_Moduli.Controls.Add(Me.Label_Entc_1)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_Emod1)
        Me.Panel_Moduli.Controls.Add(Me.Label__E1)
        Me.Panel_Moduli.Controls.Add(Me.Label_Entc_2)
        Me.Panel_Moduli.Controls.Add(Me.Label_Emod1_1)
        Me.Panel_Moduli.Controls.Add(Me.Label_Emod2_1)
        Me.Panel_Moduli.Controls.Add(Me.Label_Emod3_1)
        Me.Panel_Moduli.Controls.Add(Me.Label_Emod4_1)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_E4)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_E3)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_Emod2)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_E2)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_Emod3)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_E1)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_Emod4)
        Me.Panel_Moduli.Controls.Add(Me.TextBox_Entc)
        Me.Panel_Moduli.Controls.Add(Me.Button6)
        Me.Panel_Moduli.Controls.Add(Me.Label_Emod1_2)
        Me.Panel_Moduli.Controls.Add(Me.Label_Emod2_2)
        Me.Panel_Moduli.Controls.Add(Me.Button4)
        Me.Panel_Moduli.Controls.Add(Me.Label_Emod3_2)
        Me.Panel_Moduli.Controls.Add(Me.Button3)
        Me.Panel_Moduli.Controls.Add(Me.Label_Emod4_2)
        Me.Panel_Moduli.Controls.Add(Me.Button2)
        Me.Panel_Moduli.Controls.Add(Me.Button1)
        Me.Panel_Moduli.Controls.Add(Me.Label__E2)
        Me.Panel_Moduli.Controls.Add(Me.Label__E3)
        Me.Panel_Moduli.Controls.Add(Me.Label__E4)
        Me.Panel_Moduli.Location = New System.Drawing.Point(3, 86)
        Me.Panel_Moduli.Name = "Panel_Moduli"
        Me.Panel_Moduli.Size = New System.Drawing.Size(572, 136)
        Me.Panel_Moduli.TabIndex = 83
        '
        'Label_Entc_1
        '
        Me.Label_Entc_1.AutoSize = True
        Me.Label_Entc_1.Location = New System.Drawing.Point(3, 11)
        Me.Label_Entc_1.Name = "Label_Entc_1"
        Me.Label_Entc_1.Size = New System.Drawing.Size(153, 13)
        Me.Label_Entc_1.TabIndex = 37
        Me.Label_Entc_1.Text = "Entc     = 22000 (fcm/10)^(0.3)"
        '
        'TextBox_Emod1
        '
        Me.TextBox_Emod1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_Emod1.Enabled = False
        Me.TextBox_Emod1.Location = New System.Drawing.Point(179, 34)
        Me.TextBox_Emod1.Name = "TextBox_Emod1"
        Me.TextBox_Emod1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Emod1.TabIndex = 44
        Me.TextBox_Emod1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label__E1
        '
        Me.Label__E1.AutoSize = True
        Me.Label__E1.Location = New System.Drawing.Point(323, 37)
        Me.Label__E1.Name = "Label__E1"
        Me.Label__E1.Size = New System.Drawing.Size(67, 13)
        Me.Label__E1.TabIndex = 43
        Me.Label__E1.Text = "Entc/Emod1"
        '
        'Label_Entc_2
        '
        Me.Label_Entc_2.AutoSize = True
        Me.Label_Entc_2.Location = New System.Drawing.Point(265, 11)
        Me.Label_Entc_2.Name = "Label_Entc_2"
        Me.Label_Entc_2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Entc_2.TabIndex = 39
        Me.Label_Entc_2.Text = "MPa"
        '
        'Label_Emod1_1
        '
        Me.Label_Emod1_1.AutoSize = True
        Me.Label_Emod1_1.Location = New System.Drawing.Point(3, 37)
        Me.Label_Emod1_1.Name = "Label_Emod1_1"
        Me.Label_Emod1_1.Size = New System.Drawing.Size(167, 13)
        Me.Label_Emod1_1.TabIndex = 46
        Me.Label_Emod1_1.Text = "Emod1 = definito nel punto iniziale"
        '
        'Label_Emod2_1
        '
        Me.Label_Emod2_1.AutoSize = True
        Me.Label_Emod2_1.Location = New System.Drawing.Point(3, 63)
        Me.Label_Emod2_1.Name = "Label_Emod2_1"
        Me.Label_Emod2_1.Size = New System.Drawing.Size(164, 13)
        Me.Label_Emod2_1.TabIndex = 47
        Me.Label_Emod2_1.Text = "Emod2 = definito tra 0.2 e 0.4 fcd"
        '
        'Label_Emod3_1
        '
        Me.Label_Emod3_1.AutoSize = True
        Me.Label_Emod3_1.Location = New System.Drawing.Point(3, 89)
        Me.Label_Emod3_1.Name = "Label_Emod3_1"
        Me.Label_Emod3_1.Size = New System.Drawing.Size(131, 13)
        Me.Label_Emod3_1.TabIndex = 48
        Me.Label_Emod3_1.Text = "Emod3 = definito a 0.4 fcd"
        '
        'Label_Emod4_1
        '
        Me.Label_Emod4_1.AutoSize = True
        Me.Label_Emod4_1.Location = New System.Drawing.Point(3, 115)
        Me.Label_Emod4_1.Name = "Label_Emod4_1"
        Me.Label_Emod4_1.Size = New System.Drawing.Size(131, 13)
        Me.Label_Emod4_1.TabIndex = 49
        Me.Label_Emod4_1.Text = "Emod4 = definito a 0.5 fcd"
        '
        'TextBox_E4
        '
        Me.TextBox_E4.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_E4.Enabled = False
        Me.TextBox_E4.Location = New System.Drawing.Point(396, 112)
        Me.TextBox_E4.Name = "TextBox_E4"
        Me.TextBox_E4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_E4.TabIndex = 73
        Me.TextBox_E4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_E3
        '
        Me.TextBox_E3.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_E3.Enabled = False
        Me.TextBox_E3.Location = New System.Drawing.Point(396, 86)
        Me.TextBox_E3.Name = "TextBox_E3"
        Me.TextBox_E3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_E3.TabIndex = 72
        Me.TextBox_E3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Emod2
        '
        Me.TextBox_Emod2.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_Emod2.Enabled = False
        Me.TextBox_Emod2.Location = New System.Drawing.Point(179, 60)
        Me.TextBox_Emod2.Name = "TextBox_Emod2"
        Me.TextBox_Emod2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Emod2.TabIndex = 51
        Me.TextBox_Emod2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_E2
        '
        Me.TextBox_E2.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_E2.Enabled = False
        Me.TextBox_E2.Location = New System.Drawing.Point(396, 60)
        Me.TextBox_E2.Name = "TextBox_E2"
        Me.TextBox_E2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_E2.TabIndex = 71
        Me.TextBox_E2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Emod3
        '
        Me.TextBox_Emod3.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_Emod3.Enabled = False
        Me.TextBox_Emod3.Location = New System.Drawing.Point(179, 86)
        Me.TextBox_Emod3.Name = "TextBox_Emod3"
        Me.TextBox_Emod3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Emod3.TabIndex = 52
        Me.TextBox_Emod3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_E1
        '
        Me.TextBox_E1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_E1.Enabled = False
        Me.TextBox_E1.Location = New System.Drawing.Point(396, 34)
        Me.TextBox_E1.Name = "TextBox_E1"
        Me.TextBox_E1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_E1.TabIndex = 70
        Me.TextBox_E1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Emod4
        '
        Me.TextBox_Emod4.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_Emod4.Enabled = False
        Me.TextBox_Emod4.Location = New System.Drawing.Point(179, 112)
        Me.TextBox_Emod4.Name = "TextBox_Emod4"
        Me.TextBox_Emod4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Emod4.TabIndex = 53
        Me.TextBox_Emod4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Entc
        '
        Me.TextBox_Entc.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_Entc.Enabled = False
        Me.TextBox_Entc.Location = New System.Drawing.Point(179, 8)
        Me.TextBox_Entc.Name = "TextBox_Entc"
        Me.TextBox_Entc.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Entc.TabIndex = 54
        Me.TextBox_Entc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(493, 7)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 20)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "Inserisci"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Label_Emod1_2
        '
        Me.Label_Emod1_2.AutoSize = True
        Me.Label_Emod1_2.Location = New System.Drawing.Point(265, 37)
        Me.Label_Emod1_2.Name = "Label_Emod1_2"
        Me.Label_Emod1_2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Emod1_2.TabIndex = 55
        Me.Label_Emod1_2.Text = "MPa"
        '
        'Label_Emod2_2
        '
        Me.Label_Emod2_2.AutoSize = True
        Me.Label_Emod2_2.Location = New System.Drawing.Point(265, 63)
        Me.Label_Emod2_2.Name = "Label_Emod2_2"
        Me.Label_Emod2_2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Emod2_2.TabIndex = 56
        Me.Label_Emod2_2.Text = "MPa"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(493, 111)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 20)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Inserisci"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Label_Emod3_2
        '
        Me.Label_Emod3_2.AutoSize = True
        Me.Label_Emod3_2.Location = New System.Drawing.Point(265, 89)
        Me.Label_Emod3_2.Name = "Label_Emod3_2"
        Me.Label_Emod3_2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Emod3_2.TabIndex = 57
        Me.Label_Emod3_2.Text = "MPa"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(493, 85)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 20)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Inserisci"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Label_Emod4_2
        '
        Me.Label_Emod4_2.AutoSize = True
        Me.Label_Emod4_2.Location = New System.Drawing.Point(265, 115)
        Me.Label_Emod4_2.Name = "Label_Emod4_2"
        Me.Label_Emod4_2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Emod4_2.TabIndex = 58
        Me.Label_Emod4_2.Text = "MPa"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(493, 59)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 20)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Inserisci"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(493, 33)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 20)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Inserisci"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label__E2
        '
        Me.Label__E2.AutoSize = True
        Me.Label__E2.Location = New System.Drawing.Point(323, 63)
        Me.Label__E2.Name = "Label__E2"
        Me.Label__E2.Size = New System.Drawing.Size(67, 13)
        Me.Label__E2.TabIndex = 60
        Me.Label__E2.Text = "Entc/Emod2"
        '
        'Label__E3
        '
        Me.Label__E3.AutoSize = True
        Me.Label__E3.Location = New System.Drawing.Point(323, 89)
        Me.Label__E3.Name = "Label__E3"
        Me.Label__E3.Size = New System.Drawing.Size(67, 13)
        Me.Label__E3.TabIndex = 61
        Me.Label__E3.Text = "Entc/Emod3"
        '
        'Label__E4
        '
        Me.Label__E4.AutoSize = True
        Me.Label__E4.Location = New System.Drawing.Point(323, 115)
        Me.Label__E4.Name = "Label__E4"
        Me.Label__E4.Size = New System.Drawing.Size(67, 13)
        Me.Label__E4.TabIndex = 62
        Me.Label__E4.Text = "Entc/Emod4"
        '
        'TextBox_Emod5
        '
        Me.TextBox_Emod5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_Emod5.Location = New System.Drawing.Point(182, 224)
        Me.TextBox_Emod5.Name = "TextBox_Emod5"
        Me.TextBox_Emod5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Emod5.TabIndex = 4
        Me.TextBox_Emod5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_E5
        '
        Me.TextBox_E5.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_E5.Enabled = False
        Me.TextBox_E5.Location = New System.Drawing.Point(399, 224)
        Me.TextBox_E5.Name = "TextBox_E5"
        Me.TextBox_E5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_E5.TabIndex = 74
        Me.TextBox_E5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Emod5_1
        '
        Me.Label_Emod5_1.AutoSize = True
        Me.Label_Emod5_1.Location = New System.Drawing.Point(6, 227)
        Me.Label_Emod5_1.Name = "Label_Emod5_1"
        Me.Label_Emod5_1.Size = New System.Drawing.Size(92, 13)
        Me.Label_Emod5_1.TabIndex = 50
        Me.Label_Emod5_1.Text = "Emod5 = manuale"
        '
        'Label__E5
        '
        Me.Label__E5.AutoSize = True
        Me.Label__E5.Location = New System.Drawing.Point(326, 227)
        Me.Label__E5.Name = "Label__E5"
        Me.Label__E5.Size = New System.Drawing.Size(67, 13)
        Me.Label__E5.TabIndex = 63
        Me.Label__E5.Text = "Entc/Emod5"
        '
        'Label_Emod5_2
        '
        Me.Label_Emod5_2.AutoSize = True
        Me.Label_Emod5_2.Location = New System.Drawing.Point(268, 227)
        Me.Label_Emod5_2.Name = "Label_Emod5_2"
        Me.Label_Emod5_2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Emod5_2.TabIndex = 59
        Me.Label_Emod5_2.Text = "MPa"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(496, 223)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 20)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "Inserisci"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'CheckBox_ecu
        '
        Me.CheckBox_ecu.AutoSize = True
        Me.CheckBox_ecu.BackColor = System.Drawing.Color.LightGray
        Me.CheckBox_ecu.Location = New System.Drawing.Point(544, 48)
        Me.CheckBox_ecu.Name = "CheckBox_ecu"
        Me.CheckBox_ecu.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_ecu.TabIndex = 89
        Me.CheckBox_ecu.UseVisualStyleBackColor = False
        '
        'TextBox_ecu
        '
        Me.TextBox_ecu.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_ecu.Enabled = False
        Me.TextBox_ecu.Location = New System.Drawing.Point(458, 45)
        Me.TextBox_ecu.Name = "TextBox_ecu"
        Me.TextBox_ecu.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_ecu.TabIndex = 87
        Me.TextBox_ecu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_ecu
        '
        Me.Label_ecu.AutoSize = True
        Me.Label_ecu.Location = New System.Drawing.Point(427, 48)
        Me.Label_ecu.Name = "Label_ecu"
        Me.Label_ecu.Size = New System.Drawing.Size(25, 13)
        Me.Label_ecu.TabIndex = 86
        Me.Label_ecu.Text = "ecu"
        '
        'TextBox_ec0
        '
        Me.TextBox_ec0.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_ec0.Enabled = False
        Me.TextBox_ec0.Location = New System.Drawing.Point(458, 19)
        Me.TextBox_ec0.Name = "TextBox_ec0"
        Me.TextBox_ec0.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_ec0.TabIndex = 85
        Me.TextBox_ec0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_eco
        '
        Me.Label_eco.AutoSize = True
        Me.Label_eco.Location = New System.Drawing.Point(427, 22)
        Me.Label_eco.Name = "Label_eco"
        Me.Label_eco.Size = New System.Drawing.Size(25, 13)
        Me.Label_eco.TabIndex = 84
        Me.Label_eco.Text = "eco"
        '
        'ComboBox_Approccio
        '
        Me.ComboBox_Approccio.Enabled = False
        Me.ComboBox_Approccio.FormattingEnabled = True
        Me.ComboBox_Approccio.Items.AddRange(New Object() {"", "A", "B", "C"})
        Me.ComboBox_Approccio.Location = New System.Drawing.Point(335, 45)
        Me.ComboBox_Approccio.Name = "ComboBox_Approccio"
        Me.ComboBox_Approccio.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox_Approccio.TabIndex = 3
        '
        'Label_Approccio
        '
        Me.Label_Approccio.AutoSize = True
        Me.Label_Approccio.Location = New System.Drawing.Point(274, 48)
        Me.Label_Approccio.Name = "Label_Approccio"
        Me.Label_Approccio.Size = New System.Drawing.Size(55, 13)
        Me.Label_Approccio.TabIndex = 81
        Me.Label_Approccio.Text = "Approccio"
        '
        'TextBox_k
        '
        Me.TextBox_k.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_k.Location = New System.Drawing.Point(335, 19)
        Me.TextBox_k.Name = "TextBox_k"
        Me.TextBox_k.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_k.TabIndex = 2
        Me.TextBox_k.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_k
        '
        Me.Label_k.AutoSize = True
        Me.Label_k.Location = New System.Drawing.Point(295, 22)
        Me.Label_k.Name = "Label_k"
        Me.Label_k.Size = New System.Drawing.Size(13, 13)
        Me.Label_k.TabIndex = 79
        Me.Label_k.Text = "k"
        '
        'TextBox_fcm
        '
        Me.TextBox_fcm.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fcm.Enabled = False
        Me.TextBox_fcm.Location = New System.Drawing.Point(179, 45)
        Me.TextBox_fcm.Name = "TextBox_fcm"
        Me.TextBox_fcm.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_fcm.TabIndex = 78
        Me.TextBox_fcm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fcm
        '
        Me.Label_fcm.AutoSize = True
        Me.Label_fcm.Location = New System.Drawing.Point(147, 48)
        Me.Label_fcm.Name = "Label_fcm"
        Me.Label_fcm.Size = New System.Drawing.Size(24, 13)
        Me.Label_fcm.TabIndex = 77
        Me.Label_fcm.Text = "fcm"
        '
        'TextBox_fck
        '
        Me.TextBox_fck.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_fck.Location = New System.Drawing.Point(44, 19)
        Me.TextBox_fck.Name = "TextBox_fck"
        Me.TextBox_fck.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_fck.TabIndex = 1
        Me.TextBox_fck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fck
        '
        Me.Label_fck.AutoSize = True
        Me.Label_fck.Location = New System.Drawing.Point(16, 22)
        Me.Label_fck.Name = "Label_fck"
        Me.Label_fck.Size = New System.Drawing.Size(22, 13)
        Me.Label_fck.TabIndex = 75
        Me.Label_fck.Text = "fck"
        '
        'TextBox_fcd
        '
        Me.TextBox_fcd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fcd.Enabled = False
        Me.TextBox_fcd.Location = New System.Drawing.Point(179, 19)
        Me.TextBox_fcd.Name = "TextBox_fcd"
        Me.TextBox_fcd.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_fcd.TabIndex = 69
        Me.TextBox_fcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fcd
        '
        Me.Label_fcd.AutoSize = True
        Me.Label_fcd.Location = New System.Drawing.Point(147, 22)
        Me.Label_fcd.Name = "Label_fcd"
        Me.Label_fcd.Size = New System.Drawing.Size(22, 13)
        Me.Label_fcd.TabIndex = 45
        Me.Label_fcd.Text = "fcd"
        '
        'CheckBox_ec0
        '
        Me.CheckBox_ec0.AutoSize = True
        Me.CheckBox_ec0.BackColor = System.Drawing.Color.LightGray
        Me.CheckBox_ec0.Location = New System.Drawing.Point(544, 22)
        Me.CheckBox_ec0.Name = "CheckBox_ec0"
        Me.CheckBox_ec0.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_ec0.TabIndex = 88
        Me.CheckBox_ec0.UseVisualStyleBackColor = False
        '
        'GroupBox_pm
        '
        Me.GroupBox_pm.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox_pm.Controls.Add(Me.Button_pm)
        Me.GroupBox_pm.Controls.Add(Me.CheckBox_ecu)
        Me.GroupBox_pm.Controls.Add(Me.CheckBox_ec0)
        Me.GroupBox_pm.Controls.Add(Me.TextBox_fck)
        Me.GroupBox_pm.Controls.Add(Me.TextBox_ecu)
        Me.GroupBox_pm.Controls.Add(Me.Label_fcd)
        Me.GroupBox_pm.Controls.Add(Me.Label_ecu)
        Me.GroupBox_pm.Controls.Add(Me.TextBox_fcd)
        Me.GroupBox_pm.Controls.Add(Me.TextBox_ec0)
        Me.GroupBox_pm.Controls.Add(Me.Label_fck)
        Me.GroupBox_pm.Controls.Add(Me.Label_eco)
        Me.GroupBox_pm.Controls.Add(Me.Label_fcm)
        Me.GroupBox_pm.Controls.Add(Me.TextBox_fcm)
        Me.GroupBox_pm.Controls.Add(Me.ComboBox_Approccio)
        Me.GroupBox_pm.Controls.Add(Me.Label_k)
        Me.GroupBox_pm.Controls.Add(Me.Label_Approccio)
        Me.GroupBox_pm.Controls.Add(Me.TextBox_k)
        Me.GroupBox_pm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_pm.Location = New System.Drawing.Point(7, 41)
        Me.GroupBox_pm.Name = "GroupBox_pm"
        Me.GroupBox_pm.Size = New System.Drawing.Size(572, 76)
        Me.GroupBox_pm.TabIndex = 90
        Me.GroupBox_pm.TabStop = False
        Me.GroupBox_pm.Text = "Parametri Meccanici"
        '
        'Button_pm
        '
        Me.Button_pm.Location = New System.Drawing.Point(44, 44)
        Me.Button_pm.Name = "Button_pm"
        Me.Button_pm.Size = New System.Drawing.Size(80, 20)
        Me.Button_pm.TabIndex = 5
        Me.Button_pm.Text = "Inserisci"
        Me.Button_pm.UseVisualStyleBackColor = True
        Me.Button_pm.Visible = False
        '
        'Tool_Ecls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 286)
        Me.Controls.Add(Me.GroupBox_pm)
        Me.Controls.Add(Me.Panel_E)
        Me.Controls.Add(Me.Label_Ecls)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Tool_Ecls"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modulo Elastico Calcestruzzo"
        Me.TopMost = True
        Me.Panel_E.ResumeLayout(False)
        Me.Panel_E.PerformLayout()
        Me.Panel_Moduli.ResumeLayout(False)
        Me.Panel_Moduli.PerformLayout()
        Me.GroupBox_pm.ResumeLayout(False)
        Me.GroupBox_pm.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_Ecls As System.Windows.Forms.Label
    Friend WithEvents Panel_E As System.Windows.Forms.Panel
    Friend WithEvents TextBox_E5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_E4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_E3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_E2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_E1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_fcd As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label__E5 As System.Windows.Forms.Label
    Friend WithEvents Label__E4 As System.Windows.Forms.Label
    Friend WithEvents Label__E3 As System.Windows.Forms.Label
    Friend WithEvents Label__E2 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod5_2 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod4_2 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod3_2 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod2_2 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod1_2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Entc As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Emod4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Emod3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Emod2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Emod5_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod4_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod3_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod2_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Emod1_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Entc_1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Emod5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Entc_2 As System.Windows.Forms.Label
    Friend WithEvents Label__E1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Emod1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_fcd As System.Windows.Forms.Label
    Friend WithEvents TextBox_fcm As System.Windows.Forms.TextBox
    Friend WithEvents Label_fcm As System.Windows.Forms.Label
    Friend WithEvents TextBox_fck As System.Windows.Forms.TextBox
    Friend WithEvents Label_fck As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Approccio As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Approccio As System.Windows.Forms.Label
    Friend WithEvents TextBox_k As System.Windows.Forms.TextBox
    Friend WithEvents Label_k As System.Windows.Forms.Label
    Friend WithEvents Panel_Moduli As System.Windows.Forms.Panel
    Friend WithEvents TextBox_ecu As System.Windows.Forms.TextBox
    Friend WithEvents Label_ecu As System.Windows.Forms.Label
    Friend WithEvents TextBox_ec0 As System.Windows.Forms.TextBox
    Friend WithEvents Label_eco As System.Windows.Forms.Label
    Friend WithEvents CheckBox_ecu As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ec0 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_pm As System.Windows.Forms.GroupBox
    Friend WithEvents Button_pm As System.Windows.Forms.Button
End Class
