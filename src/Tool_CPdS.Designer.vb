<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tool_CPdS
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tool_CPdS))
        Me.Label_Calcestruzzo = New System.Windows.Forms.Label()
        Me.Label_Acciaio = New System.Windows.Forms.Label()
        Me.Panel_cls = New System.Windows.Forms.Panel()
        Me.Button_cls_c = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_fcd = New System.Windows.Forms.TextBox()
        Me.TextBox_fck = New System.Windows.Forms.TextBox()
        Me.Label_fcd = New System.Windows.Forms.Label()
        Me.Label_fck = New System.Windows.Forms.Label()
        Me.TextBox_gmc = New System.Windows.Forms.TextBox()
        Me.TextBox_alfac = New System.Windows.Forms.TextBox()
        Me.Label_gc = New System.Windows.Forms.Label()
        Me.Label_ac = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel_acciaio = New System.Windows.Forms.Panel()
        Me.Button_acciaio = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox_fyd = New System.Windows.Forms.TextBox()
        Me.TextBox_fyk = New System.Windows.Forms.TextBox()
        Me.Label_fyd = New System.Windows.Forms.Label()
        Me.Label_fyk = New System.Windows.Forms.Label()
        Me.TextBox_gms = New System.Windows.Forms.TextBox()
        Me.Label_gs = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ToolTip_info = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_fctd = New System.Windows.Forms.Label()
        Me.Label_fctm = New System.Windows.Forms.Label()
        Me.Label_gt = New System.Windows.Forms.Label()
        Me.Label_at = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_cls_t = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_fctd = New System.Windows.Forms.TextBox()
        Me.TextBox_fctm = New System.Windows.Forms.TextBox()
        Me.TextBox_gmt = New System.Windows.Forms.TextBox()
        Me.TextBox_alfat = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel_cls.SuspendLayout
        Me.Panel_acciaio.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.SuspendLayout
        '
        'Label_Calcestruzzo
        '
        Me.Label_Calcestruzzo.BackColor = System.Drawing.Color.DarkGray
        Me.Label_Calcestruzzo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Calcestruzzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_Calcestruzzo.ForeColor = System.Drawing.Color.Black
        Me.Label_Calcestruzzo.Location = New System.Drawing.Point(3, 9)
        Me.Label_Calcestruzzo.Name = "Label_Calcestruzzo"
        Me.Label_Calcestruzzo.Size = New System.Drawing.Size(276, 25)
        Me.Label_Calcestruzzo.TabIndex = 33
        Me.Label_Calcestruzzo.Text = "Calcestruzzo"
        Me.Label_Calcestruzzo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Acciaio
        '
        Me.Label_Acciaio.BackColor = System.Drawing.Color.DarkGray
        Me.Label_Acciaio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Acciaio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_Acciaio.ForeColor = System.Drawing.Color.Black
        Me.Label_Acciaio.Location = New System.Drawing.Point(285, 9)
        Me.Label_Acciaio.Name = "Label_Acciaio"
        Me.Label_Acciaio.Size = New System.Drawing.Size(135, 25)
        Me.Label_Acciaio.TabIndex = 34
        Me.Label_Acciaio.Text = "Acciaio"
        Me.Label_Acciaio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_cls
        '
        Me.Panel_cls.BackColor = System.Drawing.Color.LightGray
        Me.Panel_cls.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_cls.Controls.Add(Me.Button_cls_c)
        Me.Panel_cls.Controls.Add(Me.Label10)
        Me.Panel_cls.Controls.Add(Me.Label9)
        Me.Panel_cls.Controls.Add(Me.TextBox_fcd)
        Me.Panel_cls.Controls.Add(Me.TextBox_fck)
        Me.Panel_cls.Controls.Add(Me.Label_fcd)
        Me.Panel_cls.Controls.Add(Me.Label_fck)
        Me.Panel_cls.Controls.Add(Me.TextBox_gmc)
        Me.Panel_cls.Controls.Add(Me.TextBox_alfac)
        Me.Panel_cls.Controls.Add(Me.Label_gc)
        Me.Panel_cls.Controls.Add(Me.Label_ac)
        Me.Panel_cls.Controls.Add(Me.Label3)
        Me.Panel_cls.Controls.Add(Me.Label2)
        Me.Panel_cls.Controls.Add(Me.Label1)
        Me.Panel_cls.Controls.Add(Me.ShapeContainer2)
        Me.Panel_cls.Location = New System.Drawing.Point(3, 37)
        Me.Panel_cls.Name = "Panel_cls"
        Me.Panel_cls.Size = New System.Drawing.Size(135, 181)
        Me.Panel_cls.TabIndex = 48
        '
        'Button_cls_c
        '
        Me.Button_cls_c.Location = New System.Drawing.Point(3, 149)
        Me.Button_cls_c.Name = "Button_cls_c"
        Me.Button_cls_c.Size = New System.Drawing.Size(126, 23)
        Me.Button_cls_c.TabIndex = 50
        Me.Button_cls_c.Text = "Inserisci"
        Me.Button_cls_c.UseVisualStyleBackColor = true
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(94, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "[MPa]"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(94, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "[MPa]"
        '
        'TextBox_fcd
        '
        Me.TextBox_fcd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fcd.Enabled = false
        Me.TextBox_fcd.Location = New System.Drawing.Point(35, 123)
        Me.TextBox_fcd.Name = "TextBox_fcd"
        Me.TextBox_fcd.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_fcd.TabIndex = 57
        Me.TextBox_fcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_fck
        '
        Me.TextBox_fck.Location = New System.Drawing.Point(35, 45)
        Me.TextBox_fck.Name = "TextBox_fck"
        Me.TextBox_fck.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_fck.TabIndex = 56
        Me.TextBox_fck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fcd
        '
        Me.Label_fcd.AutoSize = true
        Me.Label_fcd.Location = New System.Drawing.Point(7, 128)
        Me.Label_fcd.Name = "Label_fcd"
        Me.Label_fcd.Size = New System.Drawing.Size(22, 13)
        Me.Label_fcd.TabIndex = 55
        Me.Label_fcd.Text = "fcd"
        Me.ToolTip_info.SetToolTip(Me.Label_fcd, "Resistenza di progetto")
        '
        'Label_fck
        '
        Me.Label_fck.AutoSize = true
        Me.Label_fck.Location = New System.Drawing.Point(7, 50)
        Me.Label_fck.Name = "Label_fck"
        Me.Label_fck.Size = New System.Drawing.Size(22, 13)
        Me.Label_fck.TabIndex = 54
        Me.Label_fck.Text = "fck"
        Me.ToolTip_info.SetToolTip(Me.Label_fck, "Resistenza caratteristica")
        '
        'TextBox_gmc
        '
        Me.TextBox_gmc.Location = New System.Drawing.Point(35, 97)
        Me.TextBox_gmc.Name = "TextBox_gmc"
        Me.TextBox_gmc.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_gmc.TabIndex = 53
        Me.TextBox_gmc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_alfac
        '
        Me.TextBox_alfac.Location = New System.Drawing.Point(35, 71)
        Me.TextBox_alfac.Name = "TextBox_alfac"
        Me.TextBox_alfac.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_alfac.TabIndex = 52
        Me.TextBox_alfac.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_gc
        '
        Me.Label_gc.AutoSize = true
        Me.Label_gc.Location = New System.Drawing.Point(7, 101)
        Me.Label_gc.Name = "Label_gc"
        Me.Label_gc.Size = New System.Drawing.Size(19, 13)
        Me.Label_gc.TabIndex = 51
        Me.Label_gc.Text = "γc"
        Me.ToolTip_info.SetToolTip(Me.Label_gc, "Coefficiente parziale di sicurezza")
        '
        'Label_ac
        '
        Me.Label_ac.AutoSize = true
        Me.Label_ac.Location = New System.Drawing.Point(6, 74)
        Me.Label_ac.Name = "Label_ac"
        Me.Label_ac.Size = New System.Drawing.Size(20, 13)
        Me.Label_ac.TabIndex = 50
        Me.Label_ac.Text = "αc"
        Me.ToolTip_info.SetToolTip(Me.Label_ac, "Coefficiente riduttivo per le resistenze di lunga durata")
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(72, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "γc"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(71, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "fck"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(22, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "fcd = αc"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(133, 179)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = false
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 69
        Me.LineShape1.X2 = 92
        Me.LineShape1.Y1 = 21
        Me.LineShape1.Y2 = 21
        '
        'Panel_acciaio
        '
        Me.Panel_acciaio.BackColor = System.Drawing.Color.LightGray
        Me.Panel_acciaio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_acciaio.Controls.Add(Me.Button_acciaio)
        Me.Panel_acciaio.Controls.Add(Me.Label15)
        Me.Panel_acciaio.Controls.Add(Me.Label16)
        Me.Panel_acciaio.Controls.Add(Me.TextBox_fyd)
        Me.Panel_acciaio.Controls.Add(Me.TextBox_fyk)
        Me.Panel_acciaio.Controls.Add(Me.Label_fyd)
        Me.Panel_acciaio.Controls.Add(Me.Label_fyk)
        Me.Panel_acciaio.Controls.Add(Me.TextBox_gms)
        Me.Panel_acciaio.Controls.Add(Me.Label_gs)
        Me.Panel_acciaio.Controls.Add(Me.Label21)
        Me.Panel_acciaio.Controls.Add(Me.Label22)
        Me.Panel_acciaio.Controls.Add(Me.Label23)
        Me.Panel_acciaio.Controls.Add(Me.ShapeContainer1)
        Me.Panel_acciaio.Location = New System.Drawing.Point(285, 37)
        Me.Panel_acciaio.Name = "Panel_acciaio"
        Me.Panel_acciaio.Size = New System.Drawing.Size(135, 181)
        Me.Panel_acciaio.TabIndex = 49
        '
        'Button_acciaio
        '
        Me.Button_acciaio.Location = New System.Drawing.Point(3, 149)
        Me.Button_acciaio.Name = "Button_acciaio"
        Me.Button_acciaio.Size = New System.Drawing.Size(126, 23)
        Me.Button_acciaio.TabIndex = 51
        Me.Button_acciaio.Text = "Inserisci"
        Me.Button_acciaio.UseVisualStyleBackColor = true
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Location = New System.Drawing.Point(94, 126)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "[MPa]"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Location = New System.Drawing.Point(94, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "[MPa]"
        '
        'TextBox_fyd
        '
        Me.TextBox_fyd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fyd.Enabled = false
        Me.TextBox_fyd.Location = New System.Drawing.Point(35, 123)
        Me.TextBox_fyd.Name = "TextBox_fyd"
        Me.TextBox_fyd.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_fyd.TabIndex = 57
        Me.TextBox_fyd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_fyk
        '
        Me.TextBox_fyk.Location = New System.Drawing.Point(35, 45)
        Me.TextBox_fyk.Name = "TextBox_fyk"
        Me.TextBox_fyk.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_fyk.TabIndex = 56
        Me.TextBox_fyk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_fyd
        '
        Me.Label_fyd.AutoSize = true
        Me.Label_fyd.Location = New System.Drawing.Point(7, 128)
        Me.Label_fyd.Name = "Label_fyd"
        Me.Label_fyd.Size = New System.Drawing.Size(21, 13)
        Me.Label_fyd.TabIndex = 55
        Me.Label_fyd.Text = "fyd"
        Me.ToolTip_info.SetToolTip(Me.Label_fyd, "Resistenza di progetto")
        '
        'Label_fyk
        '
        Me.Label_fyk.AutoSize = true
        Me.Label_fyk.Location = New System.Drawing.Point(7, 50)
        Me.Label_fyk.Name = "Label_fyk"
        Me.Label_fyk.Size = New System.Drawing.Size(21, 13)
        Me.Label_fyk.TabIndex = 54
        Me.Label_fyk.Text = "fyk"
        Me.ToolTip_info.SetToolTip(Me.Label_fyk, "Resistenza caratteristica")
        '
        'TextBox_gms
        '
        Me.TextBox_gms.Location = New System.Drawing.Point(35, 97)
        Me.TextBox_gms.Name = "TextBox_gms"
        Me.TextBox_gms.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_gms.TabIndex = 53
        Me.TextBox_gms.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_gs
        '
        Me.Label_gs.AutoSize = true
        Me.Label_gs.Location = New System.Drawing.Point(7, 101)
        Me.Label_gs.Name = "Label_gs"
        Me.Label_gs.Size = New System.Drawing.Size(18, 13)
        Me.Label_gs.TabIndex = 51
        Me.Label_gs.Text = "γs"
        Me.ToolTip_info.SetToolTip(Me.Label_gs, "Coefficiente parziale di sicurezza")
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Location = New System.Drawing.Point(67, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(18, 13)
        Me.Label21.TabIndex = 49
        Me.Label21.Text = "γs"
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Location = New System.Drawing.Point(66, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(21, 13)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "fyk"
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.Location = New System.Drawing.Point(30, 13)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "fyd ="
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(133, 179)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = false
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape1"
        Me.LineShape2.X1 = 63
        Me.LineShape2.X2 = 88
        Me.LineShape2.Y1 = 20
        Me.LineShape2.Y2 = 20
        '
        'Label_fctd
        '
        Me.Label_fctd.AutoSize = true
        Me.Label_fctd.Location = New System.Drawing.Point(7, 128)
        Me.Label_fctd.Name = "Label_fctd"
        Me.Label_fctd.Size = New System.Drawing.Size(25, 13)
        Me.Label_fctd.TabIndex = 55
        Me.Label_fctd.Text = "fctd"
        Me.ToolTip_info.SetToolTip(Me.Label_fctd, "Resistenza di progetto")
        '
        'Label_fctm
        '
        Me.Label_fctm.AutoSize = true
        Me.Label_fctm.Location = New System.Drawing.Point(7, 50)
        Me.Label_fctm.Name = "Label_fctm"
        Me.Label_fctm.Size = New System.Drawing.Size(27, 13)
        Me.Label_fctm.TabIndex = 54
        Me.Label_fctm.Text = "fctm"
        Me.ToolTip_info.SetToolTip(Me.Label_fctm, "Resistenza media")
        '
        'Label_gt
        '
        Me.Label_gt.AutoSize = true
        Me.Label_gt.Location = New System.Drawing.Point(7, 101)
        Me.Label_gt.Name = "Label_gt"
        Me.Label_gt.Size = New System.Drawing.Size(16, 13)
        Me.Label_gt.TabIndex = 51
        Me.Label_gt.Text = "γt"
        Me.ToolTip_info.SetToolTip(Me.Label_gt, "Coefficiente parziale di sicurezza")
        '
        'Label_at
        '
        Me.Label_at.AutoSize = true
        Me.Label_at.Location = New System.Drawing.Point(7, 74)
        Me.Label_at.Name = "Label_at"
        Me.Label_at.Size = New System.Drawing.Size(17, 13)
        Me.Label_at.TabIndex = 50
        Me.Label_at.Text = "αt"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button_cls_t)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextBox_fctd)
        Me.Panel1.Controls.Add(Me.TextBox_fctm)
        Me.Panel1.Controls.Add(Me.Label_fctd)
        Me.Panel1.Controls.Add(Me.Label_fctm)
        Me.Panel1.Controls.Add(Me.TextBox_gmt)
        Me.Panel1.Controls.Add(Me.TextBox_alfat)
        Me.Panel1.Controls.Add(Me.Label_gt)
        Me.Panel1.Controls.Add(Me.Label_at)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.ShapeContainer3)
        Me.Panel1.Location = New System.Drawing.Point(144, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(135, 181)
        Me.Panel1.TabIndex = 60
        '
        'Button_cls_t
        '
        Me.Button_cls_t.Location = New System.Drawing.Point(3, 149)
        Me.Button_cls_t.Name = "Button_cls_t"
        Me.Button_cls_t.Size = New System.Drawing.Size(126, 23)
        Me.Button_cls_t.TabIndex = 50
        Me.Button_cls_t.Text = "Inserisci"
        Me.Button_cls_t.UseVisualStyleBackColor = true
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(94, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "[MPa]"
        '
        'TextBox_fctd
        '
        Me.TextBox_fctd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fctd.Enabled = false
        Me.TextBox_fctd.Location = New System.Drawing.Point(35, 123)
        Me.TextBox_fctd.Name = "TextBox_fctd"
        Me.TextBox_fctd.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_fctd.TabIndex = 57
        Me.TextBox_fctd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_fctm
        '
        Me.TextBox_fctm.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_fctm.Enabled = false
        Me.TextBox_fctm.Location = New System.Drawing.Point(35, 45)
        Me.TextBox_fctm.Name = "TextBox_fctm"
        Me.TextBox_fctm.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_fctm.TabIndex = 56
        Me.TextBox_fctm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_gmt
        '
        Me.TextBox_gmt.Location = New System.Drawing.Point(35, 97)
        Me.TextBox_gmt.Name = "TextBox_gmt"
        Me.TextBox_gmt.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_gmt.TabIndex = 53
        Me.TextBox_gmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_alfat
        '
        Me.TextBox_alfat.Location = New System.Drawing.Point(35, 71)
        Me.TextBox_alfat.Name = "TextBox_alfat"
        Me.TextBox_alfat.Size = New System.Drawing.Size(53, 20)
        Me.TextBox_alfat.TabIndex = 52
        Me.TextBox_alfat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.Location = New System.Drawing.Point(82, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 13)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "γt"
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.Location = New System.Drawing.Point(79, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "fctm"
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Location = New System.Drawing.Point(28, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 13)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "fctd = αt"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3})
        Me.ShapeContainer3.Size = New System.Drawing.Size(133, 179)
        Me.ShapeContainer3.TabIndex = 0
        Me.ShapeContainer3.TabStop = false
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape1"
        Me.LineShape3.X1 = 78
        Me.LineShape3.X2 = 101
        Me.LineShape3.Y1 = 20
        Me.LineShape3.Y2 = 20
        '
        'Tool_CPdS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 228)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_acciaio)
        Me.Controls.Add(Me.Panel_cls)
        Me.Controls.Add(Me.Label_Acciaio)
        Me.Controls.Add(Me.Label_Calcestruzzo)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "Tool_CPdS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Coeff. Parziali di Sicurezza"
        Me.TopMost = true
        Me.Panel_cls.ResumeLayout(false)
        Me.Panel_cls.PerformLayout
        Me.Panel_acciaio.ResumeLayout(false)
        Me.Panel_acciaio.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Label_Calcestruzzo As System.Windows.Forms.Label
    Friend WithEvents Label_Acciaio As System.Windows.Forms.Label
    Friend WithEvents Panel_cls As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox_fcd As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_fck As System.Windows.Forms.TextBox
    Friend WithEvents Label_fcd As System.Windows.Forms.Label
    Friend WithEvents Label_fck As System.Windows.Forms.Label
    Friend WithEvents TextBox_gmc As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alfac As System.Windows.Forms.TextBox
    Friend WithEvents Label_gc As System.Windows.Forms.Label
    Friend WithEvents Label_ac As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel_acciaio As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox_fyd As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_fyk As System.Windows.Forms.TextBox
    Friend WithEvents Label_fyd As System.Windows.Forms.Label
    Friend WithEvents Label_fyk As System.Windows.Forms.Label
    Friend WithEvents TextBox_gms As System.Windows.Forms.TextBox
    Friend WithEvents Label_gs As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Button_cls_c As System.Windows.Forms.Button
    Friend WithEvents Button_acciaio As System.Windows.Forms.Button
    Friend WithEvents ToolTip_info As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button_cls_t As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_fctd As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_fctm As System.Windows.Forms.TextBox
    Friend WithEvents Label_fctd As System.Windows.Forms.Label
    Friend WithEvents Label_fctm As System.Windows.Forms.Label
    Friend WithEvents TextBox_gmt As System.Windows.Forms.TextBox
    Friend WithEvents Label_gt As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents TextBox_alfat As System.Windows.Forms.TextBox
    Friend WithEvents Label_at As System.Windows.Forms.Label
End Class
