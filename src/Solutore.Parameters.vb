Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    Sub definizione_parametri()

        Dim fck As Double 'valore assoluto di fck
        Dim fckcubico As Double 'valore fck cubico(utilizzato per il calcolo del parametro Dmax)

        Try

            'calcolo alcuni parametri della sezione che saranno comuni a sezione rettangolare, a T e a C
            If TextBox_k.Text <> "" Then
                TextBox_k.BackColor = Color.White
                ' When the field is empty k keeps its previous value; only the button is reset.
                k = CDbl(TextBox_k.Text)
            ElseIf TextBox_k.Text = "" Then
                Button_approccio.Enabled = False
                Button_approccio.Text = ""
            End If

            If TextBox_fck.Text <> "" Then
                TextBox_fck.BackColor = Color.White
                fck = CDbl(TextBox_fck.Text)
                ' fckcubico feeds Ecm here and fctm/fctd for fck > 50. Example: fck=30 gives 38
                ' and Ecm = 22000*3.8^0.3 ≈ 32837.
                fckcubico = fck + 8

                fcd = alfac * fck / gmc 'tensione di progetto fcd
                ' FormatNumber rounds only the displayed text; fcd keeps full precision for the
                ' later formulas.
                TextBox_fcd.Text = fcd
                TextBox_fcd.Text = FormatNumber(TextBox_fcd.Text, 2)
                Ecm = 22000 * (fckcubico / 10) ^ 0.3 'modulo elastico del calcestruzzo
                TextBox_Ecm.Text = Ecm
                TextBox_Ecm.Text = FormatNumber(TextBox_Ecm.Text, 3)

                'calcolo della deformazione ec0
                If Not CheckBox_ec0.Checked Then
                    If fck > 50 Then
                        ' Example: fck=70 gives 0.002 + 0.000085*20^0.53 ≈ 0.002 + 0.000416 =
                        ' 0.002416.
                        ec0 = 0.002 + 0.000085 * (fck - 50) ^ 0.53
                    Else
                        ec0 = 0.002
                    End If
                    TextBox_ec0.Text = ec0
                    TextBox_ec0.Text = FormatNumber(TextBox_ec0.Text, 4)
                Else
                    If TextBox_ec0.Text <> "" Then
                        ec0 = CDbl(TextBox_ec0.Text)
                    End If
                End If

            ElseIf CheckBox_ec0.Checked And TextBox_ec0.Text <> "" Then
                ec0 = CDbl(TextBox_ec0.Text)
            End If

            Dim ec0cus, kup As Double
            If TextBox_fck.Text <> "" And TextBox_k.Text <> "" Then
                'calcolo della deformazione ecu
                If Not CheckBox_ecu.Checked Then

                    If fck > 50 Then
                        ' Example: fck=70 gives 0.0026 + 0.035*0.2^4 = 0.002656. The even power
                        ' keeps the term positive above fck = 90 as well.
                        ec0cus = 0.0026 + 0.035 * ((90 - fck) / 100) ^ 4
                    Else
                        ec0cus = 0.0035
                    End If

                    ' kup is 0 up to k = 1 and at least 0.0035 just above it. Example: k=1.2 gives
                    ' 0.0035 + 0.015*(0.2/2.6)^0.75 ≈ 0.00569.
                    If k > 1 Then
                        kup = 0.0035 + 0.015 * ((k - 1) / 2.6) ^ 0.75
                    Else
                        kup = 0.0
                    End If

                    ecu = ec0cus + kup
                    TextBox_ecu.Text = ecu
                    TextBox_ecu.Text = FormatNumber(TextBox_ecu.Text, 4)
                Else
                    If TextBox_ecu.Text <> "" Then
                        ecu = CDbl(TextBox_ecu.Text)
                    End If
                End If
            ElseIf CheckBox_ecu.Checked And TextBox_ecu.Text <> "" Then
                ecu = CDbl(TextBox_ecu.Text)
            End If

            'controllo se la deformazione ecu è maggiore della deformazione ec0
            If fck > 90 And ec0 <> 0.0 And ecu <> 0.0 Then
                If CheckBox_ec0.Checked And CheckBox_ecu.Checked Then
                    If ecu > ec0 Then
                        TextBox_ec0.BackColor = System.Drawing.SystemColors.Window
                        TextBox_ecu.BackColor = System.Drawing.SystemColors.Window
                        Label_Err_LC.Visible = False
                    Else
                        TextBox_ec0.BackColor = System.Drawing.Color.LightPink
                        TextBox_ecu.BackColor = System.Drawing.Color.LightPink
                        Label_Err_LC.Visible = True
                    End If
                Else
                    TextBox_ec0.BackColor = System.Drawing.Color.LightPink
                    TextBox_ecu.BackColor = System.Drawing.Color.LightPink
                    Label_Err_LC.Visible = True
                End If
            ElseIf fck <= 90 And ec0 <> 0.0 And ecu <> 0.0 Then
                If ecu > ec0 Then
                    TextBox_ec0.BackColor = System.Drawing.SystemColors.Info
                    TextBox_ecu.BackColor = System.Drawing.SystemColors.Info
                    Label_Err_LC.Visible = False
                Else
                    TextBox_ec0.BackColor = System.Drawing.Color.LightPink
                    TextBox_ecu.BackColor = System.Drawing.Color.LightPink
                    Label_Err_LC.Visible = True
                End If
            End If

            ' Manually entered strains get the plain window colour when valid; this does not
            ' change Label_Err_LC.
            If CheckBox_ec0.Checked Or CheckBox_ecu.Checked Then
                If ecu > ec0 Then
                    TextBox_ec0.BackColor = System.Drawing.SystemColors.Window
                    TextBox_ecu.BackColor = System.Drawing.SystemColors.Window
                Else
                    TextBox_ec0.BackColor = System.Drawing.Color.LightPink
                    TextBox_ecu.BackColor = System.Drawing.Color.LightPink
                End If
            End If

            If ec0 <> 0.0 And ecu <> 0.0 And Label_Err_LC.Visible = False Then
                If ecu < ec0 Then
                    ' trad = 1 selects the Italian text, any other value the English one.
                    If trad = 1 Then
                        MsgBox("La deformazione ultima ecu deve risultare maggiore della deformazione ec0")
                    Else
                        MsgBox("The ultimate strain ecu must to be greater then the strain ec0")
                    End If
                End If
            End If


            ' The curves are drawn only when ecu > ec0, which also keeps the (ec0 - ecu)
            ' denominators nonzero.
            If TextBox_k.Text <> "" And TextBox_fcd.Text <> "" And ecu > ec0 Then

                Dim vett_X_1(50) As Double
                Dim vett_Y_1(50) As Double
                Dim vett_X_2(50) As Double
                Dim vett_Y_2(50) As Double
                Dim X_i, Y_i As Double


                'calcolo dei punti interni dei due legami
                X_i = 0.0
                Y_i = 0.0
                If k >= 1 Then
                    'disabilito il pulsante Button_approccio che attiva le funzionalità di calcolo numerico 
                    Button_approccio.Enabled = False
                    Button_approccio.Text = ""

                    'crea vettori ascisse e ordinate del diagramma parabola-lineare
                    'crea prima i vettori della parabola
                    For i As Integer = 1 To 20 Step 1
                        If i = 1 Then
                            X_i = 0
                        Else
                            ' Step ec0/19 gives 20 points from 0 to ec0 inclusive; abscissas are
                            ' stored times 1000.
                            X_i = X_i + ec0 / 19
                        End If

                        ' At X_i = ec0 this gives fcd*(1+(k-1)*ec0/ecu), the same value as the
                        ' straight line at ec0, so the two pieces join; with k = 1 it is the plain
                        ' parabola peaking at fcd.
                        Y_i = fcd * (2 * (X_i / ec0) + (k - 1) / ecu * X_i - (X_i / ec0) ^ 2)
                        vett_X_1(i) = X_i * 1000
                        vett_Y_1(i) = Y_i
                    Next

                    X_i = 0.0
                    'crea i vettori della retta
                    For i As Integer = 1 To 2 Step 1
                        If i = 1 Then
                            X_i = ec0
                        Else
                            X_i = ecu
                        End If
                        ' The line runs from fcd*(1+(k-1)*ec0/ecu) at ec0 to k*fcd at ecu.
                        Y_i = fcd * (1 + (k - 1) * X_i / ecu)
                        vett_X_2(i) = X_i * 1000
                        vett_Y_2(i) = Y_i
                    Next

                    ' Third point drops the line to zero at ecu; the loop below adds it because it
                    ' loads indexes 1 to 3.
                    vett_X_2(3) = ecu * 1000
                    vett_Y_2(3) = 0.0

                    'imposta la visualizzazione dell'area del grafico Chart_Area
                    Chart_legami.ChartAreas("Chart_Area").Visible = True

                    'cancella il contenuto della serie Series_Punti_A e mostra i punti della parabola
                    Chart_legami.Series("Series_Punti_A").Points.Clear()
                    'cancella il contenuto della serie Series_Punti_B e mostra i punti della retta
                    Chart_legami.Series("Series_Punti_B").Points.Clear()

                    'carica la Series_Punti_A con le ascisse e le ordinate precedentemente calcolate della parabola
                    'e la series_Punti_B con la retta
                    For i As Integer = 1 To 20 Step 1
                        If i < 4 Then
                            Chart_legami.Series("Series_Punti_B").Points.AddXY(vett_X_2(i), vett_Y_2(i))
                        End If

                        Chart_legami.Series("Series_Punti_A").Points.AddXY(vett_X_1(i), vett_Y_1(i))
                    Next

                ElseIf k < 1 Then
                    'abilito il pulsante Button_approccio che attiva le funzionalità di calcolo numerico
                    Button_approccio.Enabled = True
                    ' For a String, comparing with Nothing is the same test as comparing with "".
                    If Approccio = "" Or Approccio = Nothing Then
                        Button_approccio.Text = "Click"
                    End If

                    'controllo quale approccio è stato selezionato cliccando sul Button_approccio
                    'attivando la relativa funzionalità di calcolo numerico
                    If Approccio = "A" Then 'approccio A

                        'crea i vettori del diagramma ad approccio A
                        For i As Integer = 1 To 20 Step 1
                            If i = 1 Then
                                X_i = 0
                            Else
                                X_i = X_i + ecu / 19
                            End If
                            ' Single curve through (0,0), (ec0, fcd) and (ecu, k*fcd); the
                            ' denominator needs ec0 <> ecu, which the ecu > ec0 test above
                            ' ensures.
                            Y_i = fcd * X_i * (k * (X_i - ec0) ^ 2 * ec0 ^ 2 + (X_i - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + X_i * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
                            vett_X_1(i) = X_i * 1000
                            vett_Y_1(i) = Y_i
                        Next

                        ' Extra 21st point drops the stress to zero at ecu to close the diagram.
                        vett_X_1(21) = ecu * 1000
                        vett_Y_1(21) = 0.0

                        'imposta la visualizzazione dell'area del grafico Chart_Area
                        Chart_legami.ChartAreas("Chart_Area").Visible = True

                        'cancella il contenuto della serie Series_Punti_A
                        Chart_legami.Series("Series_Punti_A").Points.Clear()
                        'cancella il contenuto della serie Series_Punti_B
                        Chart_legami.Series("Series_Punti_B").Points.Clear()

                        'carica la Series_Punti_A con le ascisse e le ordinate precedentemente calcolate
                        For i As Integer = 1 To 21 Step 1
                            Chart_legami.Series("Series_Punti_A").Points.AddXY(vett_X_1(i), vett_Y_1(i))
                        Next

                    ElseIf Approccio = "B" Then 'approccio B
                        'crea i vettori del diagramma ad approccio B
                        For i As Integer = 1 To 20 Step 1
                            If i = 1 Then
                                X_i = 0
                            Else
                                X_i = X_i + ecu / 19
                            End If
                            ' Quadratic that also passes through (0,0), (ec0, fcd) and (ecu,
                            ' k*fcd).
                            Y_i = fcd * (X_i ^ 2 * (ecu - ec0 * k) + X_i * (ec0 ^ 2 * k - ecu ^ 2)) / (ec0 * ecu * (ec0 - ecu))
                            vett_X_1(i) = X_i * 1000
                            vett_Y_1(i) = Y_i
                        Next

                        vett_X_1(21) = ecu * 1000
                        vett_Y_1(21) = 0.0

                        'imposta la visualizzazione dell'area del grafico Chart_Area
                        Chart_legami.ChartAreas("Chart_Area").Visible = True

                        'cancella il contenuto della serie Series_Punti_A
                        Chart_legami.Series("Series_Punti_A").Points.Clear()
                        'cancella il contenuto della serie Series_Punti_B
                        Chart_legami.Series("Series_Punti_B").Points.Clear()

                        'carica la Series_Punti_A con le ascisse e le ordinate precedentemente calcolate
                        For i As Integer = 1 To 21 Step 1
                            Chart_legami.Series("Series_Punti_A").Points.AddXY(vett_X_1(i), vett_Y_1(i))
                        Next
                    ElseIf Approccio = "C" Then 'approccio C

                        'crea i vettori della parabola
                        For i As Integer = 1 To 20 Step 1
                            If i = 1 Then
                                X_i = 0
                            Else
                                X_i = X_i + ec0 / 19
                            End If
                            Y_i = fcd * ((-(X_i ^ 2) / (ec0 ^ 2)) + 2 * X_i / ec0)
                            vett_X_1(i) = X_i * 1000
                            vett_Y_1(i) = Y_i
                        Next

                        X_i = 0.0
                        'crea i vettori della retta
                        For i As Integer = 1 To 2 Step 1
                            If i = 1 Then
                                X_i = ec0
                            Else
                                X_i = ecu
                            End If
                            ' Straight line from fcd at ec0 to k*fcd at ecu.
                            Y_i = fcd * (-ecu + X_i * (1 - k) + ec0 * k) / (ec0 - ecu)
                            vett_X_2(i) = X_i * 1000
                            vett_Y_2(i) = Y_i
                        Next

                        vett_X_2(3) = ecu * 1000
                        vett_Y_2(3) = 0.0

                        'imposta la visualizzazione dell'area del grafico Chart_Area
                        Chart_legami.ChartAreas("Chart_Area").Visible = True

                        'cancella il contenuto della serie Series_Punti_A e mostra i punti della parabola
                        Chart_legami.Series("Series_Punti_A").Points.Clear()
                        'cancella il contenuto della serie Series_Punti_B e mostra i punti della retta
                        Chart_legami.Series("Series_Punti_B").Points.Clear()

                        'carica la Series_Punti_A con le ascisse e le ordinate precedentemente calcolate della parabola
                        'e la series_Punti_B con la retta
                        For i As Integer = 1 To 20 Step 1
                            If i < 4 Then
                                Chart_legami.Series("Series_Punti_B").Points.AddXY(vett_X_2(i), vett_Y_2(i))
                            End If

                            Chart_legami.Series("Series_Punti_A").Points.AddXY(vett_X_1(i), vett_Y_1(i))
                        Next

                    End If

                End If
            ElseIf TextBox_k.Text = "" Then
                Button_approccio.Enabled = False
                Button_approccio.Text = ""
            End If

            'calcolo della resistenza fctm e della resistenza di progetto fctd
            If TextBox_fck.Text <> "" Then
                If fck <= 50 Then
                    fctm = 0.3 * fck ^ (2 / 3)
                Else
                    fctm = 2.12 * Math.Log(1 + fckcubico / 10)
                End If


                If fck <= 50 Then
                    ' fctd is fctm scaled by alfat/gmt. Example: fck=30 gives fctm = 0.3*30^(2/3)
                    ' ≈ 2.90; fck=60 gives 2.12*ln(7.8) ≈ 4.35.
                    fctd = alfat * (0.3 * fck ^ (2 / 3)) / gmt
                Else
                    fctd = alfat * (2.12 * Math.Log(1 + fckcubico / 10)) / gmt
                End If

                TextBox_fctd.Text = fctd
                TextBox_fctd.Text = FormatNumber(TextBox_fctd.Text, 3)
            End If

            'calcolo del dmax della sezione 
            Dim alfa As Double
            Dim dmax As Double
            If TextBox_dmax.Text <> "" Then
                TextBox_dmax.BackColor = Color.White
                dmax = CDbl(TextBox_dmax.Text)

                'dmax nominale
                Dim dnom As Double = 3 * dmax

                ' Uses Ecm and fckcubico from above; with fck empty they are 0 or stale, and the
                ' division by fck^(4/3) = 0 yields a non-finite value, not an exception.
                alfa = 1 + 2 * Ecm * 0.073 * (fckcubico) ^ 0.18 / (dnom * 0.09 * (fck) ^ (4 / 3))

                TextBox_alfa.Text = alfa
                TextBox_alfa.Text = FormatNumber(TextBox_alfa.Text, 3)

                'calcolo della deformazione limite elastica ect0
                ect0 = fctd / Ecm
                ectu = ect0 * alfa

                TextBox_ect0.Text = ect0
                TextBox_ect0.Text = FormatNumber(TextBox_ect0.Text, 6)

                TextBox_ectu.Text = ectu
                TextBox_ectu.Text = FormatNumber(TextBox_ectu.Text, 6)
            End If

            If TextBox_fyk.Text <> "" Then
                TextBox_fyk.BackColor = Color.White
                Dim fyk As Double = CDbl(TextBox_fyk.Text)
                fy = fyk / gms 'tensione snervamento acciaio nelle travi di progetto
                TextBox_fy.Text = fy
                TextBox_fy.Text = FormatNumber(TextBox_fy.Text, 2)

            End If

            If TextBox_Es.Text <> "" Then
                TextBox_Es.BackColor = Color.White
                Es = CDbl(TextBox_Es.Text)

                ' eyd uses fy from the block above; with fyk empty fy keeps its previous value.
                eyd = fy / Es 'deformazione allo snervamento di progetto

                TextBox_eyd.Text = eyd
                TextBox_eyd.Text = FormatNumber(TextBox_eyd.Text, 4)
            End If

            If TextBox_euk.Text <> "" Then
                TextBox_euk.BackColor = Color.White
                euk = CDbl(TextBox_euk.Text)

                ' Example: euk=0.075 gives eud=0.0675.
                eud = 0.9 * euk
                TextBox_eud.Text = eud
                TextBox_eud.Text = FormatNumber(TextBox_eud.Text, 4)
            End If

            If TextBox_snellezza.Text <> "" Then
                TextBox_snellezza.BackColor = Color.White
                snellezza = CDbl(TextBox_snellezza.Text)

                ' Es*eyd equals fy, so s = 0.025*snellezza*sqrt(fy/320).
                Dim s As Double = 0.025 * snellezza * Math.Sqrt(Es * eyd / 320)

                ' Example: fy=391.3 with snellezza=50 gives s ≈ 1.382 and scr ≈ 204.8; with
                ' snellezza=5 scr ≈ 20478, capped to fy below. snellezza = 0 gives an infinite
                ' value, also capped to fy.
                scr = Es * eyd / s ^ 2

                If scr > fy Then
                    scr = fy
                End If

                TextBox_scr.Text = scr
                TextBox_scr.Text = FormatNumber(TextBox_scr.Text, 3)
            End If


            'definizione della geometria e armatura per sezione rettangolare
            If sez_rettangolare = 1 Then 'sezione rettangolare

                If TextBox_R_b.Text <> "" And TextBox_R_H.Text <> "" And TextBox_R_Asl.Text <> "" And TextBox_R_Ail.Text <> "" Then

                    b = CDbl(TextBox_R_b.Text)
                    H = CDbl(TextBox_R_H.Text)
                    Asl = CDbl(TextBox_R_Asl.Text)
                    Ail = CDbl(TextBox_R_Ail.Text)

                    Dim Nu As Double

                    If TextBox_fcd.Text <> "" And TextBox_fy.Text <> "" And TextBox_k.Text <> "" Then

                        If k > 1 Then
                            ' For k > 1 the concrete area works at k*fcd, the end value of the
                            ' curve. The division by 1000 is undone by Nsd*1000 in the eps0
                            ' formulas. Example: b*H=150000, fcd=17, Asl+Ail=2000, fy=391.3, k=1
                            ' gives 3332.6.
                            Nu = (b * H * k * fcd + (Asl + Ail) * fy) / 1000
                        Else
                            Nu = (b * H * fcd + (Asl + Ail) * fy) / 1000
                        End If

                        TextBox_Nu.Text = Nu
                        ' The rectangular section shows Nu with no decimals, the T section with
                        ' three.
                        TextBox_Nu.Text = FormatNumber(TextBox_Nu.Text, 0)
                    End If

                    Dim nu_val As Double

                    If RadioButton_loadratio.Checked = True Then
                        'load ratio attivo o forzante
                        If TextBox_load_ratio.Text <> "" Then
                            ' A lone "-" is treated as input still being typed: the method stops
                            ' and leaves eps0 and the later fields unchanged.
                            If TextBox_load_ratio.Text = "-" Then
                                Exit Sub
                            Else
                                TextBox_load_ratio.BackColor = Color.White
                                nu_val = CDbl(TextBox_load_ratio.Text)
                            End If
                            Nsd = nu_val * Nu

                            TextBox_Nsd.Text = Nsd
                            TextBox_Nsd.Text = FormatNumber(TextBox_Nsd.Text, 0)
                        End If
                    ElseIf RadioButton_Nsd.Checked = True Then
                        'Nsd attivo o forzante
                        If TextBox_Nsd.Text <> "" Then
                            If TextBox_Nsd.Text = "-" Then
                                Exit Sub
                            Else
                                TextBox_Nsd.BackColor = Color.White
                                Nsd = CDbl(TextBox_Nsd.Text)
                            End If
                            ' Nu = 0 gives an infinite or NaN load ratio, not an exception.
                            nu_val = Nsd / Nu

                            TextBox_load_ratio.Text = nu_val
                            TextBox_load_ratio.Text = FormatNumber(TextBox_load_ratio.Text, 3)
                        End If
                    End If

                    If TextBox_Ecm.Text <> "" And TextBox_Es.Text <> "" And ecu > ec0 And TextBox_Nsd.Text <> "" Then

                        If Nsd > 0.0 Then
                            'soluzione numerica dell'equazione segno(N)*N=Ecm*b*H*eps(ecm).All'interno dell'm-file segno(N)*N=f(eps(cm)) 
                            'è stato definito il parametro b che equivale a Ecm*b*H
                            'Procedimento più rapido e stabile di tipo dicotomico: fissa ponendo segno(N)>0 un interavallo di soluzione tra due
                            'valori estremi di eps(cm) tali per cui f(eps(ecm))>0 per eps(ecm)=eps(ecu) e f(eps(cm))<0 per eps(ecm)=0;
                            '1)se il segno di f(ecm)<0 sceglie f(a)=f(eps(ecm)) dove a è un intermedio espresso,per naturale design,come (eps(ecu)-0)/2 e give as output the deformation of the section
                            '2)se il segno di f(ecm)>0 sceglie f(b)=f(eps(ecm)) dove b=eps(ecu) e give as output the deformation of the section
                            'OSS:f(eps(ecm)) è monotona crescente.La convergenza tra le due soluzioni a e b permette di ottenere la soluzione Nu

                            Dim vetta(50000) As Double ' variabile di controllo che permette di interrompere il ciclo Do... Loop quando il programma raggiunge 
                            'il tentativo 10000 in cerca di convergenza
                            Dim eps_a, eps_b As Double
                            Dim contatore As Integer

                            Try
                                ' Upper end of the search interval is ecu when k > 1 and ec0
                                ' otherwise; the lower end is always zero strain.
                                If k > 1 Then
                                    eps_a = 0.0
                                    eps_b = ecu
                                End If
                                If k = 1 Then
                                    eps_a = 0.0
                                    eps_b = ec0
                                End If

                                If k < 1 Then
                                    eps_a = 0.0
                                    eps_b = ec0
                                End If

                                Dim f_a, i_estremo_a, j_estremo_b, f_b, i_intermedio, f_intermedio As Double

                                Do
                                    f_a = convergenza_eps0(eps_a)
                                    f_b = convergenza_eps0(eps_b)

                                    If f_a > f_b Then
                                        i_estremo_a = f_a
                                        j_estremo_b = f_b
                                    Else
                                        i_estremo_a = f_a
                                        j_estremo_b = f_b
                                    End If

                                    'stabilito adesso se al variare di eps(cm) la funzione eseg(eps(ecm))=f(eps(ecm))=0 ∀eps(ecm) i_estremo_a<0 e j_estremo_b>0 allora:
                                    i_intermedio = (eps_a + eps_b) / 2
                                    f_intermedio = convergenza_eps0(i_intermedio)
                                    ' Halving keeps the root bracketed only while convergenza_eps0
                                    ' is negative at eps_a and positive at eps_b; the f_a and f_b
                                    ' values above do not steer this step.
                                    If f_intermedio > 0 Then
                                        eps_b = i_intermedio
                                    Else
                                        eps_a = i_intermedio
                                    End If

                                    contatore = contatore + 1
                                    vetta(contatore) = f_intermedio
                                    ' Stall check runs once, at the fourth midpoint: if its
                                    ' residual equals the second one's, the search gives up and
                                    ' uses the linear-elastic estimate.
                                    If contatore = 4 Then
                                        If vetta(contatore) = vetta(contatore - 2) Then
                                            ' Linear-elastic estimate on the transformed area b*H
                                            ' + (Es/Ecm)*(Asl+Ail). Example: Nsd=1000, b*H=150000,
                                            ' Es=200000, Ecm=32837, Asl+Ail=2000 gives
                                            ' 6.09*2000=12180, area 162180, eps0 =
                                            ' 1000000/162180/32837 ≈ 0.000188.
                                            eps0 = (Nsd * 1000) / (b * H + Es / Ecm * (Asl + Ail)) / Ecm
                                            Exit Try
                                        End If
                                    End If

                                    ' Hard cap on bisection steps; vetta holds 50000 entries and
                                    ' is filled from index 1, so the cap keeps every write inside
                                    ' the array.
                                    If contatore = 10000 Then
                                        eps0 = (Nsd * 1000) / (b * H + Es / Ecm * (Asl + Ail)) / Ecm
                                        Exit Try
                                    End If

                                Loop While Math.Abs(f_intermedio) > 0.0000000001


                                eps0 = i_intermedio

                            Catch ex As Exception
                                ' Any exception raised while searching falls back to the same
                                ' elastic estimate instead of leaving eps0 unchanged.
                                eps0 = (Nsd * 1000) / (b * H + Es / Ecm * (Asl + Ail)) / Ecm
                            End Try
                        Else
                            ' Zero or negative Nsd skips the search: only the bars carry the
                            ' force, so eps0 takes the sign of Nsd. Asl+Ail = 0 gives an infinite
                            ' or NaN result, not an exception.
                            eps0 = Nsd * 1000 / (Es * (Asl + Ail))
                        End If

                        If CheckBox_epsm.Checked = False Then
                            ' Default is 1.5*ecu, e.g. ecu=0.0035 gives 0.00525; a ticked box
                            ' keeps the typed value and an empty field throws.
                            epsm = 1.5 * ecu
                            TextBox_epsm.Text = epsm
                            TextBox_epsm.Text = FormatNumber(TextBox_epsm.Text, 4)
                        Else
                            epsm = CDbl(TextBox_epsm.Text)
                        End If

                        TextBox_eps0.Text = eps0
                        TextBox_eps0.Text = FormatNumber(TextBox_eps0.Text, 4)

                    End If

                End If

                'definizione della geometria e armatura per sezione a T
            ElseIf sez_T = 1 Then
                If TextBox_T_Bg.Text <> "" And TextBox_T_Bp.Text <> "" And TextBox_T_Hg.Text <> "" And TextBox_T_Hp.Text <> "" And TextBox_T_Asl.Text <> "" And TextBox_T_Ail.Text <> "" Then

                    Bg = CDbl(TextBox_T_Bg.Text)
                    Bp = CDbl(TextBox_T_Bp.Text)
                    Hg = CDbl(TextBox_T_Hg.Text)
                    Hp = CDbl(TextBox_T_Hp.Text)
                    Asl = CDbl(TextBox_T_Asl.Text)
                    Ail = CDbl(TextBox_T_Ail.Text)

                    Dim Nu As Double

                    If TextBox_fcd.Text <> "" And TextBox_fy.Text <> "" And TextBox_k.Text <> "" Then
                        If k > 1 Then
                            ' Concrete area is Bg*Hp + Bp*(Hg-Hp). Example: Bg=600, Hp=150,
                            ' Bp=300, Hg=600 gives 90000 + 135000 = 225000.
                            Nu = ((Bg * Hp + Bp * (Hg - Hp)) * k * fcd + (Asl + Ail) * fy) / 1000
                        Else
                            Nu = ((Bg * Hp + Bp * (Hg - Hp)) * fcd + (Asl + Ail) * fy) / 1000
                        End If

                        TextBox_Nu.Text = Nu
                        TextBox_Nu.Text = FormatNumber(TextBox_Nu.Text, 3)

                    End If

                    Dim nu_val As Double

                    If RadioButton_loadratio.Checked = True Then

                        'load ratio forzante
                        If TextBox_load_ratio.Text <> "" Then
                            If TextBox_load_ratio.Text = "-" Then
                                Exit Sub
                            Else
                                TextBox_load_ratio.BackColor = Color.White
                                nu_val = CDbl(TextBox_load_ratio.Text)
                            End If
                            Nsd = nu_val * Nu

                            TextBox_Nsd.Text = Nsd
                            TextBox_Nsd.Text = FormatNumber(TextBox_Nsd.Text, 3)
                        End If

                    ElseIf RadioButton_Nsd.Checked = True Then

                        'Nsd forzante
                        If TextBox_Nsd.Text <> "" Then
                            If TextBox_Nsd.Text = "-" Then
                                Exit Sub
                            Else
                                TextBox_Nsd.BackColor = Color.White
                                Nsd = CDbl(TextBox_Nsd.Text)
                            End If
                            nu_val = Nsd / Nu

                            TextBox_load_ratio.Text = nu_val
                            TextBox_load_ratio.Text = FormatNumber(TextBox_load_ratio.Text, 3)
                        End If
                    End If

                    If TextBox_Ecm.Text <> "" And TextBox_Es.Text <> "" And ecu > ec0 And TextBox_Nsd.Text <> "" Then

                        If Nsd > 0.0 Then
                            'soluzione numerica dell'equazione segno(N)*N=Ecm*b*H*eps(ecm).All'interno dell'm-file segno(N)*N=f(eps(cm)) 
                            'è stato definito il parametro b che equivale a Ecm*b*H
                            'Procedimento più rapido e stabile di tipo dicotomico: fissa ponendo segno(N)>0 un interavallo di soluzione tra due
                            'valori estremi di eps(cm) tali per cui f(eps(ecm))>0 per eps(ecm)=eps(ecu) e f(eps(cm))<0 per eps(ecm)=0;
                            '1)se il segno di f(ecm)<0 sceglie f(a)=f(eps(ecm)) dove a è un intermedio espresso,per naturale design,come (eps(ecu)-0)/2 e give as output the deformation of the section
                            '2)se il segno di f(ecm)>0 sceglie f(b)=f(eps(ecm)) dove b=eps(ecu) e give as output the deformation of the section
                            'OSS:f(eps(ecm)) è monotona crescente.La convergenza tra le due soluzioni a e b permette di ottenere la soluzione Nu

                            Dim vetta(50000) As Double
                            Dim eps_a, eps_b As Double
                            Dim contatore As Integer

                            Try
                                If k > 1 Then
                                    eps_a = 0.0
                                    eps_b = ecu
                                End If
                                If k = 1 Then
                                    eps_a = 0.0
                                    eps_b = ec0
                                End If
                                If k < 1 Then
                                    eps_a = 0.0
                                    eps_b = ec0
                                End If

                                Dim f_a, i_estremo_a, j_estremo_b, f_b, i_intermedio, f_intermedio As Double

                                Do
                                    f_a = convergenza_eps0(eps_a)
                                    f_b = convergenza_eps0(eps_b)
                                    If f_a > f_b Then
                                        i_estremo_a = f_a
                                        j_estremo_b = f_b
                                    Else
                                        i_estremo_a = f_a
                                        j_estremo_b = f_b
                                    End If

                                    'stabilito adesso se al variare di eps(cm) la funzione eseg(eps(ecm))=f(eps(ecm))=0 ∀eps(ecm) i_estremo_a<0 e j_estremo_b>0 allora:
                                    i_intermedio = (eps_a + eps_b) / 2
                                    f_intermedio = convergenza_eps0(i_intermedio)
                                    If f_intermedio > 0 Then
                                        eps_b = i_intermedio
                                    Else
                                        eps_a = i_intermedio
                                    End If

                                    contatore = contatore + 1
                                    vetta(contatore) = f_intermedio

                                    If contatore = 4 Then
                                        If vetta(contatore) = vetta(contatore - 2) Then
                                            ' Same elastic estimate as the rectangular case, with
                                            ' the concrete area of this section.
                                            eps0 = (Nsd * 1000) / (Bg * Hp + Bp * (Hg - Hp) + Es / Ecm * (Asl + Ail)) / Ecm
                                            Exit Try
                                        End If
                                    End If

                                    If contatore = 10000 Then
                                        eps0 = (Nsd * 1000) / (Bg * Hp + Bp * (Hg - Hp) + Es / Ecm * (Asl + Ail)) / Ecm
                                        Exit Try
                                    End If

                                Loop While Math.Abs(f_intermedio) > 0.0000000001

                                eps0 = i_intermedio
                            Catch ex As Exception
                                eps0 = (Nsd * 1000) / (Bg * Hp + Bp * (Hg - Hp) + Es / Ecm * (Asl + Ail)) / Ecm
                            End Try

                        Else
                            eps0 = Nsd * 1000 / (Es * (Asl + Ail))
                        End If

                        If CheckBox_epsm.Checked = False Then
                            epsm = 1.5 * ecu
                            TextBox_epsm.Text = epsm
                            TextBox_epsm.Text = FormatNumber(TextBox_epsm.Text, 4)
                        Else
                            epsm = CDbl(TextBox_epsm.Text)
                        End If

                        TextBox_eps0.Text = eps0
                        TextBox_eps0.Text = FormatNumber(TextBox_eps0.Text, 4)

                    End If

                End If

            End If

        Catch ex As InvalidCastException
            Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        ' Runs only when the Try finished without an exception; the exits at the "-" checks and in
        ' the Catch blocks skip this cleanup.
        If TextBox_alfa.Text = "Non un numero reale" Then : TextBox_alfa.Text = "" : End If
        If TextBox_ect0.Text = "Non un numero reale" Then : TextBox_ect0.Text = "" : End If
        If TextBox_ectu.Text = "Non un numero reale" Then : TextBox_ectu.Text = "" : End If

    End Sub

End Class
