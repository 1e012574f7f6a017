''' <summary>
''' A Windows form that derives a concrete's design strength fcd and mean strength fcm from its
''' characteristic strength fck, then the peak and ultimate strains, then compares a reference
''' modulus 22000·(fcm/10)^0.3 with several moduli taken from the chosen stress–strain law. When the
''' form loads, its inputs are copied from Solutore. After that, the fck, k, strain and check-box
''' handlers write the shared fields (fck, k, ec0, ecu, Approccio) and call Deformazioni before
''' Ecls, so the strains are current before the moduli are evaluated. Ecls picks the law from k and
''' Approccio, finds the strains where that law reaches 0.2, 0.4 and 0.5 of fcd, and fills each
''' modulus with its ratio to the reference. When Solutore.sepnum is 1, the decimal-key handlers
''' make the keypad's decimal key type a comma.
''' </summary>
Public Class Tool_Ecls
    Public gmc As Double 'Coefficiente parziale resistenza calcestruzzo
    Public alfac As Double 'Coefficiente di sicurezza calcestruzzo
    Public fck As Double 'Resistenza caratteristica cubica
    Public fcd As Double 'Resistenza di calcolo cilindrica
    Public fcm As Double 'Resistenza media
    ''' <summary>
    ''' Deformazioni fills this from fck unless CheckBox_ec0 lets the user type it.
    ''' </summary>
    Public ec0 As Double 'Deformazione di picco
    ''' <summary>
    ''' Deformazioni fills this from fck and k unless CheckBox_ecu lets the user type it.
    ''' </summary>
    Public ecu As Double 'Deformazione cedevole
    ''' <summary>
    ''' Selects the law in Ecls: k &gt;= 1 uses the form with the (k-1)/ecu term, and k &lt; 1
    ''' defers to Approccio. A zero value stops both Deformazioni and Ecls early.
    ''' </summary>
    Public k As Double 'Coefficiente
    ''' <summary>
    ''' Ecls compares this with "A", "B" and "C" only when k is below 1; for k of 1 or more, the
    ''' same law is used whatever it holds.
    ''' </summary>
    Public Approccio As String 'Approccio metodologies
    '
    Private Sub TextBox_fck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_fck.KeyDown
        ' When Solutore.sepnum is 1, the keypad decimal key is swallowed and a comma is appended
        ' at the end of the text, not at the caret. The other four KeyDown handlers repeat this
        ' for their own box.
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_fck.AppendText(",")
            End If
        End If

    End Sub
    Private Sub TextBox_k_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_k.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_k.AppendText(",")
            End If
        End If

    End Sub
    Private Sub TextBox_Emod5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Emod5.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_Emod5.AppendText(",")
            End If
        End If

    End Sub
    Private Sub TextBox_ec0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_ec0.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_ec0.AppendText(",")
            End If
        End If

    End Sub
    Private Sub TextBox_ecu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_ecu.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_ecu.AppendText(",")
            End If
        End If

    End Sub
    Private Sub CheckBox_ec0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ec0.CheckedChanged
        ' Checking unlocks the box for a typed ec0. Unchecking greys it and lets Deformazioni
        ' overwrite it with the computed value, after which Ecls refreshes the moduli.
        If CheckBox_ec0.Checked = True Then
            TextBox_ec0.BackColor = Drawing.Color.White
            TextBox_ec0.Enabled = True
        Else
            TextBox_ec0.BackColor = System.Drawing.SystemColors.Info 'Azzerra il backcolor alla variazione
            TextBox_ec0.Enabled = False
        End If
        Deformazioni()
        Ecls()
    End Sub
    Private Sub CheckBox_ecu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ecu.CheckedChanged
        ' Same pattern as the ec0 check box, applied to the ultimate strain.
        If CheckBox_ecu.Checked = True Then
            TextBox_ecu.BackColor = Drawing.Color.White
            TextBox_ecu.Enabled = True
        Else
            TextBox_ecu.BackColor = System.Drawing.SystemColors.Info 'Azzerra il backcolor alla variazione
            TextBox_ecu.Enabled = False
        End If
        Deformazioni()
        Ecls()
    End Sub
    'Traduzione IN-ITA
    Public Sub traduzione()
        ' Solutore.trad = 1 gives Italian captions; any other value gives English.
        If Solutore.trad = 1 Then
            Me.Text = "Modulo Elastico Calcestruzzo"
            Label_Ecls.Text = "Modulo Elastico Calcestruzzo"
            GroupBox_pm.Text = "Parametri Meccanici"
            Label_Approccio.Text = "Approccio"
            Label_Emod1_1.Text = "Emod1 = definito nel punto iniziale"
            Label_Emod2_1.Text = "Emod2 = definito tra 0.2 e 0.4 fcd"
            Label_Emod3_1.Text = "Emod3 = definito a 0.4 fcd"
            Label_Emod4_1.Text = "Emod4 = definito a 0.5 fcd"
            Label_Emod5_1.Text = "Emod5 = manuale"
        Else
            Me.Text = "Concrete Young Modulus"
            Label_Ecls.Text = "Young Modulus"
            GroupBox_pm.Text = "Mechanical Parameters"
            Label_Approccio.Text = "Approach"
            Label_Emod1_1.Text = "Emod1 = defined in the first point"
            Label_Emod2_1.Text = "Emod2 = defined at 0.2 - 0.4 fcd"
            Label_Emod3_1.Text = "Emod3 = defined at 0.4 fcd"
            Label_Emod4_1.Text = "Emod4 = defined at 0.5 fcd"
            Label_Emod5_1.Text = "Emod5 = manual"
        End If
    End Sub
    '
    Private Sub Tool_Ecls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set first so they appear even if copying the values below throws.
        traduzione()
        Try
            ' Assigning TextBox_fck.Text raises TextBox_fck_TextChanged, which already runs
            ' Deformazioni and Ecls before k, the approach and the strains are copied. The final
            ' Ecls call below is the one that sees every copied value.
            If Solutore.TextBox_fck.Text <> "" Then
                fck = Solutore.TextBox_fck.Text
                TextBox_fck.Text = fck
                gmc = Solutore.gmc
                alfac = Solutore.alfac
                ' Example: fck 30, alfac 0.85 and gmc 1.5 give fcd = 17.00 after two-decimal
                ' formatting, and fcm = 38.
                fcd = fck * alfac / gmc 'Punto iniziale
                TextBox_fcd.Text = fcd
                TextBox_fcd.Text = FormatNumber(TextBox_fcd.Text, 2)
                fcm = fck + 8 'Punto iniziale
                TextBox_fcm.Text = fcm
            End If
            If Solutore.TextBox_k.Text <> "" Then
                k = Solutore.k
                TextBox_k.Text = k
            End If
            ' Without a stored approach the combo stays disabled; TextBox_k_TextChanged enables it
            ' again once a k below 1 is entered.
            If Solutore.Approccio <> "" Then
                ComboBox_Approccio.Enabled = True
                Approccio = Solutore.Approccio
                ComboBox_Approccio.Text = Approccio
            Else
                ComboBox_Approccio.Enabled = False
            End If
            ' Only overridden strains are copied; otherwise Deformazioni keeps computing them.
            ' Setting Checked and then the text raises the check-box and TextChanged handlers,
            ' which recompute along the way.
            If Solutore.CheckBox_ec0.Checked = True Then
                CheckBox_ec0.Checked = True
                ec0 = Solutore.ec0
                TextBox_ec0.Text = ec0
            End If
            If Solutore.CheckBox_ecu.Checked = True Then
                CheckBox_ecu.Checked = True
                ecu = Solutore.ecu
                TextBox_ecu.Text = ecu
            End If
            Ecls()
        Catch ex As Exception
            ' Any conversion failure, such as non-numeric text in Solutore, ends loading silently
            ' and leaves whatever was filled so far.
            Exit Sub
        End Try
        ' With no fck, the panel's result boxes are blanked so numbers written by triggered
        ' handlers do not remain.
        If TextBox_fck.Text = "" Then 'La lascio aperta per non dover rinizializzare una dim e i due messagebox di controllo che non vengano decrementati ancora
            Dim mybox As TextBox
            For Each mybox In Panel_Moduli.Controls.OfType(Of TextBox)()
                mybox.Text = ""
            Next mybox
        End If
    End Sub
    ''' <summary>
    ''' Recomputes every modulus from the shared fields and writes them to the panel. It reads no
    ''' input box except TextBox_Emod5, so callers must update the fields, and the strains via
    ''' Deformazioni, first. Emod1 is the law's tangent at zero strain and Emod2 the secant between
    ''' the 0.2·fcd and 0.4·fcd points. Emod3 and Emod4 are the secants from the origin to 0.4·fcd
    ''' and 0.5·fcd, and each E box is the reference modulus divided by the matching one.
    ''' </summary>
    Private Sub Ecls() 'updated
        '
        'Moduli elastici associati agli step-1
        Dim x01 As Double 'Temp: Anello 1-x della deformazione traslata
        Dim x02 As Double 'Temp: Anello 2-x della deformazione traslata
        Dim xp1 As Double 'Temp: Deformazione traslata
        Dim xp2 As Double 'Temp: Deformazione traslata
        '
        'Deformazione e tensione per gli step
        Dim x1 As Double 'Temp: Deformazione
        Dim f1 As Double 'Temp: Tensione
        Dim x2 As Double 'Temp: Deformazione
        Dim f2 As Double 'Temp: Tensione
        Dim x3 As Double 'Temp: Deformazione
        Dim f3 As Double 'Temp: Tensione
        Dim x4 As Double 'Temp: Deformazione
        Dim f4 As Double 'Temp: Tensione
        '
        'Moduli elastici associati agli step-2
        Dim Emod52 As Double 'Temp: Modulo elastico tratto-2
        Dim Emod53 As Double 'Temp: Modulo elastico tratto-3
        Dim Emod54 As Double 'Temp: Modulo elastico tratto-4
        Dim Emod55 As Double 'Temp: Moduo elastico tratto-5
        '
        'Modulo elastico calcestruzzo
        Dim Entc As Double 'Temp: Modulo elastico del calcestruzzo
        '
        'Controllo deformazioni
        If ecu < ec0 Then
            ' An ultimate strain below the peak strain is rejected: both strain boxes turn pink,
            ' all panel results are cleared, and only the reference modulus is shown before
            ' leaving.
            TextBox_ec0.BackColor = Drawing.Color.LightPink
            TextBox_ecu.BackColor = Drawing.Color.LightPink
            Dim mybox As TextBox
            For Each mybox In Panel_Moduli.Controls.OfType(Of TextBox)()
                mybox.Text = ""
            Next mybox
            ' Example: fcm 38 gives 22000·3.8^0.3 ≈ 32,837.
            Entc = 22000 * ((fcm / 10) ^ (0.3)) 'Modulo elastico
            TextBox_Entc.Text = Entc
            TextBox_Entc.Text = FormatNumber(TextBox_Entc.Text, 2)
            Exit Sub
        Else
            ' Valid strains restore the colour that matches each box's override state.
            If CheckBox_ec0.Checked = True Then
                TextBox_ec0.BackColor = Drawing.Color.White
            Else
                TextBox_ec0.BackColor = System.Drawing.SystemColors.Info
            End If
            If CheckBox_ecu.Checked = True Then
                TextBox_ecu.BackColor = Drawing.Color.White
            Else
                TextBox_ecu.BackColor = System.Drawing.SystemColors.Info
            End If
        End If
        'Calcolo Ecls
        If fck = 0 Or k = 0 Then : Exit Sub : End If
        ' Reached only with nonzero fck and k; without them the earlier results stay as they were.
        Entc = 22000 * ((fcm / 10) ^ (0.3)) 'Modulo elastico
        TextBox_Entc.Text = Entc
        TextBox_Entc.Text = FormatNumber(TextBox_Entc.Text, 2)
        'Step 1
        If k >= 1 Then
            ' Each branch is the derivative at zero strain of the law evaluated later in the same
            ' branch, i.e. its initial tangent. Example for approach C: fcd 17 and ec0 0.002 give
            ' 2·17/0.002 = 17,000, so with Entc 32,837 the E1 ratio is about 1.93.
            Emod52 = ((2 / ec0) + (k - 1) / ecu) * fcd 'Secondo tratto modulo elastico
        ElseIf k < 1 And Approccio = "A" Then
            Emod52 = fcd * (k * ec0 ^ 4 - ec0 * (3 * ec0 - 2 * ecu) * ecu ^ 2) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu) 'Secondo tratto modulo elastico
        ElseIf k < 1 And Approccio = "B" Then
            Emod52 = fcd * (k * ec0 ^ 2 - ecu ^ 2) / (ec0 * (ec0 - ecu) * ecu) 'Secondo tratto modulo elastico
        ElseIf k < 1 And Approccio = "C" Then
            Emod52 = (2 * fcd / ec0) 'Secondo tratto modulo elastico
        End If
        'Primo tratto modulo elastico
        TextBox_Emod1.Text = Emod52
        TextBox_Emod1.Text = FormatNumber(TextBox_Emod1.Text, 2)
        'Secondo tratto modulo elastico
        TextBox_E1.Text = Entc / Emod52
        TextBox_E1.Text = FormatNumber(TextBox_E1.Text, 2)
        '
        If k >= 1 Then
            '
            'Start (1/2)*fcd----------------------------------------------------
            x01 = ((10 * ec0 * ecu - Math.Sqrt(5) * Math.Sqrt(ec0 ^ 2 * (-4 * ecu ^ 2 + 5 * (2 * ecu + ec0 * (-1 + k)) ^ 2)) + 5 * ec0 ^ 2 * (-1 + k)) / (10 * ecu))
            ' x01 and x02 are the two roots of the k >= 1 law set equal to 0.2·fcd. Rewritten,
            ' they are ec0·(S ± √(S² − 0.8·ecu²))/(2·ecu) with S = 2·ecu + ec0·(k−1). The smaller
            ' root is kept because it lies on the rising branch before the peak.
            x02 = ((10 * ec0 * ecu + Math.Sqrt(5) * Math.Sqrt(ec0 ^ 2 * (-4 * ecu ^ 2 + 5 * (2 * ecu + ec0 * (-1 + k)) ^ 2)) + 5 * ec0 ^ 2 * (-1 + k)) / (10 * ecu))
            If x01 < x02 Then
                xp1 = x01
            Else
                xp1 = x02
            End If
            '
            'Stop (1/2)*fcd-----------------------------------------------------
            '
            'Start (13/15)*fcd--------------------------------------------------
            x01 = ((10 * ec0 * ecu - Math.Sqrt(5) * Math.Sqrt(ec0 ^ 2 * (-8 * ecu ^ 2 + 5 * (2 * ecu + ec0 * (-1 + k)) ^ 2)) + 5 * ec0 ^ 2 * (-1 + k)) / (10 * ecu))
            ' These are the same roots with 8 in place of 4, i.e. 1.6·ecu² under the root, which
            ' sets the law to 0.4·fcd.
            x02 = ((10 * ec0 * ecu + Math.Sqrt(5) * Math.Sqrt(ec0 ^ 2 * (-8 * ecu ^ 2 + 5 * (2 * ecu + ec0 * (-1 + k)) ^ 2)) + 5 * ec0 ^ 2 * (-1 + k)) / (10 * ecu))
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            'Stop (13/15)*fcd---------------------------------------------------
            '
            x1 = xp1
            f1 = fcd * (2 * (x1 / ec0) + (k - 1) / ecu * x1 - (x1 / ec0) ^ 2)
            x2 = xp2
            f2 = fcd * (2 * (x2 / ec0) + (k - 1) / ecu * x2 - (x2 / ec0) ^ 2)
            ' Secant slope between the 0.2·fcd and 0.4·fcd points.
            Emod53 = (f2 - f1) / (xp2 - xp1)
            '
        ElseIf k < 1 And Approccio = "A" Then
            '
            'Start (1/2)*fcd----------------------------------------------------
            x01 = deformazione_A(0.2)
            ' deformazione_A finds the strain numerically, so one value serves as both candidates.
            x02 = x01
            If x01 < x02 Then
                xp1 = x01
            Else
                xp1 = x02
            End If
            '
            'Stop (1/2)*fcd-----------------------------------------------------
            '
            'Start (13/15)*fcd--------------------------------------------------
            x01 = deformazione_A(0.4)
            x02 = x01
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            'Stop (13/15)*fcd---------------------------------------------------
            '
            x1 = xp1
            ' The approach A law is evaluated at the found strains, so f1 and f2 come back as
            ' 0.2·fcd and 0.4·fcd to within the bisection's precision.
            f1 = fcd * x1 * (k * (x1 - ec0) ^ 2 * ec0 ^ 2 + (x1 - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + x1 * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
            x2 = xp2
            f2 = fcd * x2 * (k * (x2 - ec0) ^ 2 * ec0 ^ 2 + (x2 - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + x2 * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
            Emod53 = (f2 - f1) / (xp2 - xp1)
            '
        ElseIf k < 1 And Approccio = "B" Then
            '
            'Start (1/2)*fcd----------------------------------------------------
            x01 = (-(5 * ecu ^ 2 - 5 * ec0 ^ 2 * k + Math.Sqrt(-20 * ec0 * (ec0 - ecu) * ecu * (-ecu + ec0 * k) + (5 * ecu ^ 2 - 5 * ec0 ^ 2 * k) ^ 2)) / (10 * (-ecu + ec0 * k)))
            ' The approach B law is quadratic in strain, and these roots use −20 under the root.
            ' The sign of the divisor 10·(ec0·k − ecu) depends on the inputs, so the two roots are
            ' compared rather than assuming which is smaller.
            x02 = ((-5 * ecu ^ 2 + 5 * ec0 ^ 2 * k + Math.Sqrt(-20 * ec0 * (ec0 - ecu) * ecu * (-ecu + ec0 * k) + (5 * ecu ^ 2 - 5 * ec0 ^ 2 * k) ^ 2)) / (10 * (-ecu + ec0 * k)))
            If x01 < x02 Then
                xp1 = x01
            Else
                xp1 = x02
            End If
            '
            'Stop (1/2)*fcd-----------------------------------------------------
            '
            'Start (13/15)*fcd--------------------------------------------------
            x01 = (-(5 * ecu ^ 2 - 5 * ec0 ^ 2 * k + Math.Sqrt(-40 * ec0 * (ec0 - ecu) * ecu * (-ecu + ec0 * k) + (5 * ecu ^ 2 - 5 * ec0 ^ 2 * k) ^ 2)) / (10 * (-ecu + ec0 * k)))
            ' Using −40 under the root instead of −20 gives the second strain of the pair.
            x02 = ((-5 * ecu ^ 2 + 5 * ec0 ^ 2 * k + Math.Sqrt(-40 * ec0 * (ec0 - ecu) * ecu * (-ecu + ec0 * k) + (5 * ecu ^ 2 - 5 * ec0 ^ 2 * k) ^ 2)) / (10 * (-ecu + ec0 * k)))
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            'Stop (13/15)*fcd---------------------------------------------------
            '
            x1 = xp1
            f1 = fcd * x1 * (k * ec0 * (-x1 + ec0) + (x1 - ecu) * ecu) / (ec0 * (ec0 - ecu) * ecu)
            x2 = xp2
            f2 = fcd * x2 * (k * ec0 * (-x2 + ec0) + (x2 - ecu) * ecu) / (ec0 * (ec0 - ecu) * ecu)
            Emod53 = (f2 - f1) / (xp2 - xp1)
            '
        ElseIf k < 1 And Approccio = "C" Then
            '
            'Start (1/2)*fcd----------------------------------------------------
            x01 = (ec0 - 2 * ec0 / Math.Sqrt(5))
            ' The parabola 2t − t² with t = x/ec0 equals 1 − (1 − t)², so 0.2·fcd needs (1 − t)² =
            ' 0.8, giving t = 1 ∓ 2/√5. The smaller value, t ≈ 0.106, is kept.
            x02 = (ec0 + 2 * ec0 / Math.Sqrt(5))
            If x01 < x02 Then
                xp1 = x01
            Else
                xp1 = x02
            End If
            '
            'Stop (1/2)*fcd-----------------------------------------------------
            '
            'Start (13/15)*fcd--------------------------------------------------
            x01 = (ec0 - Math.Sqrt(0.6) * ec0)
            ' Setting (1 − t)² = 0.6 gives 0.4·fcd at t ≈ 0.225.
            x02 = ((1 + Math.Sqrt(0.6)) * ec0)
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            'Stop (13/15)*fcd---------------------------------------------------
            '
            x1 = xp1
            f1 = fcd * (2 * (x1 / ec0) - (x1 / ec0) ^ 2)
            x2 = xp2
            f2 = fcd * (2 * (x2 / ec0) - (x2 / ec0) ^ 2)
            ' Example: ec0 0.002 and fcd 17 give x1 ≈ 0.000211 and x2 ≈ 0.000451, with f1 = 3.4
            ' and f2 = 6.8, so Emod2 ≈ 3.4/0.00024 ≈ 14,180.
            Emod53 = (f2 - f1) / (xp2 - xp1)
            '
        End If
        'Secondo tratto modulo elastico
        TextBox_Emod2.Text = Emod53
        TextBox_Emod2.Text = FormatNumber(TextBox_Emod2.Text, 2)
        'Secondo tratto modulo elastico
        TextBox_E2.Text = Entc / Emod53
        TextBox_E2.Text = FormatNumber(TextBox_E2.Text, 2)
        '
        'Start 0.2 fcd con il fcd inzio step-2
        If k >= 1 Then
            '
            'Start (14/15)*fcd--------------------------------------------------
            x01 = (10 * ec0 * ecu - Math.Sqrt(5) * Math.Sqrt(ec0 ^ 2 * (-8 * ecu ^ 2 + 5 * (2 * ecu + ec0 * (-1 + k)) ^ 2)) + 5 * ec0 ^ 2 * (-1 + k)) / (10 * ecu)
            ' Recomputes the 0.4·fcd root found above, so Emod3 is the secant from the origin to
            ' that point.
            x02 = (10 * ec0 * ecu + Math.Sqrt(5) * Math.Sqrt(ec0 ^ 2 * (-8 * ecu ^ 2 + 5 * (2 * ecu + ec0 * (-1 + k)) ^ 2)) + 5 * ec0 ^ 2 * (-1 + k)) / (10 * ecu)
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            x3 = xp2
            f3 = fcd * (2 * (x3 / ec0) + (k - 1) / ecu * x3 - (x3 / ec0) ^ 2)
            Emod54 = f3 / xp2
            '
        ElseIf k < 1 And Approccio = "A" Then
            '
            x3 = xp2
            ' Reuses xp2, the 0.4·fcd strain left by the approach A block above, so that block
            ' must stay before this one.
            f3 = fcd * x3 * (k * (x3 - ec0) ^ 2 * ec0 ^ 2 + (x3 - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + x3 * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
            Emod54 = f3 / xp2
            '
        ElseIf k < 1 And Approccio = "B" Then
            '
            x01 = (-(5 * ecu ^ 2 - 5 * ec0 ^ 2 * k + Math.Sqrt(-40 * ec0 * (ec0 - ecu) * ecu * (-ecu + ec0 * k) + (5 * ecu ^ 2 - 5 * ec0 ^ 2 * k) ^ 2)) / (10 * (-ecu + ec0 * k)))
            x02 = ((-5 * ecu ^ 2 + 5 * ec0 ^ 2 * k + Math.Sqrt(-40 * ec0 * (ec0 - ecu) * ecu * (-ecu + ec0 * k) + (5 * ecu ^ 2 - 5 * ec0 ^ 2 * k) ^ 2)) / (10 * (-ecu + ec0 * k)))
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            x3 = xp2
            f3 = fcd * x3 * (k * ec0 * (-x3 + ec0) + (x3 - ecu) * ecu) / (ec0 * (ec0 - ecu) * ecu)
            Emod54 = f3 / xp2
            '
        ElseIf k < 1 And Approccio = "C" Then
            '
            x01 = (ec0 - Math.Sqrt(0.6) * ec0)
            x02 = ((1 + Math.Sqrt(0.6)) * ec0)
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            x3 = xp2
            f3 = fcd * (2 * (x3 / ec0) - (x3 / ec0) ^ 2)
            ' Example: with the values above, f3 = 6.8 at 0.000451, giving Emod3 ≈ 15,080.
            Emod54 = f3 / xp2
            '
        End If
        'Terzo tratto modulo elastico
        TextBox_Emod3.Text = Emod54
        TextBox_Emod3.Text = FormatNumber(TextBox_Emod3.Text, 2)
        'Secondo tratto modulo elastico
        TextBox_E3.Text = Entc / Emod54
        TextBox_E3.Text = FormatNumber(TextBox_E3.Text, 2)
        '
        'Start 0.5*fcd con il fcd inzio step-2
        If k >= 1 Then
            '
            'Start (1)*fcd------------------------------------------------------
            x01 = ((2 * ec0 * ecu - Math.Sqrt(ec0 ^ 2 * (2 * ecu ^ 2 + 4 * ec0 * ecu * (-1 + k) + ec0 ^ 2 * (-1 + k) ^ 2)) + ec0 ^ 2 * (-1 + k)) / (2 * ecu))
            ' Under the root this is S² − 2·ecu², which sets the law to 0.5·fcd.
            x02 = ((2 * ec0 * ecu + Math.Sqrt(ec0 ^ 2 * (2 * ecu ^ 2 + 4 * ec0 * ecu * (-1 + k) + ec0 ^ 2 * (-1 + k) ^ 2)) + ec0 ^ 2 * (-1 + k)) / (2 * ecu))
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            x4 = xp2
            f4 = fcd * (2 * (x4 / ec0) + (k - 1) / ecu * x4 - (x4 / ec0) ^ 2)
            Emod55 = f4 / xp2
            '
        ElseIf k < 1 And Approccio = "A" Then
            '
            x01 = deformazione_A(0.5)
            ' deformazione_A(0.5) gives the 0.5·fcd strain directly.
            x02 = x01
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            x4 = xp2
            f4 = fcd * x4 * (k * (x4 - ec0) ^ 2 * ec0 ^ 2 + (x4 - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + x4 * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
            Emod55 = f4 / xp2
            '
        ElseIf k < 1 And Approccio = "B" Then
            '
            x01 = (ecu ^ 2 - ec0 ^ 2 * k + Math.Sqrt(2 * ec0 ^ 2 * ecu ^ 2 - 2 * ec0 * ecu ^ 3 + (ecu) ^ 4 - 2 * ec0 ^ 3 * ecu * k + (ec0) ^ 4 * (k) ^ 2)) / (2 * ecu - 2 * ec0 * k)
            ' x01 and x02 carry the ± the other way round from the blocks above, which the
            ' comparison makes irrelevant.
            x02 = (ecu ^ 2 - ec0 ^ 2 * k - Math.Sqrt(2 * ec0 ^ 2 * ecu ^ 2 - 2 * ec0 * ecu ^ 3 + (ecu) ^ 4 - 2 * ec0 ^ 3 * ecu * k + (ec0) ^ 4 * (k) ^ 2)) / (2 * ecu - 2 * ec0 * k)
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            x4 = xp2
            f4 = fcd * x4 * (k * ec0 * (-x4 + ec0) + (x4 - ecu) * ecu) / (ec0 * (ec0 - ecu) * ecu)
            Emod55 = f4 / xp2
            '
        ElseIf k < 1 And Approccio = "C" Then
            '
            x01 = (ec0 - ec0 / Math.Sqrt(2))
            ' Setting (1 − t)² = 0.5 gives t = 1 − 1/√2 ≈ 0.293. With fcd 17 and ec0 0.002, Emod4
            ' = 8.5/0.000586 ≈ 14,510.
            x02 = ((1 + 1 / Math.Sqrt(2)) * ec0)
            If x01 < x02 Then
                xp2 = x01
            Else
                xp2 = x02
            End If
            '
            x4 = xp2
            f4 = fcd * (2 * (x4 / ec0) - (x4 / ec0) ^ 2)
            Emod55 = f4 / xp2
            '
        End If
        'Quarto tratto modulo elastico
        TextBox_Emod4.Text = Emod55
        TextBox_Emod4.Text = FormatNumber(TextBox_Emod4.Text, 2)
        'Secondo tratto modulo elastico
        TextBox_E4.Text = Entc / Emod55
        TextBox_E4.Text = FormatNumber(TextBox_E4.Text, 2)
        '
        'Quinto tratto modulo elastico
        If IsNumeric(TextBox_Emod5.Text) Then
            ' The manual modulus is used only when its box parses as a number; otherwise E5 keeps
            ' its previous text.
            Dim Emod56 As Double 'Temp : Modulo elastico tratto-5
            Emod56 = TextBox_Emod5.Text
            TextBox_E5.Text = Entc / Emod56
            TextBox_E5.Text = FormatNumber(TextBox_E5.Text, 2)
        End If
    End Sub
    ''' <summary>
    ''' Strain between 0 and ec0 where the approach A law (as in Solutore) first reaches frazione·fcd:
    ''' the first of 100 steps that reaches it, then bisection inside that step.
    ''' </summary>
    Private Function deformazione_A(ByVal frazione As Double) As Double
        ' legame is the approach A law divided by fcd, so it is compared directly with the
        ' fraction.
        Dim legame = Function(x As Double) x * (k * (x - ec0) ^ 2 * ec0 ^ 2 + (x - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + x * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
        Dim a As Double = 0, b As Double = ec0
        ' If the law never reaches frazione up to ec0, the last step sets a equal to b = ec0 and
        ' the result is ec0.
        For passo As Integer = 1 To 100
            b = ec0 * passo / 100
            If legame(b) >= frazione Then Exit For
            a = b
        Next
        ' Sixty halvings shrink the ec0/100 bracket far below Double resolution.
        For iterazione As Integer = 1 To 60
            If legame((a + b) / 2) < frazione Then a = (a + b) / 2 Else b = (a + b) / 2
        Next
        Return (a + b) / 2
    End Function
    Private Sub Deformazioni() 'updated
        ' Updates ec0 and ecu only when fck and k are both nonzero. Each strain is computed unless
        ' its check box is ticked, in which case the typed text is parsed instead. Writing the
        ' computed text raises the box's TextChanged handler, which does nothing while the check
        ' box is clear, so there is no recursion.
        Try
            If fck <> 0 And k <> 0 Then
                'Start ec0
                If CheckBox_ec0.Checked = False Then
                    If fck > 50 Then
                        ' Example: fck 70 gives 0.002 + 0.000085·20^0.53 ≈ 0.00242; up to fck 50
                        ' the value is 0.002.
                        ec0 = 2.0 / 1000 + 0.085 / 1000 * (fck - 50) ^ (0.53)
                    Else
                        ec0 = 2.0 / 1000
                    End If
                    TextBox_ec0.Text = ec0
                    TextBox_ec0.Text = FormatNumber(TextBox_ec0.Text, 4)
                Else
                    If TextBox_ec0.Text <> "" Then
                        ' A non-numeric typed value throws into the Catch, leaving ec0 unchanged
                        ' and skipping the ecu update.
                        ec0 = TextBox_ec0.Text
                    End If
                End If
                'Stop ec0
                'Start ecu
                If CheckBox_ecu.Checked = False Then
                    Dim Temp_ecu1 As Double 'Temp: ecu1
                    Dim Temp_ecu2 As Double 'Temp: ecu2
                    If fck > 50 Then
                        Temp_ecu1 = 2.6 / 1000 + 35 / 1000 * ((90 - fck) / (100)) ^ (4)
                    Else
                        Temp_ecu1 = 3.5 / 1000
                    End If
                    If k > 1 Then
                        Temp_ecu2 = 3.5 / 1000 + 1.5 / 100 * ((k - 1) / 2.6) ^ (0.75)
                    Else
                        Temp_ecu2 = 0
                    End If
                    ' Both terms are added. Example: fck 30 and k 1.2 give 0.0035 plus 0.0035 +
                    ' 0.015·(0.2/2.6)^0.75 ≈ 0.00569, so ecu ≈ 0.0092. With k ≤ 1 the second term
                    ' is 0 and ecu is 0.0035.
                    ecu = Temp_ecu1 + Temp_ecu2
                    TextBox_ecu.Text = ecu
                    TextBox_ecu.Text = FormatNumber(TextBox_ecu.Text, 4)
                Else
                    If TextBox_ecu.Text <> "" Then
                        ecu = TextBox_ecu.Text
                    End If
                End If
                'Stop ecu
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub TextBox_fck_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_fck.TextChanged
        ' Recomputes fcd and fcm from the typed fck and Solutore's current factors, then the
        ' strains and moduli. A conversion failure leaves fck at its previous value. Only an
        ' emptied box clears the panel and the derived boxes and resets fck to 0, which makes
        ' later Deformazioni and Ecls calls stop early.
        Try
            gmc = Solutore.gmc
            alfac = Solutore.alfac
            fck = TextBox_fck.Text
            fcd = fck * alfac / gmc 'Punto iniziale
            TextBox_fcd.Text = fcd
            TextBox_fcd.Text = FormatNumber(TextBox_fcd.Text, 2)
            fcm = fck + 8 'Punto iniziale
            TextBox_fcm.Text = fcm
            Deformazioni() 'Updating delle cell-value
            Ecls()
        Catch ex As Exception
            If TextBox_fck.Text = "" Then
                Dim mybox As TextBox
                For Each mybox In Panel_Moduli.Controls.OfType(Of TextBox)()
                    mybox.Text = ""
                Next mybox
                TextBox_fcd.Text = ""
                TextBox_fcm.Text = ""
                TextBox_E5.Text = "" 'Resetto il modulo elastico legato all'E-manual
                fck = 0
            End If
        End Try
    End Sub
    Private Sub TextBox_Emod5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Emod5.TextChanged
        ' Refreshes only the fifth ratio, rebuilding the reference modulus from the current fcm
        ' instead of reading TextBox_Entc. An emptied box clears E5, while other unparsable text
        ' leaves it as it is.
        Try
            Dim Emod56 As Double 'Temp : Modulo elastico tratto-5
            Emod56 = TextBox_Emod5.Text
            Dim Entc As Double 'Temp: Modulo elastico del calcestruzzo
            Entc = 22000 * ((fcm / 10) ^ (0.3)) 'Modulo elastico
            'Inserisco il modulo elastico attraverso la definizione 5 del modulo elastico
            TextBox_E5.Text = Entc / Emod56
            TextBox_E5.Text = FormatNumber(TextBox_E5.Text, 2)
        Catch ex As Exception
            If TextBox_Emod5.Text = "" Then
                TextBox_E5.Text = ""
            End If
        End Try
    End Sub
    Private Sub TextBox_k_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_k.TextChanged
        ' Strains are updated before the approach check because ecu depends on k. With k below 1
        ' the approach combo is enabled, and Ecls is skipped until an approach is chosen. Emptying
        ' the box clears the panel and sets k to 0.
        Try
            k = TextBox_k.Text
            Deformazioni() 'Updating delle cell-value
            If k < 1 Then
                ComboBox_Approccio.Enabled = True
                If Approccio = "" Then : Exit Sub : End If
            End If
            Ecls() 'Updating delle cell-value
        Catch ex As Exception
            If TextBox_k.Text = "" Then
                Dim mybox As TextBox
                For Each mybox In Panel_Moduli.Controls.OfType(Of TextBox)()
                    mybox.Text = ""
                Next mybox
                k = 0
            End If
        End Try
    End Sub
    Private Sub TextBox_ec0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ec0.TextChanged
        ' Acts only while the user override is on; computed values written by Deformazioni arrive
        ' with the check box clear and are ignored here.
        If CheckBox_ec0.Checked Then
            If fck = 0 Or k = 0 Then : Exit Sub : End If
            Deformazioni() 'Updating delle cell-value-ecu si attiva se Ecu viene editat
            Ecls() 'Updating delle cell-value
        End If
    End Sub
    Private Sub TextBox_ecu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ecu.TextChanged
        If CheckBox_ecu.Checked Then
            If fck = 0 Or k = 0 Then : Exit Sub : End If
            Deformazioni() 'Updating delle cell-value-ecu si attiva se Ecu viene editat
            Ecls() 'Updating delle cell-value
        End If
    End Sub
    Private Sub ComboBox_Approccio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Approccio.SelectedIndexChanged
        ' The combo's text is taken as the approach letter; Ecls then recomputes with the strains
        ' left as they were.
        Approccio = ComboBox_Approccio.Text
        Ecls() 'Updating delle cell-value
    End Sub
End Class
