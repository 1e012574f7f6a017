Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Residual stress of buckled compressed bars (snellezza from 8 to 20), set by the M-X handler
    ''' as tau_bu in the M-N handler.
    ''' </summary>
    Private tau_bu_mx As Double

    ''' <summary>
    ''' Opening checks of the M-X and M-N handlers: missing data (verifica = 1), fck above 50 MPa
    ''' with approach A or B, ecu below ec0. The first one found is shown and False returned; with none, True.
    ''' </summary>
    Private Function dati_pronti(ByVal verifica As Integer) As Boolean
        If verifica = 1 Then
            ' trad = 1 shows the Italian message and 0 the English one; other values show nothing.
            If trad = 1 Then MsgBox("Inserire dati mancanti")
            If trad = 0 Then MsgBox("Insert missing data")
        ElseIf TextBox_fck.Text > 50 AndAlso (Approccio = "A" Or Approccio = "B") Then
            If trad = 1 Then MsgBox("Per il legame costitutivo scelto fck può essere al massimo 50 MPa")
            If trad = 0 Then MsgBox("For the selected behavior fck can be at most 50 MPa")
        ElseIf ecu < ec0 Then
            If trad = 1 Then
                MsgBox("La deformazione ultima ecu deve risultare maggiore della deformazione ec0")
            Else
                MsgBox("The ultimate strain ecu must to be greater then the strain ec0")
            End If
        Else
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Moment-curvature diagram. The top-fibre strain εc goes from eps0 to ec0 in TextBox_pe steps,
    ''' then from ec0 to epsm in TextBox_pp steps; for each εc the neutral-axis depth x balancing Nsd
    ''' is found from the previous row's depth and the row of the "M-X" table is written. The first
    ''' point, at eps0, is the uniform strain (χ = 0). Laws and sign rules are those of the M-N domain.
    ''' </summary>
    Private Sub Button_disegna_diagramma_mx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_disegna_diagramma_mx.Click
        Dim verifica As Integer
        verifica = verify(verifica)
        If dati_pronti(verifica) Then
            Call definizione_parametri()
            If sez_rettangolare = 1 Then
                Call Button_R_agg_sez_Click(sender, e)
            ElseIf sez_T = 1 Then
                Call Button_T_agg_sez_Click(sender, e)
            End If
            Dim Htot As Double 'altezza totale della sezione
            If sez_T = 1 Then Htot = Hg Else Htot = H
            hu = Htot - ci 'profondità delle armature inferiori
            Approccio = ""
            If Button_approccio.Text = "A" Then
                Approccio = "A"
            ElseIf Button_approccio.Text = "B" Then
                Approccio = "B"
            ElseIf Button_approccio.Text = "C" Then
                Approccio = "C"
            End If
            Polo = TextBox_polo.Text
            esd = (1 + 650 * Math.Exp(-0.47 * snellezza)) * eyd
            Dim K_Muller As Double
            If RadioButton_lisce.Checked Then
                K_Muller = 2.8
            ElseIf RadioButton_nervate.Checked Then
                K_Muller = 6
            End If
            tau_bu_mx = Es * eyd * K_Muller / snellezza

            create_database()
            database.Tables("M-X").Rows.Clear()
            Dim righe As DataRowCollection = database.Tables("M-X").Rows

            Dim pe As Integer = TextBox_pe.Text
            Dim pp As Integer = TextBox_pp.Text
            ProgressBar_M_X.ProgressBar_diagramma.Minimum = 0
            ProgressBar_M_X.ProgressBar_diagramma.Maximum = pe + pp
            ProgressBar_M_X.Show()

            Dim eps_c, x As Double
            For i As Integer = 0 To pe + pp
                If i <= pe Then
                    eps_c = eps0 + i * (ec0 - eps0) / pe
                Else
                    eps_c = ec0 + (i - pe) * (epsm - ec0) / pp
                End If
                If i = 0 Then
                    x = Double.PositiveInfinity
                Else
                    x = asse_neutro(eps_c, Htot, x)
                    ' Nessuna posizione dell'asse neutro equilibra Nsd: il diagramma finisce qui.
                    If Double.IsNaN(x) Then Exit For
                End If
                Dim riga As Object() = stato_sezione(eps_c, x, Htot)
                riga(0) = i
                righe.Add(riga)
                ProgressBar_M_X.ProgressBar_diagramma.Value = i
            Next
            ProgressBar_M_X.Close()

            'punti caratteristici: fessurazione (fibra inferiore a ect0) e snervamento (armature inferiori a eyd)
            Dim cr As Double() = punto_caratteristico(righe, "εct", ect0)
            Dim sn As Double() = punto_caratteristico(righe, "εil", eyd)
            For Each coppia In {New With {.punto = cr, .M = TextBox_mcr, .X = TextBox_xcr}, New With {.punto = sn, .M = TextBox_my, .X = TextBox_xy}}
                If Double.IsNaN(coppia.punto(0)) Then
                    If trad = 1 Then coppia.M.Text = "Non Disponibile" Else coppia.M.Text = "Unavailable"
                    coppia.X.Text = ""
                Else
                    coppia.M.Text = FormatNumber(coppia.punto(0), 3)
                    coppia.X.Text = Format(coppia.punto(1), "0.0000E+00")
                End If
            Next

            Dim riga_Mmax, riga_Mmin, riga_chimax, riga_chimin As DataRow
            riga_Mmax = righe(0) : riga_Mmin = righe(0) : riga_chimax = righe(0) : riga_chimin = righe(0)
            For Each r As DataRow In righe
                If r("M") > riga_Mmax("M") Then riga_Mmax = r
                If r("M") < riga_Mmin("M") Then riga_Mmin = r
                If r("χ") > riga_chimax("χ") Then riga_chimax = r
                If r("χ") < riga_chimin("χ") Then riga_chimin = r
            Next
            drawing_chart(riga_Mmax("χ"), riga_Mmax("M"), riga_chimax("χ"), cr(0), cr(1), sn(0), sn(1),
                          riga_chimin("M"), riga_chimin("χ"), riga_Mmin("M"), riga_Mmin("χ"))
        End If
    End Sub

    ''' <summary>
    ''' {M, χ} where the column first reaches the threshold, interpolated linearly between the two
    ''' rows around it; {NaN, NaN} when it is never reached.
    ''' </summary>
    Private Function punto_caratteristico(ByVal righe As DataRowCollection, ByVal colonna As String, ByVal soglia As Double) As Double()
        For i As Integer = 1 To righe.Count - 1
            Dim v0 As Double = righe(i - 1)(colonna), v1 As Double = righe(i)(colonna)
            If v0 < soglia And v1 >= soglia Then
                Dim t As Double = (soglia - v0) / (v1 - v0)
                Return {righe(i - 1)("M") + t * (righe(i)("M") - righe(i - 1)("M")), righe(i - 1)("χ") + t * (righe(i)("χ") - righe(i - 1)("χ"))}
            End If
        Next
        Return {Double.NaN, Double.NaN}
    End Function

    ''' <summary>
    ''' Neutral-axis depth balancing Nsd for the top-fibre strain eps_c: starting from the previous
    ''' row's depth x_prec (at most an axis far below the section) the depth moves in 2 % steps to the
    ''' nearest change of sign of Nint - Nsd, so the curve stays on its branch, then is bisected. NaN
    ''' when no depth balances Nsd.
    ''' </summary>
    Private Function asse_neutro(ByVal eps_c As Double, ByVal Htot As Double, ByVal x_prec As Double) As Double
        Dim x_a As Double = Math.Min(x_prec, 1000 * Htot)
        Dim x_b As Double = x_a
        If stato_sezione(eps_c, x_a, Htot)(42) < Nsd Then
            Do
                x_b = x_a : x_a = x_a / 0.98
                If x_a > 1000 * Htot Then Return Double.NaN
            Loop While stato_sezione(eps_c, x_a, Htot)(42) < Nsd
        Else
            Do
                x_a = x_b : x_b = x_b * 0.98
                If x_b < Htot * 0.000001 Then Return Double.NaN
            Loop Until stato_sezione(eps_c, x_b, Htot)(42) < Nsd
        End If
        For iterazione As Integer = 1 To 100
            Dim x_m As Double = (x_a + x_b) / 2
            If stato_sezione(eps_c, x_m, Htot)(42) < Nsd Then x_b = x_m Else x_a = x_m
            If x_a - x_b < 0.000000001 * Htot Then Exit For
        Next
        Return (x_a + x_b) / 2
    End Function

    ''' <summary>
    ''' One row of the "M-X" table (id left empty) for the top-fibre strain eps_c and the
    ''' neutral-axis depth x: ε(y) = eps_c·(x − y)/x at depth y, compression positive. The T is the
    ''' flange Bg down to Hp (_S) and the web Bp below (_I); the rectangle is its flange alone and
    ''' fills the plain columns.
    ''' </summary>
    Private Function stato_sezione(ByVal eps_c As Double, ByVal x As Double, ByVal Htot As Double) As Object()
        Dim chi As Double = If(Double.IsInfinity(x), 0, eps_c / x)
        Dim Bs, Hs, Bi As Double 'larghezza e altezza della parte superiore, larghezza della parte inferiore
        If sez_T = 1 Then
            Bs = Bg : Hs = Hp : Bi = Bp
        Else
            Bs = b : Hs = Htot : Bi = b
        End If
        Dim eps_ct As Double = chi * Htot - eps_c 'fibra inferiore, trazione positiva
        Dim reagente As Boolean = RadioButton_si.Checked And eps_ct > 0
        Dim xc As Double = Math.Min(x, Htot)
        Dim dc As Double = If(Double.IsInfinity(x), Htot, x)

        'blocchi compressi e tesi: {forza [kN], profondità della risultante [mm]}
        Dim comp_S As Double() = blocco(0, Math.Min(xc, Hs), Bs, eps_c, chi, False)
        Dim comp_I As Double() = blocco(Hs, xc, Bi, eps_c, chi, False)
        Dim traz_S As Double() = {0, 0}, traz_I As Double() = {0, 0}
        If reagente Then
            traz_S = blocco(x, Hs, Bs, eps_c, chi, True)
            traz_I = blocco(Math.Max(x, Hs), Htot, Bi, eps_c, chi, True)
        End If
        Dim psic_S As Double = rapporto(comp_S(0) * 1000, Bs * dc * fcd), lambdac_S As Double = rapporto(comp_S(1), dc, comp_S(0))
        Dim psic_I As Double = rapporto(comp_I(0) * 1000, Bi * (dc - Hs) * fcd), lambdac_I As Double = rapporto(comp_I(1) - Hs, dc - Hs, comp_I(0))
        Dim psit_S As Double = rapporto(traz_S(0) * 1000, Bs * (Hs - x) * fctd), lambdat_S As Double = rapporto(Hs - traz_S(1), Hs - x, traz_S(0))
        Dim psit_I As Double = rapporto(traz_I(0) * 1000, Bi * (Htot - x) * fctd), lambdat_I As Double = rapporto(Htot - traz_I(1), Htot - x, traz_I(0))

        Dim Cc_S As Double = comp_S(0), Cc_I As Double = comp_I(0), Ct_S As Double = -traz_S(0), Ct_I As Double = -traz_I(0)
        Dim b_Cc_S As Double = If(Cc_S = 0, 0, Htot - Polo - comp_S(1)), b_Cc_I As Double = If(Cc_I = 0, 0, Htot - Polo - comp_I(1))
        Dim b_Ct_S As Double = If(Ct_S = 0, 0, Polo - (Htot - traz_S(1))), b_Ct_I As Double = If(Ct_I = 0, 0, Polo - (Htot - traz_I(1)))
        Dim Cc As Double = Cc_S + Cc_I, Ct As Double = Ct_S + Ct_I
        Dim b_Cc As Double = rapporto(Cc_S * b_Cc_S + Cc_I * b_Cc_I, Cc), b_Ct As Double = rapporto(Ct_S * b_Ct_S + Ct_I * b_Ct_I, Ct)

        'armature: εsl compressione positiva, εil trazione positiva, come nel dominio M-N
        Dim eps_sl As Double = eps_c - chi * cs
        Dim eps_il As Double = chi * (Htot - ci) - eps_c
        Dim s_sl As Double = sigma_barra(eps_sl)
        Dim s_il As Double = -sigma_barra(-eps_il)
        Dim Ss As Double = Asl * s_sl / 1000, Si As Double = -Ail * s_il / 1000
        Dim b_Ss As Double = Htot - Polo - cs, b_Si As Double = Polo - ci

        Dim Nint As Double = Cc + Ss + Si + Ct
        Dim M As Double = (Cc_S * b_Cc_S + Cc_I * b_Cc_I + Ss * b_Ss - Si * b_Si - Ct_S * b_Ct_S - Ct_I * b_Ct_I) / 1000
        Dim s_ct As Double = If(reagente, sigma_cls_teso(eps_ct), 0)

        If sez_T = 1 Then
            Return {Nothing, eps_c, Math.Max(-eps_ct, 0), Math.Max(-eps_c, 0), eps_ct, eps_sl, eps_il, sigma_cls(eps_c), s_ct, s_sl, s_il,
                    0, psic_S, psic_I, 0, lambdac_S, lambdac_I, 0, psit_S, psit_I, 0, lambdat_S, lambdat_I,
                    x, chi, M, Cc, Cc_S, Cc_I, b_Cc, b_Cc_S, b_Cc_I, Ss, b_Ss, Si, b_Si, Ct, Ct_S, Ct_I, b_Ct, b_Ct_S, b_Ct_I, Nint, Nint - Nsd}
        End If
        Return {Nothing, eps_c, Math.Max(-eps_ct, 0), Math.Max(-eps_c, 0), eps_ct, eps_sl, eps_il, sigma_cls(eps_c), s_ct, s_sl, s_il,
                psic_S, 0, 0, lambdac_S, 0, 0, psit_S, 0, 0, lambdat_S, 0, 0,
                x, chi, M, Cc, 0, 0, b_Cc, 0, 0, Ss, b_Ss, Si, b_Si, Ct, 0, 0, b_Ct, 0, 0, Nint, Nint - Nsd}
    End Function

    ''' <summary>a / b, or 0 when b or the force the ratio belongs to is 0 or not finite.</summary>
    Private Function rapporto(ByVal a As Double, ByVal b As Double, Optional ByVal forza As Double = 1) As Double
        If forza = 0 Or b = 0 Or Double.IsInfinity(b) Or Double.IsNaN(b) Then Return 0
        Return a / b
    End Function

    ''' <summary>
    ''' Resultant {force [kN], depth [mm]} of the concrete between depths ya and yb of the given
    ''' width, in compression or in tension, summed over thin layers. Above the depth where the strain
    ''' passes ecu the concrete is crushed and carries nothing.
    ''' </summary>
    Private Function blocco(ByVal ya As Double, ByVal yb As Double, ByVal larghezza As Double, ByVal eps_c As Double, ByVal chi As Double, ByVal teso As Boolean) As Double()
        If Not teso And chi > 0 Then ya = Math.Max(ya, (eps_c - ecu) / chi)
        If Not yb > ya Then Return {0, 0}
        Const strati As Integer = 200
        Dim dy As Double = (yb - ya) / strati, F As Double = 0, S As Double = 0
        For j As Integer = 0 To strati - 1
            Dim y As Double = ya + (j + 0.5) * dy
            Dim eps As Double = eps_c - chi * y
            Dim dF As Double = If(teso, sigma_cls_teso(-eps), sigma_cls(eps)) * larghezza * dy
            F = F + dF
            S = S + dF * y
        Next
        If F = 0 Then Return {0, 0}
        Return {F / 1000, S / F}
    End Function

    ''' <summary>Compressed concrete (strain positive): the law chosen by k and Approccio, 0 past ecu.</summary>
    Private Function sigma_cls(ByVal eps As Double) As Double
        If eps <= 0 Or eps > ecu Then Return 0
        If k < 1 And Approccio = "A" Then
            Return fcd * eps * (k * (eps - ec0) ^ 2 * ec0 ^ 2 + (eps - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + eps * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
        ElseIf k < 1 And Approccio = "B" Then
            Return fcd * (eps ^ 2 * (ecu - ec0 * k) + eps * (ec0 ^ 2 * k - ecu ^ 2)) / (ec0 * ecu * (ec0 - ecu))
        ElseIf k < 1 And Approccio = "C" Then
            If eps < ec0 Then Return fcd * (2 * eps / ec0 - (eps / ec0) ^ 2)
            Return fcd * (-ecu + eps * (1 - k) + ec0 * k) / (ec0 - ecu)
        End If
        If eps < ec0 Then Return fcd * (2 * (eps / ec0) + (k - 1) / ecu * eps - (eps / ec0) ^ 2)
        Return fcd * (1 + (k - 1) * eps / ecu)
    End Function

    ''' <summary>Concrete in tension (strain positive): linear up to fctd at ect0, then down to 0 at ectu.</summary>
    Private Function sigma_cls_teso(ByVal eps As Double) As Double
        If eps <= 0 Or eps >= ectu Then Return 0
        If eps <= ect0 Then Return fctd * eps / ect0
        Return fctd * (ectu - eps) / (ectu - ect0)
    End Function

    ''' <summary>
    ''' Bar stress, compression positive: elastic to eyd then fy, 0 past eud; in compression the
    ''' slenderness rules of the M-N domain (scr above 30, softening past esd from 8 to 20, 0 above 20).
    ''' </summary>
    Private Function sigma_barra(ByVal eps As Double) As Double
        If Math.Abs(eps) > eud Then Return 0
        If eps < 0 Then Return Math.Max(eps * Es, -fy)
        If snellezza > 30 Then
            If eps < scr / Es Then Return eps * Es
            Return 0
        End If
        If eps <= eyd Then Return eps * Es
        If snellezza < 8 Then Return fy
        If snellezza <= 20 Then
            If eps < esd Then Return fy
            Return tau_bu_mx + (fy - tau_bu_mx) * Math.Exp(-0.2 * (eps / esd - 1))
        End If
        Return 0
    End Function
End Class
