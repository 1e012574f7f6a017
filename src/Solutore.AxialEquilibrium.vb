' Computes the axial force imbalance of a cross-section under one uniform strain ec, applied
' equally to the concrete and to both steel layers. Concrete stress comes from a law chosen by k
' and Approccio. Steel stress comes from an elastic–plastic law whose positive-strain branch
' softens or drops to zero according to snellezza and the bar type selected in the radio buttons.
' The layer forces and the concrete resultant over a rectangular or T section are summed and Nsd
' is subtracted, so the returned value is zero at equilibrium. Each call also sets the shared
' field esd.
Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    Function convergenza_eps0(ByVal ec As Double) As Double


        Dim eps00 As Double = 650
        Dim alpha As Double = 0.47
        ' For snellezza = 10, exp(-4.7) ≈ 0.0091, so esd ≈ (1 + 5.91)·eyd ≈ 6.91·eyd.
        esd = (1 + eps00 * Math.Exp(-1 * alpha * snellezza)) * eyd
        Dim beta1 As Double = 0.2
        Dim beta2 As Double
        ' With neither option checked, beta2 stays 0, which makes esilim 0.
        If RadioButton_lisce.Checked Then
            beta2 = 2.8
        ElseIf RadioButton_nervate.Checked Then
            beta2 = 6
        End If
        Dim residuo As Double
        Dim sigma_c As Double
        Dim sigma_s2 As Double
        Dim esilim As Double = Es * eyd * beta2 / snellezza
        Dim Nc As Double
        Dim Ns As Double
        Dim Ns2 As Double
        Dim N As Double
        Dim esi As Double

        esi = ec
        If k = 1 Then
            sigma_c = fcd * (2 * (ec / ec0) + (k - 1) / ecu * ec - (ec / ec0) ^ 2)
        End If
        If ec < ec0 Then
            'istogramma S3 triangolo + parab 2°
            sigma_c = fcd * (2 * (ec / ec0) + (k - 1) / ecu * ec - (ec / ec0) ^ 2)

        ElseIf ec0 <= ec And ec <= ecu Then
            'istogramma S3 triangolo + parab 1°
            sigma_c = fcd * (1 + (k - 1) * ec / ecu)

        End If
        ' For k below 1, the selected approach replaces the value set above; with any other
        ' Approccio the earlier value remains.
        If k < 1 And Approccio = "A" Then
            sigma_c = fcd * ec * (k * (ec - ec0) ^ 2 * ec0 ^ 2 + (ec - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + ec * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
        End If
        If k < 1 And Approccio = "B" Then
            sigma_c = fcd * (ec ^ 2 * (ecu - ec0 * k) + ec * (ec0 ^ 2 * k - ecu ^ 2)) / (ec0 * ecu * (ec0 - ecu))
        End If
        If k < 1 And Approccio = "C" Then
            sigma_c = fcd * (-ec ^ 2 / ec0 ^ 2 + 2 * ec / ec0)
        End If

        If esi < 0 Then
            If Math.Abs(esi) > eyd Then
                sigma_s2 = -fy
            Else
                sigma_s2 = esi * Es
            End If

        Else
            If snellezza > 30 Then
                If Math.Abs(esi) < scr / Es Then
                    sigma_s2 = esi * Es
                Else
                    sigma_s2 = 0
                End If
            Else

                If Math.Abs(esi) > eyd Then
                    If snellezza < 8 Then
                        sigma_s2 = fy
                    ElseIf snellezza <= 20 Then
                        If esi < esd Then
                            sigma_s2 = fy
                        Else
                            ' At esi = esd the exponent is 0 and the stress equals fy; larger
                            ' strains decay it toward esilim.
                            sigma_s2 = esilim + (fy - esilim) * Math.Exp(-beta1 * (esi / esd - 1))
                        End If
                    Else
                        sigma_s2 = 0
                    End If
                Else
                    sigma_s2 = esi * Es
                End If
            End If
        End If


        Ns2 = sigma_s2 * Asl / 1000
        ' Both layers use the same stress because the strain is the same across the whole section.
        Ns = sigma_s2 * Ail / 1000

        'equilibrio alla traslazione con calcolo di ec0
        If sez_rettangolare = 1 Then
            Nc = b * H * sigma_c / 1000
        ElseIf sez_T = 1 Then
            ' With neither section flag set, Nc stays 0.
            Nc = (Bg * Hp + Bp * (Hg - Hp)) * sigma_c / 1000
        End If

        N = Ns2 + Ns + Nc
        residuo = N - Nsd

        Return residuo

    End Function
End Class
