' Builds the axial-force/bending-moment interaction domain of a rectangular or T-shaped
' reinforced-concrete section, writes it to the "M-N" table of dominio and plots that table in
' Chart_M_N. A single click handler runs two passes, the second over the section mirrored top to
' bottom with its moments stored negated, between an opening row and a closing row at the
' pure-tension point. When k ≥ 1, each pass moves the neutral axis with the top fibre held at ecu
' and keeps every state whose moment is not negative. Otherwise it steps the axial force, finds a
' starting strain by bisection on convergenza_eps0, raises the top strain in 40 steps, balances
' each step by bisection on the neutral axis and keeps the largest moment. Concrete forces come
' from closed-form integrals of a stress curve between band strains; bar forces come from a law
' that depends on snellezza.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler does nothing unless dati_pronti accepts the code that verify_mn returns. After
    ''' that it refreshes parameters through definizione_parametri and calls the rectangle or T
    ''' update handler with the same sender and e, before any section field is read here. Every
    ''' later step reads form-level fields such as H, Hg, Asl, Ail, fy, fcd and k, so those calls
    ''' must come first.
    ''' </summary>
    Private Sub Button_disegna_diagramma_mn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_disegna_diagramma_mn.Click
        Dim verifica As Integer
        verifica = verify_mn(verifica)
        If dati_pronti(verifica) Then
            Call definizione_parametri()
            If sez_rettangolare = 1 Then
                Call Button_R_agg_sez_Click(sender, e)
            ElseIf sez_T = 1 Then
                Call Button_T_agg_sez_Click(sender, e)
            ElseIf sez_circolare = 1 Then
            End If
            ' ksi_ytmax is the neutral-axis depth measured down from the top fibre. Every strain
            ' below is ycu times a signed distance from it. The k ≥ 1 sweep sets it on a fixed
            ' schedule, and the force sweep solves for it by bisection.
            Dim ksi_ytmax As Double     'valore della posizione dell'asse neutro
            Dim ksi_t As Double         'posizione dell'asse neutro ricavata dall'equilibrio alla traslazione
            Dim ksi_new_secante As Double
            Dim max_ksi_ytmax As Double
            Dim min_ksi_ytmax As Double
            Dim n_estremo_inf, n_estremo_sup, n_new_secante, n_piccolo, n_grande As Double
            Dim vett_epst() As Double
            ReDim vett_epst(0 To 50000)
            ' vett_eps0 records the eps0 bisection residual at index z1. z1 starts at 1 and that
            ' search stops at 10000 iterations, so the upper bound of 50000 is never reached.
            Dim vett_eps0() As Double
            ReDim vett_eps0(0 To 50000)
            Dim epstop, epstopi, ycu As Double      'deformazione della fibra superiore e curvatura
            Dim epscs, epsci, epscsp, epscip, epssl, epsil, epsi As Double
            Dim epstopp_new, epstop_new, epstopp_newi, epstop_newi As Double
            Dim ssl, sil As Double                  'tensioni nelle armature superiore e inferiore
            Dim cat_epst, ksibetap, catbetap, ksibetap_T, catbetapp, ksibetapp As Double
            Dim cat_epsci, ksibetapi, catbetapi, ksibetapi_T, catbetapip, ksibetapip As Double
            Dim Rcc, Rss, Rsi, Rci, RccT, RccP, RciT, RciP As Double
            Dim bSed, bSsd, bSid, bSci, bSedT, bSedP, bSciP As Double
            Dim Nrd1, Mrd1, Mrd_0, Mrd0, k_ett As Double
            Dim j As Integer
            ' hu is the depth used for the lower bar strain, epsil = ycu·(hu − ksi_ytmax). It is
            ' set once here and set again in the second pass, after ci has been swapped with cs.
            If sez_rettangolare = 1 Then
                hu = H - ci 'distanza fibre
            ElseIf sez_T = 1 Then
                hu = Hg - ci
            End If
            'In questa parte di codice si definisce l'approccio utilizzato
            Approccio = ""
            ' Approccio picks which closed-form concrete curve applies when k < 1. Button text
            ' other than A, B or C leaves it empty, and then none of the A, B or C blocks assigns
            ' cat_epst or ksibetap, so those keep their earlier values.
            If Button_approccio.Text = "A" Then
                Approccio = "A"
            ElseIf Button_approccio.Text = "B" Then
                Approccio = "B"
            ElseIf Button_approccio.Text = "C" Then
                Approccio = "C"
            End If
            Dim parametro_m As Double
            ' parametro_m and parametro_beta only shape esd. parametro_alfa, further down, sets
            ' how fast the stress of a compressed bar decays once its strain passes esd.
            parametro_m = 650
            Dim parametro_beta As Double
            parametro_beta = 0.47
            ' esd grows quickly as snellezza falls. For snellezza = 10, exp(−4.7) ≈ 0.0091, so esd
            ' ≈ (1 + 5.9)·eyd ≈ 6.9·eyd. For snellezza = 20, exp(−9.4) ≈ 8.3e-5, so esd ≈
            ' 1.05·eyd. The stress laws read esd only for compressed bars with snellezza from 8 to
            ' 20.
            esd = (1 + parametro_m * Math.Exp(-1 * parametro_beta * snellezza)) * eyd
            Dim parametro_alfa As Double
            parametro_alfa = 0.2
            Dim K_Muller As Double
            ' K_Muller scales tau_bu. If neither option is checked it keeps its default of 0,
            ' which makes tau_bu 0, and the decay branch of the bar laws then tends to zero
            ' instead of a positive floor.
            If RadioButton_lisce.Checked Then
                K_Muller = 2.8
            ElseIf RadioButton_nervate.Checked Then
                K_Muller = 6
            End If
            Dim tau_bu As Double
            ' tau_bu is the floor that the exponential decay of a compressed bar approaches.
            ' Dividing by snellezza = 0 gives infinity for a Double, but in that case the
            ' snellezza < 8 branch is taken and tau_bu is never read.
            tau_bu = Es * eyd * K_Muller / snellezza
            Dim N_trazione As Double    'sforzo assiale di trazione pura
            Dim Nu As Double
            ' Both bar groups at fy in tension give the pure-tension force; tension is negative
            ' throughout. For example, Asl + Ail = 2000 with fy = 400 gives −800. This value is
            ' where the force sweep starts (Nsd) and the N of the first and last table rows.
            N_trazione = -(Asl + Ail) * fy / 1000  'questo utile per la ricerca del punto a trazione pura
            ' Nu and Polo are converted implicitly from text. Text that is not a number raises an
            ' InvalidCastException, which this handler does not catch.
            Nu = TextBox_Nu.Text
            Nsd = N_trazione
            Polo = TextBox_polo.Text
            Dim reiterazione As Integer  'indice corrispondente alla parte positiva e negativa del diagramma
            Dim nloop As Integer        'numero di punti inseriti nel diagramma
            Dim n_punti As Double       'punti nei quali si suddivide il diagramma
            Dim ksi_min As Double       'numero di passi nel primo tratto delle deformazioni
            Dim ksi_max As Double       'numero di passi nel secondo tratto delle deformazioni

            nloop = 0
            ' n_punti sets the number of samples in each pass. It counts neutral-axis positions in
            ' the k ≥ 1 sweep and axial-force levels in the force sweep.
            n_punti = TextBox_p.Text
            ' ksi_min and ksi_max are step counts, not depths. Together they give 10 + 30 = 40
            ' top-strain values per force level: the first ten end exactly at ec0, and the other
            ' thirty end at epsm.
            ksi_min = 10
            ksi_max = 30

            ' The range 0 to n_punti − 1 matches both sweep counters, lambda_po and alpha, which
            ' are assigned straight to Value on every step.
            ProgressBar_M_N.ProgressBar_dominio.Minimum = 0
            ProgressBar_M_N.ProgressBar_dominio.Maximum = n_punti - 1

            ' DataSet.Clear removes the rows of every table but keeps their columns. The schema is
            ' therefore built only on the first click, guarded by utilizzo_dominio, and later
            ' clicks only replace the data.
            dominio.Clear()
            If utilizzo_dominio = False Then
                dominio.Tables.Add("M-N")
                ' id holds the running point counter nloop. The rows of pass 2 and of the force
                ' sweep fill only id, N, M and χ; the remaining columns stay empty in those rows.
                dominio.Tables("M-N").Columns.Add("id")
                dominio.Tables("M-N").Columns.Add("N", GetType(Double))
                dominio.Tables("M-N").Columns.Add("M", GetType(Double))
                dominio.Tables("M-N").Columns.Add("χ", GetType(Double))
                dominio.Tables("M-N").Columns.Add("x", GetType(Double))
                dominio.Tables("M-N").Columns.Add("esl", GetType(Double))
                dominio.Tables("M-N").Columns.Add("eil", GetType(Double))
                dominio.Tables("M-N").Columns.Add("ssl", GetType(Double))
                dominio.Tables("M-N").Columns.Add("sil", GetType(Double))
                ' In the first pass of the k ≥ 1 sweep, psi receives cat_epst and lambda receives
                ' ksibetapi. bcc, bss and bsi receive the lever arms bSed, bSsd and bSid, in the
                ' order of the Add call further down.
                dominio.Tables("M-N").Columns.Add("psi", GetType(Double))
                dominio.Tables("M-N").Columns.Add("lambda", GetType(Double))
                dominio.Tables("M-N").Columns.Add("Rcc", GetType(Double))
                dominio.Tables("M-N").Columns.Add("Rss", GetType(Double))
                dominio.Tables("M-N").Columns.Add("Rsi", GetType(Double))
                dominio.Tables("M-N").Columns.Add("bcc", GetType(Double))
                dominio.Tables("M-N").Columns.Add("bss", GetType(Double))
                dominio.Tables("M-N").Columns.Add("bsi", GetType(Double))
            End If

            utilizzo_dominio = True

            'il ciclo for seguente permette di costruire l'inviluppo del diagramma M-N affrontando prima il caso in cui si ha trazione nelle fibre inf.
            'e compressione in quelle sup. e successivamente quello opposto

            'prima si calcolano i valori nulli dello sforzo assiale e dei momenti
            If sez_rettangolare = 1 Then
                ' Moment about the pole with both bars yielding in tension. The top bar sits H −
                ' Polo − cs above the pole and the bottom bar Polo − ci below it. With Asl = Ail =
                ' 1000, fy = 400, H = 500, Polo = 250 and cs = ci = 40 the two terms cancel to 0.
                ' With Ail = 1500 the result is (−8.4e7 + 1.26e8)/1e6 = 42.
                Mrd_0 = (-(Asl * fy * (H - Polo - cs)) + Ail * fy * (Polo - ci)) / 1000000
                ' The opening row sits at index 0. Every later Add is preceded by nloop = nloop +
                ' 1, so nloop always equals the index of the last row added. The duplicate check
                ' near the end relies on this.
                dominio.Tables("M-N").Rows.Add(0, N_trazione, Mrd_0, 0)
            ElseIf sez_T = 1 Then
                Mrd_0 = (-(Asl * fy * (Hg - Polo - cs)) + Ail * fy * (Polo - ci)) / 1000000
                dominio.Tables("M-N").Rows.Add(0, N_trazione, Mrd_0, 0)
            End If

            ProgressBar_M_N.Show()


            ' The second pass mirrors the section: top and bottom bar areas and covers are
            ' swapped, and the pole is reflected as H − polo. The same top-compression formulas
            ' then give the branch of opposite sign, which is why its moments are stored negated.
            ' A T is turned upside down as well: widths Bg/Bp swapped, flange depth Hg − Hp.
            ' These fields still hold the swapped values when the routine ends.
            For reiterazione = 1 To 2
                ' In pass 2 the values are read again from the text boxes instead of being swapped
                ' in memory, so pass 2 starts from the typed input. H is not reassigned for the
                ' rectangle because mirroring keeps the depth. Subtracting one text from another
                ' converts both to Double: with H = 500 and a pole of 200, Polo becomes 300.
                If reiterazione = 2 Then
                    If sez_rettangolare = 1 Then
                        Asl = TextBox_R_Ail.Text
                        Ail = TextBox_R_Asl.Text
                        cs = TextBox_R_ci.Text
                        ci = TextBox_R_cs.Text
                        hu = H - ci
                        Polo = TextBox_R_H.Text - TextBox_polo.Text
                    ElseIf sez_T = 1 Then
                        Asl = TextBox_T_Ail.Text
                        Ail = TextBox_T_Asl.Text
                        cs = TextBox_T_ci.Text
                        ci = TextBox_T_cs.Text
                        hu = Hg - ci
                        Bg = TextBox_T_Bp.Text
                        Bp = TextBox_T_Bg.Text
                        Hp = TextBox_T_Hg.Text - TextBox_T_Hp.Text
                        Polo = TextBox_T_Hg.Text - TextBox_polo.Text
                    End If

                    ' Pass 2 of the force sweep starts at Nu and walks down by the same step that
                    ' pass 1 used upward. The k ≥ 1 sweep never reads Nsd.
                    Nsd = Nu
                End If
                ' In this branch the top fibre is held at ecu and the neutral axis is moved. Each
                ' state gives one (N, M) point directly, with no equilibrium search.
                If k >= 1 Then '''''''''''''''costruzione diagramma nel caso di axy90
                    Dim limite1 As Integer
                    Dim limite2 As Integer
                    Dim resto_p As Double
                    Dim lambda_po As Double
                    Dim check_ytmax_Asu As Boolean  'permette di stimare se il progresso del calcolo rientra nella zona sotto il calcestruzzo
                    check_ytmax_Asu = False
                    ' The samples are split into limite1 small steps and limite2 large steps. For
                    ' n_punti = 100 the split is 50 and 50. For n_punti = 101, Mod 2 gives 1, so
                    ' limite1 = 50.5 + 0.5 = 51 and limite2 = 50.
                    resto_p = n_punti Mod 2
                    If resto_p = 0 Then
                        limite1 = n_punti / 2
                        limite2 = n_punti / 2
                    Else
                        limite1 = n_punti / 2 + 0.5
                        limite2 = n_punti / 2 - 0.5
                    End If
                    For lambda_po = 0 To n_punti - 1
                        ProgressBar_M_N.ProgressBar_dominio.Value = lambda_po
                        If sez_rettangolare = 1 Then
                            If reiterazione = 1 Then
                                ' Pass-1 schedule, traced with n_punti = 100 and H = 500. Step 0
                                ' moves from 0 to 10. Step 1 resets to 0.0001 and adds 10. By step
                                ' 50 the depth is about 500. Steps 51 to 99 add 990 each, ending
                                ' near 49010, about 98·H, where the whole section is compressed.
                                If lambda_po = 1 Then ksi_ytmax = 0.0001
                                If lambda_po <= limite1 Then 'quando si esaurisce il primo intervallo
                                    ksi_ytmax = ksi_ytmax + H / limite1
                                Else
                                    ksi_ytmax = ksi_ytmax + (100 * H - H) / limite2
                                End If
                            Else
                                ' Mirror of the first pass. Step 1 restarts from 100·H; about H is
                                ' reached after limite2 large steps, then small steps of H/limite1
                                ' go toward the top fibre.
                                If lambda_po = 1 Then ksi_ytmax = 100 * H
                                ' Traced with the same numbers: step 1 gives 50000 − 990 = 49010,
                                ' step 50 lands on 500, and 49 steps of 10 then end at 10.
                                If lambda_po <= limite2 Then 'quando si esaurisce il primo intervallo
                                    ksi_ytmax = ksi_ytmax - (100 * H - H) / limite2
                                Else
                                    ksi_ytmax = ksi_ytmax - H / limite1
                                End If

                            End If
                        ElseIf sez_T = 1 Then
                            If reiterazione = 1 Then
                                ' The T section uses the same schedule with Hg in place of H.
                                If lambda_po = 1 Then ksi_ytmax = 0.0001
                                If lambda_po <= limite1 Then 'quando si esaurisce il primo intervallo
                                    ksi_ytmax = ksi_ytmax + Hg / limite1
                                Else
                                    ksi_ytmax = ksi_ytmax + (100 * Hg - Hg) / limite2
                                End If
                            Else
                                If lambda_po = 1 Then ksi_ytmax = 100 * Hg
                                If lambda_po <= limite2 Then 'quando si esaurisce il primo intervallo
                                    ksi_ytmax = ksi_ytmax - (100 * Hg - Hg) / limite2
                                Else
                                    ksi_ytmax = ksi_ytmax - Hg / limite1
                                End If

                            End If
                        End If

                        ' The strain profile is linear: at depth y it equals ycu·(ksi_ytmax − y),
                        ' positive in compression. With the top fixed at ecu, the curvature ycu
                        ' shrinks as the neutral axis moves down.
                        epstop = ecu
                        ycu = epstop / ksi_ytmax

                        If sez_rettangolare = 1 Then
                            'questa porzione di codice riguarda il caso rettangolare
                            If ycu * (ksi_ytmax - H) > 0 Then
                                epscs = ycu * (ksi_ytmax - H)
                            Else
                                epscs = 0

                            End If
                            ' epsci is the strain where the concrete tension zone begins. It is 0
                            ' whenever the top is compressed, so tension bands start at zero
                            ' strain.
                            If epstop > 0 Then
                                epsci = 0
                            Else
                                epsci = -epstop
                            End If
                            ' The lower bar strain and epsi have their sign flipped so that
                            ' tension is positive. Example with ecu = 0.0035, ksi_ytmax = 200, H =
                            ' 500 and cs = ci = 40 (hu = 460): ycu = 1.75e-5, epssl = 0.0028,
                            ' epsil = 0.00455, epsi = 0.00525, and epscs = 0.
                            epssl = ycu * (ksi_ytmax - cs)
                            epsil = ycu * (hu - ksi_ytmax)
                            epsi = ycu * (H - ksi_ytmax)
                        ElseIf sez_T = 1 Then
                            'qui ho inserito il codice relativo alla sezione a T
                            If ycu * (ksi_ytmax - Hg) > 0 Then
                                epscs = ycu * (ksi_ytmax - Hg)
                            Else
                                epscs = 0
                            End If
                            ' epscsp is the compressive strain at depth Hp when the neutral axis
                            ' is deeper than Hp. epscip is the tensile strain at depth Hp when the
                            ' neutral axis is shallower. At most one of the two is non-zero.
                            If ycu * (ksi_ytmax - Hp) > 0 Then
                                epscsp = ycu * (ksi_ytmax - Hp)
                            Else
                                epscsp = 0
                            End If
                            If ycu * (Hp - ksi_ytmax) > 0 Then
                                epscip = ycu * (Hp - ksi_ytmax)
                            Else
                                epscip = 0
                            End If
                            If epstop > 0 Then
                                epsci = 0
                            Else
                                epsci = -epstop
                            End If
                            epssl = ycu * (ksi_ytmax - cs)
                            epsil = ycu * (hu - ksi_ytmax)
                            epsi = ycu * (Hg - ksi_ytmax)

                        End If

                        ' p turns the concrete tension terms on or off. It is 1 only when
                        ' RadioButton_si is checked and the bottom fibre is in tension. If neither
                        ' option is checked, p keeps the value it had before.
                        If RadioButton_si.Checked And epsi > 0 Then
                            p = 1
                        ElseIf RadioButton_si.Checked And epsi <= 0 Then
                            p = 0
                        ElseIf RadioButton_no.Checked Then
                            p = 0
                        End If

                        'la sezione seguente consente di stimare lo sforzo sulle barre con l'ipotesi di legame elasto-perfettamente plastico
                        If Math.Abs(epssl) <= eud Then
                            If epssl < 0 Then
                                If Math.Abs(epssl) > eyd Then
                                    ssl = -fy
                                Else
                                    ssl = epssl * Es
                                End If
                            ElseIf snellezza > 30 Then
                                If Math.Abs(epssl) < (scr / Es) Then ssl = epssl * Es Else ssl = 0
                            Else
                                If Math.Abs(epssl) > eyd Then
                                    If snellezza < 8 Then
                                        ssl = fy
                                    ElseIf snellezza <= 20 Then
                                        If epssl < esd Then
                                            ssl = fy
                                        Else
                                            ' Worked decay: at epssl = 2·esd the exponent is −0.2,
                                            ' so ssl ≈ tau_bu + 0.82·(fy − tau_bu). As the strain
                                            ' grows, the stress tends towards tau_bu. At epssl =
                                            ' esd the result is exactly fy, so the curve joins the
                                            ' flat branch without a jump.
                                            ssl = tau_bu + (fy - tau_bu) * Math.Exp(-parametro_alfa * ((epssl / esd) - 1))
                                        End If
                                    Else
                                        ssl = 0
                                    End If
                                Else
                                    ssl = epssl * Es
                                End If
                            End If
                        Else
                            ssl = 0
                        End If

                        'la sezione seguente consente di stimare lo sforzo sulle barre con l'ipotesi di legame elasto-perfettamente plastico
                        If Math.Abs(epsil) <= eud Then
                            If epsil > 0 Then
                                If Math.Abs(epsil) > eyd Then
                                    sil = fy
                                Else
                                    sil = epsil * Es
                                End If
                            ElseIf snellezza > 30 Then
                                If Math.Abs(epsil) < (scr / Es) Then sil = epsil * Es Else sil = 0
                            Else
                                If Math.Abs(epsil) > eyd Then
                                    If snellezza < 8 Then
                                        sil = -fy
                                    ElseIf snellezza <= 20 Then
                                        If epsil > -esd Then
                                            sil = -fy
                                        Else
                                            ' This is the decay branch with its sign reversed. It
                                            ' uses |epsil|, so the ratio to esd is the same as for
                                            ' the top bar.
                                            sil = -(tau_bu + (fy - tau_bu) * Math.Exp(-parametro_alfa * ((Math.Abs(epsil) / esd) - 1)))
                                        End If
                                    Else
                                        sil = 0
                                    End If
                                Else
                                    sil = epsil * Es
                                End If
                            End If
                        Else
                            sil = 0
                        End If


                        ' Each strain state is split into up to two bands. The rectangle uses only
                        ' j = 1, and j = 2 leaves the loop at once. The T section splits at depth
                        ' Hp, and when the neutral axis stays above Hp its j = 2 zeroes the lower
                        ' band and goes straight to the tension part.
                        For j = 1 To 2
                            If sez_rettangolare = 1 Then
                                ' A negative depth would leave no compressed concrete, so the
                                ' coefficients are zeroed and only the tension part is evaluated.
                                If ksi_ytmax < 0 Then
                                    cat_epst = 0
                                    ksibetap = 0
                                    GoTo Trazione_1
                                ElseIf j = 1 Then
                                    epstopp_new = epscs
                                    epstop_new = epstop
                                ElseIf j = 2 Then
                                    Exit For
                                End If
                            End If
                            If sez_T = 1 Then
                                If ksi_ytmax < 0 Then
                                    catbetap = 0
                                    ksibetap_T = 0
                                    catbetapp = 0
                                    ksibetapp = 0
                                    GoTo Trazione_1
                                ElseIf ksi_ytmax > Hp Then
                                    If j = 1 Then
                                        epstopp_new = epscsp
                                        epstop_new = epstop
                                    ElseIf j = 2 Then
                                        epstopp_new = epscs
                                        epstop_new = epscsp
                                    End If
                                ElseIf j = 1 Then
                                    epstopp_new = epscs
                                    epstop_new = epstop
                                ElseIf j = 2 Then
                                    catbetapp = 0
                                    ksibetapp = 0
                                    GoTo Trazione_1
                                End If
                            End If

                            ' cat_epst is the integral of the stress curve, divided by fcd, from
                            ' epstopp_new to epstop_new, then divided by epstop_new. Since
                            ' epstop_new/ycu is the distance from the neutral axis to the band's
                            ' upper edge, width·that distance·cat_epst·fcd gives the force.
                            ' ksibetap places the resultant below that edge as a fraction of the
                            ' same distance. Here the curve is 2ε/ec0 − (ε/ec0)² up to ec0 and 1
                            ' up to ecu, plus (k − 1)·ε/ecu throughout, and 0 past ecu.
                            If k >= 1 Then
                                'il codice seguente determina i parametri "cat_epst" e "ksibetap" a seconda delle regole dell'EC2, dell'approccio A,B o C
                                'cat_epst = coefficiente utile per la determinazione della risultante
                                'ksibetap = coefficiente utile per la determinazione del braccio della risultante
                                If epstopp_new < ec0 Then
                                    ' Both strains are below ec0. Worked case with k = 1 and
                                    ' epstopp_new = 0: as epstop_new approaches ec0, cat_epst
                                    ' tends to 2/3 and ksibetap to 3/8.
                                    If epstop_new < ec0 Then
                                        cat_epst = (1 / (6 * epstop_new * ec0 ^ 2 * ecu)) * (-3 * (-1 + k) * (epstopp_new - epstop_new) * (epstopp_new + epstop_new) * ec0 ^ 2 + _
                                                                                                         2 * (epstopp_new ^ 3 - epstop_new ^ 2 * (epstop_new - 3 * ec0) - _
                                                                                                                      3 * epstopp_new ^ 2 * ec0) * ecu)
                                        ksibetap = (epstopp_new - epstop_new) * (2 * (-1 + k) * (2 * epstopp_new + epstop_new) * ec0 ^ 2 - _
                                                                       (3 * epstopp_new ^ 2 + 2 * epstopp_new * epstop_new + epstop_new ^ 2 - _
                                                                                   4 * (2 * epstopp_new + epstop_new) * ec0) * ecu) / _
                                                               (-6 * (-1 + k) * epstop_new * (epstopp_new + epstop_new) * ec0 ^ 2 + _
                                                                                      4 * epstop_new * (epstopp_new ^ 2 + epstopp_new * epstop_new + _
                                                                                                 epstop_new ^ 2 - 3 * (epstopp_new + epstop_new) * ec0) * ecu)
                                        ' A band of zero strain makes both closed forms 0/0.
                                        ' Zeroing them keeps NaN out of the force and moment sums.
                                        If epstop_new = 0 Then
                                            cat_epst = 0
                                            ksibetap = 0
                                        End If 'poichè facendo il calcolo ho un risultato errato

                                    ElseIf epstop_new > ecu Then

                                        cat_epst = (1 / (6 * epstop_new * ec0 ^ 2 * ecu)) * (3 * epstopp_new ^ 2 * ec0 * (ec0 - k * ec0 - 2 * ecu) + _
                                                                                                        2 * epstopp_new ^ 3 * ecu + ec0 ^ 2 * ecu * (-2 * ec0 + 3 * (1 + k) * ecu))


                                        ksibetap = 1 + (-3 * epstopp_new ^ 4 * ecu + ec0 ^ 4 * ecu - 2 * (1 + 2 * k) * ec0 ^ 2 * ecu ^ 3 + _
                                                                                    4 * epstopp_new ^ 3 * ec0 * ((-1 + k) * ec0 + 2 * ecu)) / _
                                                                                    (2 * epstop_new * (3 * epstopp_new ^ 2 * ec0 * (ec0 - k * ec0 - 2 * ecu) + _
                                                                                                           2 * epstopp_new ^ 3 * ecu + ec0 ^ 2 * ecu * (-2 * ec0 + 3 * (1 + k) * ecu)))



                                    Else
                                        ' Here the band spans the curve from below ec0 up to a
                                        ' strain between ec0 and ecu. Worked case with k = 1, ec0
                                        ' = 0.002, ecu = 0.0035, epstopp_new = 0 and epstop_new =
                                        ' ecu: cat_epst = 1 − 0.002/0.0105 ≈ 0.810 and ksibetap =
                                        ' 49.5e-6/119e-6 ≈ 0.416.
                                        cat_epst = (6 * epstop_new + 2 * (epstopp_new ^ 3 - 3 * epstopp_new ^ 2 * ec0 - ec0 ^ 3) / _
                                                    ec0 ^ 2 + 3 * (-1 + k) * (-epstopp_new + epstop_new) * (epstopp_new + epstop_new) / ecu) / (6 * epstop_new)

                                        ksibetap = (2 * (-1 + k) * (epstopp_new - epstop_new) ^ 2 * (2 * epstopp_new + epstop_new) * ec0 ^ 2 + _
                                                    (-3 * epstopp_new ^ 4 - 12 * epstopp_new ^ 2 * epstop_new * ec0 + _
                                                    4 * epstopp_new ^ 3 * (epstop_new + 2 * ec0) + ec0 ^ 2 * (6 * epstop_new ^ 2 - _
                                                    4 * epstop_new * ec0 + ec0 ^ 2)) * ecu) / _
                                                    (6 * (-1 + k) * epstop_new * (-epstopp_new ^ 2 + epstop_new ^ 2) * ec0 ^ 2 + _
                                                    4 * epstop_new * (epstopp_new ^ 3 - 3 * epstopp_new ^ 2 * ec0 + (3 * epstop_new - ec0) * ec0 ^ 2) * ecu)
                                    End If

                                ElseIf epstopp_new < ecu Then 'la fibra va da un eps>ec0 a un eps<ecu
                                    If epstop_new > ecu Then
                                        cat_epst = -((epstopp_new - ecu) * ((-1 + k) * epstopp_new + ecu + k * ecu) / (2 * epstop_new * ecu))
                                        ksibetap = -(((-1 + k) * epstopp_new * (2 * epstopp_new - 3 * epstop_new) + _
                                                        (epstopp_new + 2 * k * epstopp_new - 3 * (1 + k) * epstop_new) * ecu + (1 + 2 * k) * ecu ^ 2) / _
                                                        (3 * epstop_new * ((-1 + k) * epstopp_new + ecu + k * ecu)))

                                    Else
                                        cat_epst = -((epstopp_new - epstop_new) * ((-1 + k) * (epstopp_new + epstop_new) + (2 * ecu)) / (2 * epstop_new * ecu))
                                        ksibetap = -((epstopp_new - epstop_new) * ((-1 + k) * (2 * epstopp_new + epstop_new) + 3 * ecu) / _
                                                                   (3 * (-1 + k) * epstop_new * (epstopp_new + epstop_new) + 6 * epstop_new * ecu))
                                    End If
                                ElseIf epstopp_new > ecu Then
                                    ' The whole band lies past ecu and carries no concrete stress.
                                    ' A lower strain exactly equal to ecu matches none of the
                                    ' branches and keeps the earlier values.
                                    cat_epst = 0
                                    ksibetap = 0

                                End If
                            End If
                            ' For k < 1, approach A integrates a single third-degree curve from 0
                            ' to ecu, with stress 0 past ecu. These blocks are repeated verbatim
                            ' in the force sweep below.
                            If k < 1 And Approccio = "A" Then
                                If epstopp_new < ecu Then 'la fibra va da un eps>ec0 a un eps<ecu questa condizione va generalizzata per la funzione
                                    If epstop_new < ecu Then
                                        cat_epst = (k * ec0 ^ 2 * (-3 * epstopp_new ^ 4 + 3 * epstop_new ^ 4 + _
                                                                8 * (epstopp_new ^ 3 - epstop_new ^ 3) * ec0 + 6 * (-epstopp_new ^ 2 + epstop_new ^ 2) * ec0 ^ 2) + _
                                                                6 * ec0 * (epstopp_new ^ 4 - epstop_new ^ 3 * (epstop_new - 2 * ec0) - _
                                                                2 * epstopp_new ^ 3 * ec0) * ecu - 3 * (epstopp_new - epstop_new) * _
                                                                (epstopp_new + epstop_new) * (epstopp_new ^ 2 + epstop_new ^ 2 - _
                                                                 6 * ec0 ^ 2) * ecu ^ 2 + 4 * (epstopp_new ^ 3 - epstop_new ^ 2 * _
                                                                (epstop_new - 3 * ec0) - 3 * epstopp_new ^ 2 * ec0) * ecu ^ 3) / _
                                                                (12 * epstop_new * ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)

                                        ksibetap = 1 - (15 * epstopp_new ^ 4 * (2 * k * ec0 ^ 3 - 3 * ec0 ^ 2 * ecu + ecu ^ 3) - _
                                                                 15 * epstop_new ^ 4 * (2 * k * ec0 ^ 3 - 3 * ec0 ^ 2 * ecu + ecu ^ 3) - _
                                                                 12 * epstopp_new ^ 5 * (k * ec0 ^ 2 + ecu * (-2 * ec0 + ecu)) + _
                                                                 12 * epstop_new ^ 5 * (k * ec0 ^ 2 + ecu * (-2 * ec0 + ecu)) - _
                                                                 20 * epstopp_new ^ 3 * ec0 * (k * ec0 ^ 3 + ecu ^ 2 * (-3 * ec0 + 2 * ecu)) + _
                                                                 20 * epstop_new ^ 3 * ec0 * (k * ec0 ^ 3 + ecu ^ 2 * (-3 * ec0 + 2 * ecu))) / _
                                                                 (5 * epstop_new * (k * ec0 ^ 2 * (-3 * epstopp_new ^ 4 + _
                                                                 3 * epstop_new ^ 4 + 8 * (epstopp_new ^ 3 - epstop_new ^ 3) * ec0 + _
                                                                 6 * (-epstopp_new ^ 2 + epstop_new ^ 2) * ec0 ^ 2) + 6 * ec0 * (epstopp_new ^ 4 - _
                                                                 epstop_new ^ 3 * (epstop_new - 2 * ec0) - 2 * epstopp_new ^ 3 * ec0) * ecu - _
                                                                 3 * (epstopp_new - epstop_new) * (epstopp_new + epstop_new) * (epstopp_new ^ 2 + _
                                                                 epstop_new ^ 2 - 6 * ec0 ^ 2) * ecu ^ 2 + 4 * (epstopp_new ^ 3 - _
                                                                 epstop_new ^ 2 * (epstop_new - 3 * ec0) - 3 * epstopp_new ^ 2 * ec0) * ecu ^ 3))
                                    Else

                                        cat_epst = (-(epstopp_new - ecu) ^ 2 * ecu * _
                                                               (-6 * epstopp_new * (epstopp_new - 2 * ec0) * ec0 + 3 * (epstopp_new ^ 2 - _
                                                               4 * epstopp_new * ec0 + 2 * ec0 ^ 2) * ecu + 2 * (epstopp_new - 3 * ec0) * ecu ^ 2 + _
                                                               ecu ^ 3) + k * ec0 ^ 2 * (-3 * epstopp_new ^ 4 + 8 * epstopp_new ^ 3 * ec0 - _
                                                               6 * epstopp_new ^ 2 * ec0 ^ 2 + ecu ^ 2 * (6 * ec0 ^ 2 - 8 * ec0 * ecu + 3 * ecu ^ 2))) / _
                                                               (12 * epstop_new * ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)

                                        ksibetap = 1 - (ecu * (12 * epstopp_new ^ 5 * (2 * ec0 - ecu) + 20 * epstopp_new ^ 3 * ec0 * (3 * ec0 - 2 * ecu) * ecu + ecu ^ 4 * (-15 * ec0 ^ 2 + 16 * ec0 * ecu - 3 * ecu ^ 2) + _
                                                     15 * epstopp_new ^ 4 * (-3 * ec0 ^ 2 + ecu ^ 2)) + 2 * k * ec0 ^ 2 * (-6 * epstopp_new ^ 5 + 15 * epstopp_new ^ 4 * ec0 - 10 * epstopp_new ^ 3 * ec0 ^ 2 + _
                                                     ecu ^ 3 * (10 * ec0 ^ 2 - 15 * ec0 * ecu + 6 * ecu ^ 2))) / (5 * epstop_new * (-(epstopp_new - ecu) ^ 2 * ecu * _
                                                     (-6 * epstopp_new * (epstopp_new - 2 * ec0) * ec0 + 3 * (epstopp_new ^ 2 - 4 * epstopp_new * ec0 + 2 * ec0 ^ 2) * ecu + _
                                                      2 * (epstopp_new - 3 * ec0) * ecu ^ 2 + ecu ^ 3) + k * ec0 ^ 2 * (-3 * epstopp_new ^ 4 + _
                                                      8 * epstopp_new ^ 3 * ec0 - 6 * epstopp_new ^ 2 * ec0 ^ 2 + ecu ^ 2 * (6 * ec0 ^ 2 - _
                                                      8 * ec0 * ecu + 3 * ecu ^ 2))))

                                    End If
                                ElseIf epstopp_new > ecu Then
                                    cat_epst = 0
                                    ksibetap = 0

                                End If


                            End If
                            ' Approach B integrates one quadratic over 0 to ecu that passes
                            ' through stress 0 at ε = 0, 1 at ec0 and k at ecu. Beyond ecu the
                            ' stress is 0, which is why the second form uses ecu in place of
                            ' epstop_new.
                            If k < 1 And Approccio = "B" Then
                                If epstopp_new < ecu Then 'la fibra va da un eps>ec0 a un eps<ecu questa condizione va generalizzata per la funzione
                                    If epstop_new < ecu Then
                                        cat_epst = (epstop_new ^ 2 * (k * ec0 * (-2 * epstop_new + 3 * ec0) + (2 * epstop_new - 3 * ecu) * ecu) + _
                                                    epstopp_new ^ 2 * (k * (2 * epstopp_new - 3 * ec0) * ec0 + ecu * (-2 * epstopp_new + _
                                                                    3 * ecu))) / (6 * epstop_new * ec0 * (ec0 - ecu) * ecu)


                                        ksibetap = -((epstopp_new - epstop_new) * (k * ec0 * (3 * epstopp_new ^ 2 + 2 * epstopp_new * epstop_new + _
                                                     epstop_new ^ 2 - 2 * (2 * epstopp_new + epstop_new) * ec0) - (3 * epstopp_new ^ 2 + _
                                                     2 * epstopp_new * epstop_new + epstop_new ^ 2) * ecu + 2 * (2 * epstopp_new + epstop_new) * _
                                                     ecu ^ 2) / (2 * epstop_new * (k * ec0 * (2 * (epstopp_new ^ 2 + epstopp_new * epstop_new + _
                                                     epstop_new ^ 2) - 3 * (epstopp_new + epstop_new) * ec0) + ecu * _
                                                     (-2 * (epstopp_new ^ 2 + epstopp_new * epstop_new + epstop_new ^ 2) + _
                                                     3 * (epstopp_new + epstop_new) * ecu))))
                                    Else 'la fibra supera la deform. eps ecu
                                        cat_epst = (-(epstopp_new - ecu) ^ 2 * ecu * (2 * epstopp_new + ecu) + k * ec0 * _
                                                    (2 * epstopp_new ^ 3 - 3 * epstopp_new ^ 2 * _
                                                    ec0 + (3 * ec0 - 2 * ecu) * ecu ^ 2)) / _
                                                    (6 * epstop_new * ec0 * (ec0 - ecu) * ecu)

                                        ksibetap = 1 - (k * ec0 * (3 * epstopp_new ^ 4 - 4 * epstopp_new ^ 3 * _
                                                     ec0 + (4 * ec0 - 3 * ecu) * ecu ^ 3) - _
                                                             ecu * (3 * epstopp_new ^ 4 - 4 * epstopp_new ^ 3 * _
                                                             ecu + ecu ^ 4)) / (2 * epstop_new * _
                                                     (-(epstopp_new - ecu) ^ 2 * ecu * (2 * epstopp_new + ecu) + k * ec0 * _
                                                             (2 * epstopp_new ^ 3 - 3 * epstopp_new ^ 2 * ec0 + (3 * ec0 - 2 * ecu) * ecu ^ 2)))

                                    End If
                                ElseIf epstopp_new > ecu Then
                                    cat_epst = 0
                                    ksibetap = 0
                                End If
                            End If

                            'codice scritto per analizzare la condizione di K<1
                            If k < 1 And Approccio = "C" Then
                                ' Approach C uses the parabola up to ec0, then a straight line
                                ' from 1 at ec0 to k at ecu, then 0. With epstopp_new = 0 and
                                ' epstop_new approaching ec0, cat_epst tends to 2/3 and ksibetap
                                ' to 3/8, the same as the k = 1 case above.
                                If epstopp_new < ec0 Then
                                    If epstop_new < ec0 Then
                                        cat_epst = (epstopp_new ^ 3 - epstop_new ^ 3 - 3 * epstopp_new ^ 2 * ec0 + _
                                                     3 * epstop_new ^ 2 * ec0) / (3 * epstop_new * ec0 ^ 2)

                                        ksibetap = -((epstopp_new - epstop_new) * _
                                        (3 * epstopp_new ^ 2 + 2 * epstopp_new * epstop_new + epstop_new ^ 2 - _
                                         4 * (2 * epstopp_new + epstop_new) * ec0) / (4 * epstop_new * _
                                        (epstopp_new ^ 2 + epstopp_new * epstop_new + epstop_new ^ 2 - _
                                         3 * (epstopp_new + epstop_new) * ec0)))
                                    ElseIf epstop_new > ecu Then
                                        cat_epst = (2 * epstopp_new ^ 3 - 6 * epstopp_new ^ 2 * ec0 + _
                                                    ec0 ^ 2 * (ec0 - 3 * k * ec0 + 3 * (1 + k) * ecu)) / (6 * epstop_new * ec0 ^ 2)
                                        ksibetap = 1 + (-3 * epstopp_new ^ 4 + 8 * epstopp_new ^ 3 * ec0 + _
                                                    ec0 ^ 2 * ((-1 + 2 * k) * ec0 ^ 2 + 2 * (-1 + k) * ec0 * ecu - 2 * (1 + 2 * k) * ecu ^ 2)) / _
                                                    (2 * epstop_new * (2 * epstopp_new ^ 3 - 6 * epstopp_new ^ 2 * ec0 + _
                                                              ec0 ^ 2 * (ec0 - 3 * k * ec0 + 3 * (1 + k) * ecu)))
                                    Else
                                        cat_epst = (2 * epstopp_new ^ 3 / ec0 ^ 2 - 6 * epstopp_new ^ 2 / ec0 + 4 * ec0 - 3 * (epstop_new - ec0) * _
                                                    ((-1 + k) * epstop_new - (1 + k) * ec0 + 2 * ecu) / (ec0 - ecu)) / (6 * epstop_new)

                                        ksibetap = 1 + (3 * epstopp_new ^ 4 * (ec0 - ecu) + 8 * epstopp_new ^ 3 * ec0 * (-ec0 + ecu) + _
                                                        ec0 ^ 2 * (-4 * (-1 + k) * epstop_new ^ 3 + 6 * epstop_new ^ 2 * (k * ec0 - ecu) + _
                                                        ec0 ^ 2 * (ec0 - 2 * k * ec0 + ecu))) / (2 * epstop_new * (6 * epstopp_new ^ 2 * ec0 * (ec0 - ecu) + _
                                                        2 * epstopp_new ^ 3 * (-ec0 + ecu) + ec0 ^ 2 * (3 * (-1 + k) * epstop_new ^ 2 + ec0 * (-ec0 + _
                                                        3 * k * ec0 - 2 * ecu) + 6 * epstop_new * (-k * ec0 + ecu))))

                                    End If
                                ElseIf epstopp_new < ecu Then 'la fibra supera la deformazione eps ec0
                                    ' Both ends lie on the straight part of approach C. When the
                                    ' upper strain passes ecu, the integral is cut there.
                                    If epstop_new > ecu Then
                                        cat_epst = (epstopp_new - ecu) * ((-1 + k) * epstopp_new + ecu + k * (-2 * ec0 + ecu)) / (2 * epstop_new * (ec0 - ecu))

                                        ksibetap = 1 + (-2 * (-1 + k) * epstopp_new ^ 2 + epstopp_new * (3 * k * ec0 - ecu - 2 * k * ecu) - _
                                                      ecu * (-3 * k * ec0 + ecu + 2 * k * ecu)) / (3 * epstop_new * ((-1 + k) * epstopp_new + ecu + _
                                                      k * (-2 * ec0 + ecu)))

                                    Else
                                        cat_epst = (epstopp_new - epstop_new) * ((-1 + k) * epstopp_new + (-1 + k) * epstop_new - 2 * k * ec0 + 2 * ecu) / (2 * epstop_new * (ec0 - ecu))

                                        ksibetap = -((epstopp_new - epstop_new) * (2 * (-1 + k) * epstopp_new + _
                                                      (-1 + k) * epstop_new - 3 * k * ec0 + 3 * ecu) / (3 * epstop_new * _
                                                      ((-1 + k) * epstopp_new + (-1 + k) * epstop_new - 2 * k * ec0 + 2 * ecu)))
                                    End If
                                ElseIf epstopp_new > ecu Then 'non esiste una parte compressa della fibra
                                    cat_epst = 0
                                    ksibetap = 0
                                End If
                            End If

                            ' For the T section, cat_epst and ksibetap are reused by both bands,
                            ' so each band's result is copied out before j = 2 overwrites them.
                            If sez_T = 1 Then
                                If j = 1 Then
                                    catbetap = cat_epst
                                    ksibetap_T = ksibetap
                                ElseIf j = 2 Then
                                    catbetapp = cat_epst
                                    ksibetapp = ksibetap
                                End If
                            End If
' This point is reached either normally or by a jump when there is no compressed concrete.
Trazione_1:
                            ' Concrete in tension uses the same band scheme. For the rectangle
                            ' there is one band from epsci to the bottom strain epsi. When the
                            ' neutral axis lies below the section there is no tension zone, so the
                            ' coefficients are zeroed and the loop moves on.
                            If p = 1 Then  'condizione di calcestruzzo reagente a trazione
                                If sez_rettangolare = 1 Then
                                    If ksi_ytmax > H Then
                                        cat_epsci = 0
                                        ksibetapi = 0
                                        Continue For
                                    ElseIf j = 1 Then
                                        epstopp_newi = epsci
                                        epstop_newi = epsi
                                    ElseIf j = 2 Then
                                        Exit For
                                    End If
                                End If
                                If sez_T = 1 Then
                                    ' T section tension bands. With the neutral axis above Hp,
                                    ' band 1 runs from the strain at Hp to the bottom fibre, and
                                    ' band 2 from zero strain to the strain at Hp. The forces use
                                    ' Bp with Hg − ksi_ytmax for band 1, and Bg with Hp −
                                    ' ksi_ytmax for band 2.
                                    If ksi_ytmax > Hg Then
                                        catbetapi = 0
                                        ksibetapi_T = 0
                                        catbetapip = 0
                                        ksibetapip = 0
                                        Continue For
                                    ElseIf ksi_ytmax < Hp Then
                                        If j = 1 Then
                                            epstopp_newi = epscip
                                            epstop_newi = epsi
                                        ElseIf j = 2 Then
                                            epstopp_newi = epsci
                                            epstop_newi = epscip
                                        End If
                                    ElseIf j = 1 Then
                                        epstopp_newi = epsci
                                        epstop_newi = epsi
                                    ElseIf j = 2 Then
                                        catbetapip = 0
                                        ksibetapip = 0
                                        Exit For
                                    End If
                                End If

                                ' The tension curve rises linearly to 1 at ect0 and falls linearly
                                ' to 0 at ectu. cat_epsci is normalised like cat_epst, and
                                ' ksibetapi is measured up from the high-strain edge. With
                                ' epstopp_newi = 0 and epstop_newi below ect0 this gives cat_epsci
                                ' = epstop_newi/(2·ect0) and ksibetapi = 1/3.
                                If epstopp_newi < ect0 Then
                                    If epstop_newi < ect0 Then
                                        ' A band edge strain of zero or less assigns nothing, and
                                        ' the previous coefficients remain.
                                        If epstop_newi > 0 Then
                                            cat_epsci = (-epstopp_newi ^ 2 + epstop_newi ^ 2) / (2 * epstop_newi * ect0)

                                            ksibetapi = 1 / 3 * (1 - (2 * epstopp_newi ^ 2 / (epstopp_newi * epstop_newi + epstop_newi ^ 2)))
                                        End If
                                    ElseIf epstop_newi > ectu Then
                                        ' The band runs past ectu, so the integral stops there.
                                        ' With epstopp_newi = 0 the whole triangle is used:
                                        ' cat_epsci = ectu/(2·epstop_newi).
                                        cat_epsci = -((epstopp_newi ^ 2 - ect0 * ectu) / _
                                                      (2 * epstop_newi * ect0))
                                        ksibetapi = (-2 * epstopp_newi ^ 3 + 3 * epstopp_newi ^ 2 * epstop_newi + _
                                                     ect0 * ectu * (-3 * epstop_newi + ect0 + ectu)) / _
                                                    (3 * epstop_newi * (epstopp_newi ^ 2 - ect0 * ectu))
                                    Else
                                        cat_epsci = (epstopp_newi ^ 2 * (-ect0 + ectu) + ect0 * _
                                                     (epstop_newi ^ 2 - 2 * epstop_newi * ectu + _
                                                      ect0 * ectu)) / (2 * epstop_newi * ect0 * (ect0 - ectu))
                                        ksibetapi = (2 * epstopp_newi ^ 3 * (ect0 - ectu) + _
                                                     3 * epstopp_newi ^ 2 * epstop_newi * (-ect0 + ectu) + _
                                                     ect0 * (epstop_newi ^ 3 - (3 * epstop_newi ^ 2 - 3 * epstop_newi * ect0 + _
                                                             ect0 ^ 2) * ectu)) / _
                                                    (3 * epstop_newi * (epstopp_newi ^ 2 * (-ect0 + ectu) + _
                                                    ect0 * (epstop_newi ^ 2 - 2 * epstop_newi * ectu + ect0 * ectu)))
                                    End If
                                ElseIf epstopp_newi < ectu Then
                                    ' Both ends lie at or beyond ect0, on the falling line (ectu −
                                    ' ε)/(ectu − ect0). Past ectu the stress is 0.
                                    If epstop_newi > ectu Then
                                        cat_epsci = -((epstopp_newi - ectu) ^ 2 / (2 * epstop_newi * (ect0 - ectu)))
                                        ksibetapi = -((2 * epstopp_newi - 3 * epstop_newi + ectu) / (3 * epstop_newi))

                                    Else
                                        cat_epsci = ((epstopp_newi - epstop_newi) * (epstopp_newi + epstop_newi - 2 * ectu) / (2 * epstop_newi * (-ect0 + ectu)))
                                        ksibetapi = -((epstopp_newi - epstop_newi) * (2 * epstopp_newi + epstop_newi - 3 * ectu) / (3 * epstop_newi * (epstopp_newi + epstop_newi - 2 * ectu)))
                                    End If
                                ElseIf epstopp_newi > ectu Then
                                    cat_epsci = 0
                                    ksibetapi = 0
                                End If

                                If sez_T = 1 Then
                                    If j = 1 Then
                                        catbetapi = cat_epsci
                                        ksibetapi_T = ksibetapi
                                    ElseIf j = 2 Then
                                        catbetapip = cat_epsci
                                        ksibetapip = ksibetapi
                                    End If
                                End If
                            ElseIf p = 0 Then  'se la sez. non reag.a trazione
                                cat_epsci = 0
                                ksibetapi = 0
                                catbetapi = 0
                                ksibetapi_T = 0
                                catbetapip = 0
                                ksibetapip = 0
                            End If


                        Next

                        ' Forces are divided by 1000, with compression positive and tension
                        ' negative, matching N_trazione < 0. Rsi takes its sign from sil, and Rci
                        ' is negative whenever p = 1.
                        If sez_rettangolare = 1 Then
                            Rcc = b * cat_epst * ksi_ytmax * fcd / 1000.0#  'Rcc = risultante compressa calcestruzzo sezione rettangolare
                            Rss = Asl * ssl / 1000.0#                       'Rss = risultante acciaio lato compresso
                            Rsi = -Ail * sil / 1000.0#                      'Rsi = risultante acciaio lato teso

                            Rci = -(p * b * cat_epsci * (H - ksi_ytmax) * fctd / 1000.0#)      'Rci = risultante di trazione nel calcestruzzo

                            ' Polo is a height above the bottom fibre: the top bar sits H − Polo −
                            ' cs above the pole and the bottom bar Polo − ci below it. Lever arms
                            ' are positive above the pole for compressive terms and below it for
                            ' Rsi and Rci, which is why those two are subtracted.
                            bSed = H - Polo - ksibetap * ksi_ytmax           'bSed = distanza risultante compressa calcestruzzo dal polo P sezione rettangolare
                            bSsd = H - Polo - cs                             'bSsd = distanza risultante acciaio lato compresso dal polo P
                            bSid = Polo - ci                                 'bSid = distanza risultante acciaio lato teso dal polo P
                            bSci = Polo - ksibetapi * (H - ksi_ytmax)        'bSci = distanza risultante trazione nel calcestruzzo da P

                            'calcolo dello sforzo assiale e dei momenti flettenti resistenti
                            Nrd1 = Rcc + Rss + Rsi + Rci
                            ' Worked case with b = 300, fcd = 20, cat_epst ≈ 0.810, ksi_ytmax =
                            ' 200, H = 500 and Polo = 250. Rcc ≈ 971.4 and bSed = 250 − 0.416·200
                            ' = 166.8, so the concrete alone adds 971.4·166.8/1000 ≈ 162.0 to
                            ' Mrd1.
                            Mrd1 = (Rcc * bSed + Rss * bSsd - Rsi * bSid - Rci * bSci) / 1000.0#
                        ElseIf sez_T = 1 Then
                            'calcolo e suddivisione della sezione in risp. di zona compressa totalmente o parzialmente

                            RccT = Bg * catbetap * ksi_ytmax * fcd / 1000.0#    'R risultante compressa generica sez. T, RccP = risultante parte compressa nell'anima

                            ' RccP is non-zero only when the compressed zone reaches below depth
                            ' Hp, which is exactly when epscsp is positive.
                            If epscsp > 0 Then
                                RccP = Bp * catbetapp * (ksi_ytmax - Hp) * fcd / 1000.0#
                            Else
                                RccP = 0
                            End If
                            Rcc = RccT + RccP

                            Rss = Asl * ssl / 1000.0#                       'Rss = risultante acciaio lato compresso
                            Rsi = -Ail * sil / 1000.0#                      'Rsi = risultante acciaio lato teso

                            ' The tension resultants follow the same split. RciP counts only when
                            ' the tension zone starts above depth Hp, that is, when epscip is
                            ' positive.
                            RciT = -(p * Bp * catbetapi * (Hg - ksi_ytmax) * fctd / 1000.0#)
                            If epscip > 0 Then
                                RciP = -(p * Bg * catbetapip * (Hp - ksi_ytmax) * fctd / 1000.0#)
                            Else
                                RciP = 0
                            End If
                            Rci = RciT + RciP


                            'il codice seguente serve a garantire il calcolo dei parametri indipendentemente dal metodo utlizzato per il calcolo della sezione
                            'e quello altrettanto importante se la sezione presenta trazione o meno
                            bSedT = Hg - Polo - ksibetap_T * ksi_ytmax
                            ' The lower compressed band starts at depth Hp, so its resultant lies
                            ' a fraction ksibetapp of ksi_ytmax − Hp below that edge.
                            bSedP = Hg - Polo - ksibetapp * (ksi_ytmax - Hp) - Hp
                            bSsd = Hg - Polo - cs               'bSsd = distanza risultante acciaio lato compresso dal polo P
                            bSid = Polo - ci

                            bSci = Polo - ksibetapi_T * (Hg - ksi_ytmax)
                            ' The upper tension band ends at depth Hp, that is Hg − Hp above the
                            ' bottom fibre, and its resultant lies ksibetapip·(Hp − ksi_ytmax)
                            ' above that edge.
                            bSciP = Polo - ksibetapip * (Hp - ksi_ytmax) - (Hg - Hp)
                            Nrd1 = Rcc + Rss + Rsi + Rci
                            Mrd1 = (RccT * bSedT + RccP * bSedP + Rss * bSsd - Rsi * bSid - RciT * bSci - RciP * bSciP) / 1000.0#
                        End If
                        ' States with a negative moment are dropped and do not advance nloop, so
                        ' only the non-negative part of each branch enters the table.
                        If Mrd1 < 0 Then
                        Else
                            nloop = nloop + 1

                            If reiterazione = 1 Then
                                ' Pass-1 rows carry the strain state, stresses, coefficients,
                                ' forces and lever arms, for inspection in the table.
                                dominio.Tables("M-N").Rows.Add(nloop, Nrd1, Mrd1, ycu, ksi_ytmax, epssl, epsil, ssl, sil, cat_epst, ksibetapi, Rcc, Rss, Rsi, bSed, bSsd, bSid)
                            ElseIf reiterazione = 2 Then
                                ' The mirrored pass computes moments for the upside-down section,
                                ' so negating them puts this branch on the opposite side of the N
                                ' axis.
                                dominio.Tables("M-N").Rows.Add(nloop, Nrd1, -Mrd1, ycu)
                            End If
                        End If
                    Next lambda_po
                Else 'se xi/d<1
                    ' Here each axial force level is balanced. For every level the moment is
                    ' maximised over a sweep of top strains, and the force itself is never derived
                    ' from a fixed strain state.
                    Dim alpha As Double
                    Dim z1 As Integer
                    Dim n_0 As Integer
                    Dim lambda_pi As Double
                    Dim min_ksi_ytmax_normalizzato As Double
                    Dim max_ksi_ytmax_normalizzato As Double
                    Dim ksi_ytmax_new_secante_normalizzata As Double
                    Dim n_new_minus_ksi_normalizzata As Double

                    For alpha = 0 To n_punti - 1
                        ProgressBar_M_N.ProgressBar_dominio.Value = alpha
                        If reiterazione = 1 Then
                            ' The step is (Nu − N_trazione)/(n_punti − 1). With N_trazione = −800,
                            ' Nu = 3000 and n_punti = 39 the step is 100. Pass 1 visits −700, −600
                            ' and so on, reaches 0 at alpha 7 and 1800 at alpha 25, and at alpha
                            ' 26 reaches 1900, above 0.6·Nu.
                            Nsd = Nsd + (Nu - N_trazione) / (n_punti - 1)
                        ElseIf reiterazione = 2 Then
                            Nsd = Nsd - (Nu - N_trazione) / (n_punti - 1)
                        End If
                        ' Mrd0 and k_ett collect the largest moment and the largest curvature over
                        ' the strain steps. Because both start at 0, a level with no positive
                        ' moment is stored with M = 0.
                        Mrd0 = 0
                        k_ett = 0

                        ' Levels in tension produce no row. On the tension side the table holds
                        ' only the end points at N_trazione.
                        If Nsd < 0 Then
                        Else
                            ' Above 0.6·Nu, pass 1 jumps to the closing point at Nu. Pass 1 ends
                            ' one step past Nu, so when Nu is positive this jump always happens.
                            ' Pass 2 starts at Nu and simply skips levels until it drops to
                            ' 0.6·Nu.
                            If Nsd > 0.6 * Nu Then
                                If reiterazione = 1 Then
                                    GoTo Ultimo
                                ElseIf reiterazione = 2 Then
                                    Continue For
                                End If
                            End If
                            If Nsd > 0 Then
                                z1 = 0
                                Try

                                    ' The starting strain is searched between 0 and ecu when k >
                                    ' 1, and between 0 and ec0 when k is 1 or less.
                                    If k > 1 Then
                                        min_ksi_ytmax = 0
                                        max_ksi_ytmax = ecu
                                    End If
                                    If k = 1 Then
                                        min_ksi_ytmax = 0
                                        max_ksi_ytmax = ec0
                                    End If
                                    If k < 1 Then
                                        min_ksi_ytmax = 0
                                        max_ksi_ytmax = ec0
                                    End If
                                    ' Bisection on convergenza_eps0. Each pass halves the
                                    ' interval, so after about 40 passes it is a trillion times
                                    ' narrower than the starting bracket.
                                    Do

                                        n_estremo_inf = convergenza_eps0(min_ksi_ytmax)
                                        n_estremo_sup = convergenza_eps0(max_ksi_ytmax)

                                        If n_estremo_inf > n_estremo_sup Then
                                            n_piccolo = n_estremo_inf
                                            n_grande = n_estremo_sup
                                        Else
                                            n_piccolo = n_estremo_inf
                                            n_grande = n_estremo_sup
                                        End If

                                        ksi_new_secante = (min_ksi_ytmax + max_ksi_ytmax) / 2
                                        n_new_secante = convergenza_eps0(ksi_new_secante)
                                        ' A positive residual lowers the upper bound, and any
                                        ' other residual raises the lower bound. This keeps a root
                                        ' inside the bracket only when the residual is negative at
                                        ' min_ksi_ytmax and positive at max_ksi_ytmax.
                                        If n_new_secante > 0 Then
                                            max_ksi_ytmax = ksi_new_secante
                                        Else
                                            min_ksi_ytmax = ksi_new_secante
                                        End If
                                        z1 = z1 + 1
                                        vett_eps0(z1) = n_new_secante
                                        ' If the residual at the fourth pass equals the one from
                                        ' two passes earlier, the search is treated as stalled and
                                        ' the elastic estimate is used instead.
                                        If z1 = 4 Then
                                            If vett_eps0(z1) = vett_eps0(z1 - 2) Then
                                                ' The elastic estimate uses an area of b·H plus
                                                ' (Es/Ecm)·(Asl + Ail). With Nsd = 1000, b = 300, H
                                                ' = 500, Es = 200000, Ecm = 30000 and Asl + Ail =
                                                ' 2000, it is 1e6/163333/30000 ≈ 2.04e-4.
                                                eps0 = Nsd * 1000 / (b * H + Es / Ecm * (Asl + Ail)) / Ecm
                                                GoTo conv
                                            End If
                                        End If


                                        ' The search gives up after 10000 passes and falls back to
                                        ' the same elastic estimate.
                                        If z1 = 10000 Then
                                            eps0 = Nsd * 1000 / (b * H + Es / Ecm * (Asl + Ail)) / Ecm
                                            GoTo conv
                                        End If
                                    Loop While Math.Abs(n_new_secante) > 0.0000000001
                                    ' On convergence eps0 is the last midpoint, whose residual is
                                    ' within 1e-10 of zero.
                                    eps0 = ksi_new_secante

                                Catch ex As Exception  'in assenza dello zero della funzione si utilizza il valore elastico

                                    ' Any exception thrown while searching also falls back to the
                                    ' elastic estimate, so every positive level gets some eps0.
                                    eps0 = Nsd * 1000 / (b * H + Es / Ecm * (Asl + Ail)) / Ecm

                                End Try

                            Else 'valore di eps0 per gestire il calcolo quando Nsd=0
                                ' Levels below 0 are filtered out earlier and positive levels are
                                ' handled above, so this branch runs only for Nsd = 0 and always
                                ' gives eps0 = 0.
                                eps0 = Nsd * 1000 / (Es * (Asl + Ail))

                            End If
conv:
                            ' The top-strain sweep ends at one and a half times ecu, past the
                            ' point where the top band carries no stress.
                            epsm = 1.5 * ecu

                            ' Worked sweep with eps0 = 0.0002, ec0 = 0.002 and ecu = 0.0035. Steps
                            ' 1 to 9 add 0.0002 each, reaching 0.002 exactly at step 9. Steps 10
                            ' to 39 add (0.00525 − 0.002)/30 ≈ 0.000108 each, ending at epsm =
                            ' 0.00525.
                            For lambda_pi = 0 To ksi_min + ksi_max - 1
                                n_0 = 0
                                Try
                                    If lambda_pi = 0 Then
                                        epstopi = eps0
                                    ElseIf lambda_pi < ksi_min Then
                                        epstopi = epstopi + (ec0 - eps0) / (ksi_min - 1)
                                    Else
                                        epstopi = epstopi + (epsm - ec0) / ksi_max
                                    End If

                                    ' A positive top strain needs a neutral axis below the top, so
                                    ' the depth is searched among positive values. A negative top
                                    ' strain is searched among negative depths. The 1e-6 bounds
                                    ' keep the division by ksi_ytmax away from zero.
                                    If epstopi >= 0 Then
                                        min_ksi_ytmax_normalizzato = 0.000001
                                        max_ksi_ytmax_normalizzato = 1000000
                                    Else
                                        min_ksi_ytmax_normalizzato = -1000000
                                        max_ksi_ytmax_normalizzato = -0.000001
                                    End If

                                    Do
                                        ksi_ytmax_new_secante_normalizzata = (min_ksi_ytmax_normalizzato + max_ksi_ytmax_normalizzato) / 2
                                        ksi_ytmax = ksi_ytmax_new_secante_normalizzata
                                        ' A zero top strain gives no curvature to divide, so that
                                        ' step is skipped. With eps0 = 0 this skips the first step
                                        ' of the sweep.
                                        If epstopi = 0 Then GoTo Passo_intero
                                        ycu = epstopi / ksi_ytmax

                                        ' The strains are built as in the fixed-ecu sweep, with
                                        ' epstopi in place of ecu as the top strain.
                                        If sez_rettangolare = 1 Then
                                            'questa porzione di codice riguarda il caso rettangolare
                                            If ycu * (ksi_ytmax - H) > 0 Then
                                                epscs = ycu * (ksi_ytmax - H)
                                            Else
                                                epscs = 0

                                            End If
                                            If epstopi > 0 Then
                                                epsci = 0
                                            Else
                                                epsci = -epstopi
                                            End If
                                            epssl = ycu * (ksi_ytmax - cs)
                                            epsil = ycu * (hu - ksi_ytmax)
                                            epsi = ycu * (H - ksi_ytmax)
                                        ElseIf sez_T = 1 Then
                                            'qui ho inserito il codice relativo alla sezione a T
                                            If ycu * (ksi_ytmax - Hg) > 0 Then
                                                epscs = ycu * (ksi_ytmax - Hg)
                                            Else
                                                epscs = 0
                                            End If
                                            If ycu * (ksi_ytmax - Hp) > 0 Then
                                                epscsp = ycu * (ksi_ytmax - Hp)
                                            Else
                                                epscsp = 0
                                            End If
                                            If ycu * (Hp - ksi_ytmax) > 0 Then
                                                epscip = ycu * (Hp - ksi_ytmax)
                                            Else
                                                epscip = 0
                                            End If
                                            If epstopi > 0 Then
                                                epsci = 0
                                            Else
                                                epsci = -epstopi
                                            End If
                                            epssl = ycu * (ksi_ytmax - cs)
                                            epsil = ycu * (hu - ksi_ytmax)
                                            epsi = ycu * (Hg - ksi_ytmax)

                                        End If
                                        ' The rules for p, the bar stresses and the band
                                        ' coefficients repeat those of the neutral-axis sweep, and
                                        ' they are evaluated again for every trial depth.
                                        If RadioButton_si.Checked And epsi > 0 Then
                                            p = 1
                                        ElseIf RadioButton_si.Checked And epsi <= 0 Then
                                            p = 0
                                        ElseIf RadioButton_no.Checked Then
                                            p = 0
                                        End If

                                        'la sezione seguente consente di stimare lo sforzo sulle barre con l'ipotesi di legame elasto-perfettamente plastico
                                        If Math.Abs(epssl) <= eud Then
                                            If epssl < 0 Then
                                                If Math.Abs(epssl) > eyd Then
                                                    ssl = -fy
                                                Else
                                                    ssl = epssl * Es
                                                End If
                                            ElseIf snellezza > 30 Then
                                                If Math.Abs(epssl) < (scr / Es) Then ssl = epssl * Es Else ssl = 0
                                            Else
                                                If Math.Abs(epssl) > eyd Then
                                                    If snellezza < 8 Then
                                                        ssl = fy
                                                    ElseIf snellezza <= 20 Then
                                                        If epssl < esd Then
                                                            ssl = fy
                                                        Else
                                                            ssl = tau_bu + (fy - tau_bu) * Math.Exp(-parametro_alfa * ((epssl / esd) - 1))
                                                        End If
                                                    Else
                                                        ssl = 0
                                                    End If
                                                Else
                                                    ssl = epssl * Es
                                                End If
                                            End If
                                        Else
                                            ssl = 0
                                        End If



                                        'la sezione seguente consente di stimare lo sforzo sulle barre con l'ipotesi di legame elasto-perfettamente plastico
                                        If Math.Abs(epsil) <= eud Then
                                            If epsil > 0 Then
                                                If Math.Abs(epsil) > eyd Then
                                                    sil = fy
                                                Else
                                                    sil = epsil * Es
                                                End If
                                            ElseIf snellezza > 30 Then
                                                If Math.Abs(epsil) < (scr / Es) Then sil = epsil * Es Else sil = 0
                                            Else
                                                If Math.Abs(epsil) > eyd Then
                                                    If snellezza < 8 Then
                                                        sil = -fy
                                                    ElseIf snellezza <= 20 Then
                                                        If epsil > -esd Then
                                                            sil = -fy
                                                        Else
                                                            sil = -(tau_bu + (fy - tau_bu) * Math.Exp(-parametro_alfa * ((Math.Abs(epsil) / esd) - 1)))
                                                        End If
                                                    Else
                                                        sil = 0
                                                    End If
                                                Else
                                                    sil = epsil * Es
                                                End If
                                            End If
                                        Else
                                            sil = 0
                                        End If

                                        For j = 1 To 2
                                            If sez_rettangolare = 1 Then
                                                If ksi_ytmax < 0 Then
                                                    cat_epst = 0
                                                    ksibetap = 0
                                                    GoTo Trazione_2
                                                ElseIf j = 1 Then
                                                    epstopp_new = epscs
                                                    epstop_new = epstopi
                                                ElseIf j = 2 Then
                                                    Exit For
                                                End If
                                            End If
                                            If sez_T = 1 Then
                                                If ksi_ytmax < 0 Then
                                                    catbetap = 0
                                                    ksibetap_T = 0
                                                    catbetapp = 0
                                                    ksibetapp = 0
                                                    GoTo Trazione_2
                                                ElseIf ksi_ytmax > Hp Then
                                                    If j = 1 Then
                                                        epstopp_new = epscsp
                                                        epstop_new = epstopi
                                                    ElseIf j = 2 Then
                                                        epstopp_new = epscs
                                                        epstop_new = epscsp
                                                    End If
                                                ElseIf j = 1 Then
                                                    epstopp_new = epscs
                                                    epstop_new = epstopi
                                                ElseIf j = 2 Then
                                                    catbetapp = 0
                                                    ksibetapp = 0
                                                    GoTo Trazione_2
                                                End If
                                            End If

                                            ' These are the same k ≥ 1 closed forms as above, now
                                            ' fed with the band strains of the trial depth.
                                            If k >= 1 Then
                                                If epstopp_new < ec0 Then
                                                    If epstop_new < ec0 Then
                                                        cat_epst = (1 / (6 * epstop_new * ec0 ^ 2 * ecu)) * (-3 * (-1 + k) * (epstopp_new - epstop_new) * (epstopp_new + epstop_new) * ec0 ^ 2 + _
                                                                                                                         2 * (epstopp_new ^ 3 - epstop_new ^ 2 * (epstop_new - 3 * ec0) - _
                                                                                                                                      3 * epstopp_new ^ 2 * ec0) * ecu)
                                                        ksibetap = (epstopp_new - epstop_new) * (2 * (-1 + k) * (2 * epstopp_new + epstop_new) * ec0 ^ 2 - _
                                                                                       (3 * epstopp_new ^ 2 + 2 * epstopp_new * epstop_new + epstop_new ^ 2 - _
                                                                                                   4 * (2 * epstopp_new + epstop_new) * ec0) * ecu) / _
                                                                               (-6 * (-1 + k) * epstop_new * (epstopp_new + epstop_new) * ec0 ^ 2 + _
                                                                                                      4 * epstop_new * (epstopp_new ^ 2 + epstopp_new * epstop_new + _
                                                                                                                 epstop_new ^ 2 - 3 * (epstopp_new + epstop_new) * ec0) * ecu)
                                                        If epstop_new = 0 Then
                                                            cat_epst = 0
                                                            ksibetap = 0
                                                        End If 'poichè facendo il calcolo ho un risultato errato

                                                    ElseIf epstop_new > ecu Then

                                                        cat_epst = (1 / (6 * epstop_new * ec0 ^ 2 * ecu)) * (3 * epstopp_new ^ 2 * ec0 * (ec0 - k * ec0 - 2 * ecu) + _
                                                                                                                        2 * epstopp_new ^ 3 * ecu + ec0 ^ 2 * ecu * (-2 * ec0 + 3 * (1 + k) * ecu))


                                                        ksibetap = 1 + (-3 * epstopp_new ^ 4 * ecu + ec0 ^ 4 * ecu - 2 * (1 + 2 * k) * ec0 ^ 2 * ecu ^ 3 + _
                                                                                                    4 * epstopp_new ^ 3 * ec0 * ((-1 + k) * ec0 + 2 * ecu)) / _
                                                                                                    (2 * epstop_new * (3 * epstopp_new ^ 2 * ec0 * (ec0 - k * ec0 - 2 * ecu) + _
                                                                                                                           2 * epstopp_new ^ 3 * ecu + ec0 ^ 2 * ecu * (-2 * ec0 + 3 * (1 + k) * ecu)))



                                                    Else
                                                        cat_epst = (6 * epstop_new + 2 * (epstopp_new ^ 3 - 3 * epstopp_new ^ 2 * ec0 - ec0 ^ 3) / _
                                                                    ec0 ^ 2 + 3 * (-1 + k) * (-epstopp_new + epstop_new) * (epstopp_new + epstop_new) / ecu) / (6 * epstop_new)

                                                        ksibetap = (2 * (-1 + k) * (epstopp_new - epstop_new) ^ 2 * (2 * epstopp_new + epstop_new) * ec0 ^ 2 + _
                                                                    (-3 * epstopp_new ^ 4 - 12 * epstopp_new ^ 2 * epstop_new * ec0 + _
                                                                    4 * epstopp_new ^ 3 * (epstop_new + 2 * ec0) + ec0 ^ 2 * (6 * epstop_new ^ 2 - _
                                                                    4 * epstop_new * ec0 + ec0 ^ 2)) * ecu) / _
                                                                    (6 * (-1 + k) * epstop_new * (-epstopp_new ^ 2 + epstop_new ^ 2) * ec0 ^ 2 + _
                                                                    4 * epstop_new * (epstopp_new ^ 3 - 3 * epstopp_new ^ 2 * ec0 + (3 * epstop_new - ec0) * ec0 ^ 2) * ecu)
                                                    End If

                                                ElseIf epstopp_new < ecu Then 'la fibra va da un eps>ec0 a un eps<ecu
                                                    If epstop_new > ecu Then
                                                        cat_epst = -((epstopp_new - ecu) * ((-1 + k) * epstopp_new + ecu + k * ecu) / (2 * epstop_new * ecu))
                                                        ksibetap = -(((-1 + k) * epstopp_new * (2 * epstopp_new - 3 * epstop_new) + _
                                                                        (epstopp_new + 2 * k * epstopp_new - 3 * (1 + k) * epstop_new) * ecu + (1 + 2 * k) * ecu ^ 2) / _
                                                                        (3 * epstop_new * ((-1 + k) * epstopp_new + ecu + k * ecu)))

                                                    Else
                                                        cat_epst = -((epstopp_new - epstop_new) * ((-1 + k) * (epstopp_new + epstop_new) + (2 * ecu)) / (2 * epstop_new * ecu))
                                                        ksibetap = -((epstopp_new - epstop_new) * ((-1 + k) * (2 * epstopp_new + epstop_new) + 3 * ecu) / _
                                                                                   (3 * (-1 + k) * epstop_new * (epstopp_new + epstop_new) + 6 * epstop_new * ecu))
                                                    End If
                                                ElseIf epstopp_new > ecu Then
                                                    cat_epst = 0
                                                    ksibetap = 0

                                                End If
                                            End If
                                            ' These are the same approach A forms as above. From
                                            ' here on, A, B and C decide the concrete curve used
                                            ' for k < 1.
                                            If k < 1 And Approccio = "A" Then
                                                If epstopp_new < ecu Then 'la fibra va da un eps>ec0 a un eps<ecu questa condizione va generalizzata per la funzione
                                                    If epstop_new < ecu Then
                                                        cat_epst = (k * ec0 ^ 2 * (-3 * epstopp_new ^ 4 + 3 * epstop_new ^ 4 + _
                                                                                8 * (epstopp_new ^ 3 - epstop_new ^ 3) * ec0 + 6 * (-epstopp_new ^ 2 + epstop_new ^ 2) * ec0 ^ 2) + _
                                                                                6 * ec0 * (epstopp_new ^ 4 - epstop_new ^ 3 * (epstop_new - 2 * ec0) - _
                                                                                2 * epstopp_new ^ 3 * ec0) * ecu - 3 * (epstopp_new - epstop_new) * _
                                                                                (epstopp_new + epstop_new) * (epstopp_new ^ 2 + epstop_new ^ 2 - _
                                                                                 6 * ec0 ^ 2) * ecu ^ 2 + 4 * (epstopp_new ^ 3 - epstop_new ^ 2 * _
                                                                                (epstop_new - 3 * ec0) - 3 * epstopp_new ^ 2 * ec0) * ecu ^ 3) / _
                                                                                (12 * epstop_new * ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)

                                                        ksibetap = 1 - (15 * epstopp_new ^ 4 * (2 * k * ec0 ^ 3 - 3 * ec0 ^ 2 * ecu + ecu ^ 3) - _
                                                                                 15 * epstop_new ^ 4 * (2 * k * ec0 ^ 3 - 3 * ec0 ^ 2 * ecu + ecu ^ 3) - _
                                                                                 12 * epstopp_new ^ 5 * (k * ec0 ^ 2 + ecu * (-2 * ec0 + ecu)) + _
                                                                                 12 * epstop_new ^ 5 * (k * ec0 ^ 2 + ecu * (-2 * ec0 + ecu)) - _
                                                                                 20 * epstopp_new ^ 3 * ec0 * (k * ec0 ^ 3 + ecu ^ 2 * (-3 * ec0 + 2 * ecu)) + _
                                                                                 20 * epstop_new ^ 3 * ec0 * (k * ec0 ^ 3 + ecu ^ 2 * (-3 * ec0 + 2 * ecu))) / _
                                                                                 (5 * epstop_new * (k * ec0 ^ 2 * (-3 * epstopp_new ^ 4 + _
                                                                                 3 * epstop_new ^ 4 + 8 * (epstopp_new ^ 3 - epstop_new ^ 3) * ec0 + _
                                                                                 6 * (-epstopp_new ^ 2 + epstop_new ^ 2) * ec0 ^ 2) + 6 * ec0 * (epstopp_new ^ 4 - _
                                                                                 epstop_new ^ 3 * (epstop_new - 2 * ec0) - 2 * epstopp_new ^ 3 * ec0) * ecu - _
                                                                                 3 * (epstopp_new - epstop_new) * (epstopp_new + epstop_new) * (epstopp_new ^ 2 + _
                                                                                 epstop_new ^ 2 - 6 * ec0 ^ 2) * ecu ^ 2 + 4 * (epstopp_new ^ 3 - _
                                                                                 epstop_new ^ 2 * (epstop_new - 3 * ec0) - 3 * epstopp_new ^ 2 * ec0) * ecu ^ 3))
                                                    Else

                                                        cat_epst = (-(epstopp_new - ecu) ^ 2 * ecu * _
                                                                               (-6 * epstopp_new * (epstopp_new - 2 * ec0) * ec0 + 3 * (epstopp_new ^ 2 - _
                                                                               4 * epstopp_new * ec0 + 2 * ec0 ^ 2) * ecu + 2 * (epstopp_new - 3 * ec0) * ecu ^ 2 + _
                                                                               ecu ^ 3) + k * ec0 ^ 2 * (-3 * epstopp_new ^ 4 + 8 * epstopp_new ^ 3 * ec0 - _
                                                                               6 * epstopp_new ^ 2 * ec0 ^ 2 + ecu ^ 2 * (6 * ec0 ^ 2 - 8 * ec0 * ecu + 3 * ecu ^ 2))) / _
                                                                               (12 * epstop_new * ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)

                                                        ksibetap = 1 - (ecu * (12 * epstopp_new ^ 5 * (2 * ec0 - ecu) + 20 * epstopp_new ^ 3 * ec0 * (3 * ec0 - 2 * ecu) * ecu + ecu ^ 4 * (-15 * ec0 ^ 2 + 16 * ec0 * ecu - 3 * ecu ^ 2) + _
                                                                     15 * epstopp_new ^ 4 * (-3 * ec0 ^ 2 + ecu ^ 2)) + 2 * k * ec0 ^ 2 * (-6 * epstopp_new ^ 5 + 15 * epstopp_new ^ 4 * ec0 - 10 * epstopp_new ^ 3 * ec0 ^ 2 + _
                                                                     ecu ^ 3 * (10 * ec0 ^ 2 - 15 * ec0 * ecu + 6 * ecu ^ 2))) / (5 * epstop_new * (-(epstopp_new - ecu) ^ 2 * ecu * _
                                                                     (-6 * epstopp_new * (epstopp_new - 2 * ec0) * ec0 + 3 * (epstopp_new ^ 2 - 4 * epstopp_new * ec0 + 2 * ec0 ^ 2) * ecu + _
                                                                      2 * (epstopp_new - 3 * ec0) * ecu ^ 2 + ecu ^ 3) + k * ec0 ^ 2 * (-3 * epstopp_new ^ 4 + _
                                                                      8 * epstopp_new ^ 3 * ec0 - 6 * epstopp_new ^ 2 * ec0 ^ 2 + ecu ^ 2 * (6 * ec0 ^ 2 - _
                                                                      8 * ec0 * ecu + 3 * ecu ^ 2))))

                                                    End If
                                                ElseIf epstopp_new > ecu Then
                                                    cat_epst = 0
                                                    ksibetap = 0

                                                End If


                                            End If
                                            ' These are the same approach B forms, the single
                                            ' quadratic through 0, 1 at ec0 and k at ecu.
                                            If k < 1 And Approccio = "B" Then
                                                If epstopp_new < ecu Then 'la fibra va da un eps>ec0 a un eps<ecu questa condizione va generalizzata per la funzione
                                                    If epstop_new < ecu Then
                                                        cat_epst = (epstop_new ^ 2 * (k * ec0 * (-2 * epstop_new + 3 * ec0) + (2 * epstop_new - 3 * ecu) * ecu) + _
                                                                    epstopp_new ^ 2 * (k * (2 * epstopp_new - 3 * ec0) * ec0 + ecu * (-2 * epstopp_new + _
                                                                                    3 * ecu))) / (6 * epstop_new * ec0 * (ec0 - ecu) * ecu)


                                                        ksibetap = -((epstopp_new - epstop_new) * (k * ec0 * (3 * epstopp_new ^ 2 + 2 * epstopp_new * epstop_new + _
                                                                     epstop_new ^ 2 - 2 * (2 * epstopp_new + epstop_new) * ec0) - (3 * epstopp_new ^ 2 + _
                                                                     2 * epstopp_new * epstop_new + epstop_new ^ 2) * ecu + 2 * (2 * epstopp_new + epstop_new) * _
                                                                     ecu ^ 2) / (2 * epstop_new * (k * ec0 * (2 * (epstopp_new ^ 2 + epstopp_new * epstop_new + _
                                                                     epstop_new ^ 2) - 3 * (epstopp_new + epstop_new) * ec0) + ecu * _
                                                                     (-2 * (epstopp_new ^ 2 + epstopp_new * epstop_new + epstop_new ^ 2) + _
                                                                     3 * (epstopp_new + epstop_new) * ecu))))
                                                    Else 'la fibra supera la deform. eps ecu
                                                        cat_epst = (-(epstopp_new - ecu) ^ 2 * ecu * (2 * epstopp_new + ecu) + k * ec0 * _
                                                                    (2 * epstopp_new ^ 3 - 3 * epstopp_new ^ 2 * _
                                                                    ec0 + (3 * ec0 - 2 * ecu) * ecu ^ 2)) / _
                                                                    (6 * epstop_new * ec0 * (ec0 - ecu) * ecu)

                                                        ksibetap = 1 - (k * ec0 * (3 * epstopp_new ^ 4 - 4 * epstopp_new ^ 3 * _
                                                                     ec0 + (4 * ec0 - 3 * ecu) * ecu ^ 3) - _
                                                                             ecu * (3 * epstopp_new ^ 4 - 4 * epstopp_new ^ 3 * _
                                                                             ecu + ecu ^ 4)) / (2 * epstop_new * _
                                                                     (-(epstopp_new - ecu) ^ 2 * ecu * (2 * epstopp_new + ecu) + k * ec0 * _
                                                                             (2 * epstopp_new ^ 3 - 3 * epstopp_new ^ 2 * ec0 + (3 * ec0 - 2 * ecu) * ecu ^ 2)))

                                                    End If
                                                ElseIf epstopp_new > ecu Then
                                                    cat_epst = 0
                                                    ksibetap = 0
                                                End If
                                            End If
                                            'codice scritto per analizzare la condizione di K<1
                                            If k < 1 And Approccio = "C" Then
                                                ' These are the same approach C forms: the parabola
                                                ' up to ec0, then a straight line to k at ecu.
                                                If epstopp_new < ec0 Then
                                                    If epstop_new < ec0 Then
                                                        cat_epst = (epstopp_new ^ 3 - epstop_new ^ 3 - 3 * epstopp_new ^ 2 * ec0 + _
                                                                     3 * epstop_new ^ 2 * ec0) / (3 * epstop_new * ec0 ^ 2)

                                                        ksibetap = -((epstopp_new - epstop_new) * _
                                                        (3 * epstopp_new ^ 2 + 2 * epstopp_new * epstop_new + epstop_new ^ 2 - _
                                                         4 * (2 * epstopp_new + epstop_new) * ec0) / (4 * epstop_new * _
                                                        (epstopp_new ^ 2 + epstopp_new * epstop_new + epstop_new ^ 2 - _
                                                         3 * (epstopp_new + epstop_new) * ec0)))
                                                    ElseIf epstop_new > ecu Then
                                                        cat_epst = (2 * epstopp_new ^ 3 - 6 * epstopp_new ^ 2 * ec0 + _
                                                                    ec0 ^ 2 * (ec0 - 3 * k * ec0 + 3 * (1 + k) * ecu)) / (6 * epstop_new * ec0 ^ 2)
                                                        ksibetap = 1 + (-3 * epstopp_new ^ 4 + 8 * epstopp_new ^ 3 * ec0 + _
                                                                    ec0 ^ 2 * ((-1 + 2 * k) * ec0 ^ 2 + 2 * (-1 + k) * ec0 * ecu - 2 * (1 + 2 * k) * ecu ^ 2)) / _
                                                                    (2 * epstop_new * (2 * epstopp_new ^ 3 - 6 * epstopp_new ^ 2 * ec0 + _
                                                                              ec0 ^ 2 * (ec0 - 3 * k * ec0 + 3 * (1 + k) * ecu)))
                                                    Else
                                                        cat_epst = (2 * epstopp_new ^ 3 / ec0 ^ 2 - 6 * epstopp_new ^ 2 / ec0 + 4 * ec0 - 3 * (epstop_new - ec0) * _
                                                                    ((-1 + k) * epstop_new - (1 + k) * ec0 + 2 * ecu) / (ec0 - ecu)) / (6 * epstop_new)

                                                        ksibetap = 1 + (3 * epstopp_new ^ 4 * (ec0 - ecu) + 8 * epstopp_new ^ 3 * ec0 * (-ec0 + ecu) + _
                                                                        ec0 ^ 2 * (-4 * (-1 + k) * epstop_new ^ 3 + 6 * epstop_new ^ 2 * (k * ec0 - ecu) + _
                                                                        ec0 ^ 2 * (ec0 - 2 * k * ec0 + ecu))) / (2 * epstop_new * (6 * epstopp_new ^ 2 * ec0 * (ec0 - ecu) + _
                                                                        2 * epstopp_new ^ 3 * (-ec0 + ecu) + ec0 ^ 2 * (3 * (-1 + k) * epstop_new ^ 2 + ec0 * (-ec0 + _
                                                                        3 * k * ec0 - 2 * ecu) + 6 * epstop_new * (-k * ec0 + ecu))))

                                                    End If

                                                ElseIf epstopp_new < ecu Then 'la fibra supera la deformazione eps ec0
                                                    If epstop_new > ecu Then
                                                        cat_epst = (epstopp_new - ecu) * ((-1 + k) * epstopp_new + ecu + k * (-2 * ec0 + ecu)) / (2 * epstop_new * (ec0 - ecu))

                                                        ksibetap = 1 + (-2 * (-1 + k) * epstopp_new ^ 2 + epstopp_new * (3 * k * ec0 - ecu - 2 * k * ecu) - _
                                                                      ecu * (-3 * k * ec0 + ecu + 2 * k * ecu)) / (3 * epstop_new * ((-1 + k) * epstopp_new + ecu + _
                                                                      k * (-2 * ec0 + ecu)))
                                                    Else
                                                        cat_epst = (epstopp_new - epstop_new) * ((-1 + k) * epstopp_new + (-1 + k) * epstop_new - 2 * k * ec0 + 2 * ecu) / (2 * epstop_new * (ec0 - _
                                                                 ecu))

                                                        ksibetap = -((epstopp_new - epstop_new) * (2 * (-1 + k) * epstopp_new + _
                                                                      (-1 + k) * epstop_new - 3 * k * ec0 + 3 * ecu) / (3 * epstop_new * _
                                                                      ((-1 + k) * epstopp_new + (-1 + k) * epstop_new - 2 * k * ec0 + 2 * ecu)))
                                                    End If
                                                ElseIf epstopp_new > ecu Then 'non esiste una parte compressa della fibra
                                                    cat_epst = 0
                                                    ksibetap = 0
                                                End If
                                            End If
                                            If sez_T = 1 Then
                                                If j = 1 Then
                                                    catbetap = cat_epst
                                                    ksibetap_T = ksibetap
                                                ElseIf j = 2 Then
                                                    catbetapp = cat_epst
                                                    ksibetapp = ksibetap
                                                End If
                                            End If
' This point is reached either normally or by a jump when the trial depth leaves no compressed
' concrete.
Trazione_2:
                                            If p = 1 Then  'condizione di calcestruzzo reagente a trazione
                                                If sez_rettangolare = 1 Then
                                                    If ksi_ytmax > H Then
                                                        cat_epsci = 0
                                                        ksibetapi = 0
                                                        Continue For
                                                    ElseIf j = 1 Then
                                                        epstopp_newi = epsci
                                                        epstop_newi = epsi
                                                    ElseIf j = 2 Then
                                                        Exit For
                                                    End If
                                                End If
                                                If sez_T = 1 Then
                                                    If ksi_ytmax > Hg Then
                                                        catbetapi = 0
                                                        ksibetapi_T = 0
                                                        catbetapip = 0
                                                        ksibetapip = 0
                                                        Continue For
                                                    ElseIf ksi_ytmax < Hp Then
                                                        If j = 1 Then
                                                            epstopp_newi = epscip
                                                            epstop_newi = epsi
                                                        ElseIf j = 2 Then
                                                            epstopp_newi = epsci
                                                            epstop_newi = epscip
                                                        End If
                                                    ElseIf j = 1 Then
                                                        epstopp_newi = epsci
                                                        epstop_newi = epsi
                                                    ElseIf j = 2 Then
                                                        catbetapip = 0
                                                        ksibetapip = 0
                                                        Exit For
                                                    End If
                                                End If
                                                If epstopp_newi < ect0 Then
                                                    If epstop_newi < ect0 Then
                                                        If epstop_newi > 0 Then
                                                            cat_epsci = (-epstopp_newi ^ 2 + epstop_newi ^ 2) / (2 * epstop_newi * ect0)

                                                            ksibetapi = 1 / 3 * (1 - (2 * epstopp_newi ^ 2 / (epstopp_newi * epstop_newi + epstop_newi ^ 2)))
                                                        End If
                                                    ElseIf epstop_newi > ectu Then
                                                        cat_epsci = -((epstopp_newi ^ 2 - ect0 * ectu) / _
                                                                      (2 * epstop_newi * ect0))
                                                        ksibetapi = (-2 * epstopp_newi ^ 3 + 3 * epstopp_newi ^ 2 * epstop_newi + _
                                                                     ect0 * ectu * (-3 * epstop_newi + ect0 + ectu)) / _
                                                                    (3 * epstop_newi * (epstopp_newi ^ 2 - ect0 * ectu))
                                                    Else
                                                        cat_epsci = (epstopp_newi ^ 2 * (-ect0 + ectu) + ect0 * _
                                                                     (epstop_newi ^ 2 - 2 * epstop_newi * ectu + _
                                                                      ect0 * ectu)) / (2 * epstop_newi * ect0 * (ect0 - ectu))
                                                        ksibetapi = (2 * epstopp_newi ^ 3 * (ect0 - ectu) + _
                                                                     3 * epstopp_newi ^ 2 * epstop_newi * (-ect0 + ectu) + _
                                                                     ect0 * (epstop_newi ^ 3 - (3 * epstop_newi ^ 2 - 3 * epstop_newi * ect0 + _
                                                                             ect0 ^ 2) * ectu)) / _
                                                                    (3 * epstop_newi * (epstopp_newi ^ 2 * (-ect0 + ectu) + _
                                                                    ect0 * (epstop_newi ^ 2 - 2 * epstop_newi * ectu + ect0 * ectu)))
                                                    End If
                                                ElseIf epstopp_newi < ectu Then
                                                    If epstop_newi > ectu Then
                                                        cat_epsci = -((epstopp_newi - ectu) ^ 2 / (2 * epstop_newi * (ect0 - ectu)))
                                                        ksibetapi = -((2 * epstopp_newi - 3 * epstop_newi + ectu) / (3 * epstop_newi))

                                                    Else
                                                        cat_epsci = ((epstopp_newi - epstop_newi) * (epstopp_newi + epstop_newi - 2 * ectu) / (2 * epstop_newi * (-ect0 + ectu)))
                                                        ksibetapi = -((epstopp_newi - epstop_newi) * (2 * epstopp_newi + epstop_newi - 3 * ectu) / (3 * epstop_newi * (epstopp_newi + epstop_newi - 2 * ectu)))
                                                    End If
                                                ElseIf epstopp_newi > ectu Then
                                                    cat_epsci = 0
                                                    ksibetapi = 0
                                                End If

                                                If sez_T = 1 Then
                                                    If j = 1 Then
                                                        catbetapi = cat_epsci
                                                        ksibetapi_T = ksibetapi
                                                    ElseIf j = 2 Then
                                                        catbetapip = cat_epsci
                                                        ksibetapip = ksibetapi
                                                    End If
                                                End If
                                            ElseIf p = 0 Then  'se la sez. non reag.a trazione
                                                cat_epsci = 0
                                                ksibetapi = 0
                                                catbetapi = 0
                                                ksibetapi_T = 0
                                                catbetapip = 0
                                                ksibetapip = 0

                                            End If


                                        Next


                                        ' Holding the coefficients of the trial depth fixed, the
                                        ' axial balance Nsd·1000 = b·cat_epst·ksi·fcd + Asl·ssl −
                                        ' Ail·sil − p·b·cat_epsci·(H − ksi)·fctd is linear in ksi,
                                        ' and ksi_t is its solution. The coefficients change with
                                        ' the trial depth, so ksi_t has to be matched to that
                                        ' depth by bisection.
                                        If sez_rettangolare = 1 Then
                                            ksi_t = (Nsd * 1000 - Asl * ssl + Ail * sil + p * cat_epsci * b * H * fctd) _
                                            / (cat_epst * b * fcd + p * cat_epsci * b * fctd)

                                        ElseIf sez_T = 1 Then
                                            ' This is the same balance for the T section, written
                                            ' with RccT, RccP, RciT and RciP. The Hp and Hg
                                            ' offsets of the band lengths move into the numerator.
                                            ksi_t = (Bp * catbetapp * fcd * Hp + 1000 * Nsd + Bp * catbetapi * fctd * Hg * p + Bg * catbetapip * fctd * Hp * p + Ail * sil - Asl * ssl) / (Bg * catbetap * fcd + Bp * catbetapp * fcd + Bp * catbetapi * fctd * p + Bg * catbetapip * fctd * p)
                                        End If

                                        ' If the balanced depth is shallower than the trial depth,
                                        ' the upper bound drops; otherwise the lower bound rises.
                                        ' The loop stops once the two depths agree within 1e-10.
                                        n_new_minus_ksi_normalizzata = ksi_t - ksi_ytmax
                                        If n_new_minus_ksi_normalizzata < 0 Then
                                            max_ksi_ytmax_normalizzato = ksi_ytmax_new_secante_normalizzata
                                        Else
                                            min_ksi_ytmax_normalizzato = ksi_ytmax_new_secante_normalizzata
                                        End If
                                        n_0 = n_0 + 1
                                        ' After 1000 trials without agreement the step is
                                        ' abandoned, and no moment is recorded for this top
                                        ' strain.
                                        If n_0 = 1000 Then GoTo Passo_intero
                                    Loop While Math.Abs(n_new_minus_ksi_normalizzata) > 0.0000000001

                                    ' The balanced depth replaces the trial depth, while the
                                    ' coefficients still come from the last trial.
                                    ksi_ytmax = ksi_t

                                    ' Forces and lever arms follow the same formulas as in the
                                    ' neutral-axis sweep.
                                    If sez_rettangolare = 1 Then
                                        Rcc = b * cat_epst * ksi_ytmax * fcd / 1000.0#  'Rcc = risultante compressa calcestruzzo sezione rettangolare
                                        Rss = Asl * ssl / 1000.0#                       'Rss = risultante acciaio lato compresso
                                        Rsi = -Ail * sil / 1000.0#                      'Rsi = risultante acciaio lato teso

                                        Rci = -(p * b * cat_epsci * (H - ksi_ytmax) * fctd / 1000.0#)      'Rci = risultante di trazione nel calcestruzzo

                                        bSed = H - Polo - ksibetap * ksi_ytmax           'bSed = distanza risultante compressa calcestruzzo dal polo P sezione rettangolare
                                        bSsd = H - Polo - cs                             'bSsd = distanza risultante acciaio lato compresso dal polo P
                                        bSid = Polo - ci                                 'bSid = distanza risultante acciaio lato teso dal polo P
                                        bSci = Polo - ksibetapi * (H - ksi_ytmax)        'bSci = distanza risultante trazione nel calcestruzzo da P

                                        'calcolo dello sforzo assiale e dei momenti flettenti resistenti
                                        Nrd1 = Rcc + Rss + Rsi + Rci
                                        Mrd1 = (Rcc * bSed + Rss * bSsd - Rsi * bSid - Rci * bSci) / 1000.0#

                                    ElseIf sez_T = 1 Then
                                        'calcolo e suddivisione della sezione in risp. di zona compressa totalmente o parzialmente

                                        RccT = Bg * catbetap * ksi_ytmax * fcd / 1000.0#    'R risultante compressa generica sez. T, RccP = risultante parte compressa nell'anima

                                        If epscsp > 0 Then
                                            RccP = Bp * catbetapp * (ksi_ytmax - Hp) * fcd / 1000.0#
                                        Else
                                            RccP = 0
                                        End If
                                        Rcc = RccT + RccP

                                        Rss = Asl * ssl / 1000.0#                       'Rss = risultante acciaio lato compresso
                                        Rsi = -Ail * sil / 1000.0#                      'Rsi = risultante acciaio lato teso

                                        RciT = -(p * Bp * catbetapi * (Hg - ksi_ytmax) * fctd / 1000.0#)
                                        If epscip > 0 Then
                                            RciP = -(p * Bg * catbetapip * (Hp - ksi_ytmax) * fctd / 1000.0#)
                                        Else
                                            RciP = 0
                                        End If
                                        Rci = RciT + RciP


                                        'il codice seguente serve a garantire il calcolo dei parametri indipendentemente dal metodo utlizzato per il calcolo della sezione
                                        'e quello altrettanto importante se la sezione presenta trazione o meno
                                        bSedT = Hg - Polo - ksibetap_T * ksi_ytmax
                                        bSedP = Hg - Polo - ksibetapp * (ksi_ytmax - Hp) - Hp
                                        bSsd = Hg - Polo - cs               'bSsd = distanza risultante acciaio lato compresso dal polo P
                                        bSid = Polo - ci

                                        bSci = Polo - ksibetapi_T * (Hg - ksi_ytmax)
                                        bSciP = Polo - ksibetapip * (Hp - ksi_ytmax) - (Hg - Hp)
                                        Nrd1 = Rcc + Rss + Rsi + Rci
                                        Mrd1 = (RccT * bSedT + RccP * bSedP + Rss * bSsd - Rsi * bSid - RciT * bSci - RciP * bSciP) / 1000.0#

                                    End If


                                    ' The largest moment over all top strains is the resisting
                                    ' moment at this force level.
                                    If Mrd1 >= Mrd0 Then
                                        Mrd0 = Mrd1
                                    End If


                                    ' k_ett keeps the largest curvature reached at this level and
                                    ' is stored in the χ column.
                                    If ycu >= k_ett Then
                                        k_ett = ycu
                                    End If

                                Catch ex As Exception
                                End Try
' Target of skipped steps. An exception inside a step is caught silently and also ends up here, so
' the other steps still run.
Passo_intero:
                            Next lambda_pi
' This point is reached after the strain sweep, or directly from the 0.6·Nu check in pass 1.
Ultimo:

                            ' Only the jump from that check gets here with Nsd above 0.6·Nu. It
                            ' writes one closing point at Nu, with the whole section compressed.
                            If reiterazione = 1 Then
                                If Nsd > 0.6 * Nu Then
                                    'potrebbe costituire un problema se lo sforzo lavorante Nsd supera lo sforzo assiale di calcolo Nu
                                    'in quel caso e opportuno uguagliare i due parametri

                                    Nsd = Nu
                                    ' The closing point has no curvature, so χ is stored as 0.
                                    k_ett = 0
                                    ' With equal bar areas and covers and Polo = H/2, the concrete
                                    ' term vanishes and the bar terms cancel, so the closing
                                    ' moment is 0.
                                    If sez_rettangolare = 1 Then
                                        ' Closing point at Nu: the concrete uniformly at fcd (its
                                        ' moment about the pole) and both bars yielding in
                                        ' compression; N·mm divided by 1e6 gives kNm.
                                        Mrd0 = (Asl * fy * (H - Polo - cs) - Ail * fy * (Polo - ci) + b * H * fcd * (H / 2 - Polo)) / 1000000
                                    ElseIf sez_T = 1 Then
                                        ' For the T section, the concrete terms use Bg·Hp centred
                                        ' Hp/2 below the top, and Bp·(Hg − Hp) centred (Hg − Hp)/2
                                        ' above the bottom.
                                        Mrd0 = (Asl * fy * (Hg - Polo - cs) - Ail * fy * (Polo - ci) + Bg * Hp * fcd * (Hg - Polo - Hp / 2) + Bp * (Hg - Hp) * fcd * ((Hg - Hp) / 2 - Polo)) / 1000000
                                    End If


                                End If
                            End If
                            ' Rows(nloop) is always the last row added. After the first jump to
                            ' Nu, later levels in pass 1 keep returning Nsd = Nu, and this check
                            ' writes no duplicate rows for them.
                            If nloop > 1 AndAlso Nsd = dominio.Tables("M-N").Rows(nloop)("N") Then
                            Else
                                nloop = nloop + 1

                                If reiterazione = 1 Then
                                    dominio.Tables("M-N").Rows.Add(nloop, Nsd, Mrd0, k_ett)
                                ElseIf reiterazione = 2 Then
                                    dominio.Tables("M-N").Rows.Add(nloop, Nsd, -Mrd0, k_ett)
                                End If
                            End If
                        End If
                    Next alpha

                End If

            Next reiterazione
            nloop = nloop + 1 'codice inserito a causa del fatto per reiterazione positiva non ho inserito un punto nullo


            'questa riga di codice crea un grafico con i punti desiderati
            If sez_rettangolare = 1 Then
                ' The closing row repeats the opening pure-tension point so the plotted curve
                ' closes. Mrd_0 still holds the value computed before the swap.
                dominio.Tables("M-N").Rows.Add(nloop, N_trazione, Mrd_0, 0)
            ElseIf sez_T = 1 Then
                dominio.Tables("M-N").Rows.Add(nloop, N_trazione, Mrd_0, 0)
            End If

            ProgressBar_M_N.Close()

            'Questa parte di codice crea il grafico
            Chart_M_N.ChartAreas("Chart_Area").Visible = True
            ' The chart reads its points straight from the table: N on X and M on Y, in row order.
            Chart_M_N.DataSource = dominio.Tables("M-N")
            ' Convert.ToString on a DataColumn with no expression yields its column name, which is
            ' what XValueMember expects.
            Chart_M_N.Series("Series_Punti").XValueMember = Convert.ToString(dominio.Tables("M-N").Columns("N"))
            Chart_M_N.Series("Series_Punti").YValueMembers = Convert.ToString(dominio.Tables("M-N").Columns("M"))
            ' The N range is split into seven intervals. With N_trazione = −800 and Nu = 3000,
            ' that gives a spacing of about 542.9.
            Chart_M_N.ChartAreas("Chart_Area").AxisX.Interval = (Nu - N_trazione) / 7
        End If
    End Sub
End Class
