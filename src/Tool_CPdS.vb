''' <summary>
''' Lets the user enter characteristic strengths and partial coefficients for concrete and steel,
''' and shows the design strengths derived from them in read-back boxes. On load the form copies the
''' coefficients and the fck and fyk text from the Solutore form, sets its labels through
''' traduzione, and computes once. Every edit in an input box calls resistenze again, so the results
''' always follow the current text. Each Insert button sends one group of values back to Solutore
''' and calls its definizione_parametri, so Solutore's own fields change only when a button is
''' pressed, never while typing.
''' </summary>
Public Class Tool_CPdS
    ''' <summary>
    ''' These hold the values parsed on the last resistenze run and are separate from the same-named
    ''' fields on Solutore. Nothing in this form reads them back, apart from resistenze reusing them
    ''' within a single run.
    ''' </summary>
    Public fck, fyk, fctm, alfac, alfat, gmc, gmt, gms As Double
    Public fcd, fctd, fyd As Double

    Public Sub traduzione()
        ' A trad value of 1 picks the Italian texts, and any other value, 0 included, falls to the
        ' English branch, so the English texts are the default.
        If Solutore.trad = 1 Then
            'Titolo della finestra
            Me.Text = "Coeff. Parziali di Sicurezza"
            '-----------------------------------------------------------
            Label_Calcestruzzo.Text = "Calcestruzzo"
            Label_Acciaio.Text = "Acciaio"
            Button_cls_c.Text = "Inserisci"
            Button_cls_t.Text = "Inserisci"
            Button_acciaio.Text = "Inserisci"
            '-----------------------------------------------------------
            ToolTip_info.SetToolTip(Label_fck, "Resistenza caratteristica")
            ToolTip_info.SetToolTip(Label_ac, "Coefficiente riduttivo per le resistenze di lunga durata")
            ToolTip_info.SetToolTip(Label_gc, "Coefficiente parziale di sicurezza")
            ToolTip_info.SetToolTip(Label_fcd, "Resistenza di progetto")

            ToolTip_info.SetToolTip(Label_fctm, "Resistenza media")
            ToolTip_info.SetToolTip(Label_gt, "Coefficiente parziale di sicurezza")
            ToolTip_info.SetToolTip(Label_fctd, "Resistenza di progetto")

            ToolTip_info.SetToolTip(Label_fyk, "Resistenza caratteristica")
            ToolTip_info.SetToolTip(Label_gs, "Coefficiente parziale di sicurezza")
            ToolTip_info.SetToolTip(Label_fyd, "Resistenza di progetto")
        Else

            'Titolo della finestra
            Me.Text = "Partial Safety Factors"
            '-----------------------------------------------------------
            Label_Calcestruzzo.Text = "Concrete"
            Label_Acciaio.Text = "Steel"
            Button_cls_c.Text = "Insert"
            Button_cls_t.Text = "Insert"
            Button_acciaio.Text = "Insert"
            '-----------------------------------------------------------
            ToolTip_info.SetToolTip(Label_fck, "Characteristic Strength")
            ToolTip_info.SetToolTip(Label_ac, "Long term strength coefficient")
            ToolTip_info.SetToolTip(Label_gc, "Partial Safety Factor")
            ToolTip_info.SetToolTip(Label_fcd, "Design Strength")

            ToolTip_info.SetToolTip(Label_fctm, "Average Strength")
            ToolTip_info.SetToolTip(Label_gt, "Partial Safety Factor")
            ToolTip_info.SetToolTip(Label_fctd, "Design Strength")

            ToolTip_info.SetToolTip(Label_fyk, "Characteristic Strength")
            ToolTip_info.SetToolTip(Label_gs, "Partial Safety Factor")
            ToolTip_info.SetToolTip(Label_fyd, "Design Strength")
        End If
    End Sub

    Private Sub Tool_CPdS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        traduzione()
        ' Each of these assignments raises TextChanged and so runs resistenze while some boxes are
        ' still empty. The empty checks in resistenze skip the blocks whose inputs are not loaded
        ' yet.
        TextBox_gmc.Text = Solutore.gmc
        TextBox_alfac.Text = Solutore.alfac
        TextBox_gmt.Text = Solutore.gmt
        TextBox_alfat.Text = Solutore.alfat
        TextBox_gms.Text = Solutore.gms

        ' The local box is overwritten only when Solutore already holds a value, so an empty
        ' main-form box does not clear what this box holds.
        If Solutore.TextBox_fck.Text <> "" Then
            TextBox_fck.Text = Solutore.TextBox_fck.Text
        End If
        If Solutore.TextBox_fyk.Text <> "" Then
            TextBox_fyk.Text = Solutore.TextBox_fyk.Text
        End If

        ' This runs the full calculation once more after every input is in place.
        resistenze()
    End Sub

    Private Sub TextBox_fck_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_fck.KeyDown
        ' When sepnum is 1, the numeric keypad's decimal key is swallowed and a comma is appended
        ' to the end of the text instead, whatever the caret position. The same pattern is
        ' repeated for every input box below.
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_fck.AppendText(",")
            End If
        End If
    End Sub
    Private Sub TextBox_alfac_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_alfac.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_alfac.AppendText(",")
            End If
        End If
    End Sub
    Private Sub TextBox_gmc_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_gmc.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_gmc.AppendText(",")
            End If
        End If

    End Sub
    Private Sub TextBox_alfat_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_alfat.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_alfat.AppendText(",")
            End If
        End If
    End Sub
    Private Sub TextBox_gmt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_gmt.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_gmt.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_fyk_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_fyk.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_fyk.AppendText(",")
            End If
        End If
    End Sub
    Private Sub TextBox_gms_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_gms.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_gms.AppendText(",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' All seven input boxes share this pattern, so a keystroke in any of them recomputes every
    ''' result whose inputs are complete.
    ''' </summary>
    Private Sub TextBox_fck_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_fck.TextChanged
        resistenze()
    End Sub
    Private Sub TextBox_alfac_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alfac.TextChanged
        resistenze()
    End Sub
    Private Sub TextBox_gmc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_gmc.TextChanged
        resistenze()
    End Sub
    Private Sub TextBox_alfat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alfat.TextChanged
        resistenze()
    End Sub
    Private Sub TextBox_gmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_gmt.TextChanged
        resistenze()
    End Sub
    Private Sub TextBox_fyk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_fyk.TextChanged
        resistenze()
    End Sub
    Private Sub TextBox_gms_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_gms.TextChanged
        resistenze()
    End Sub
    Private Sub resistenze()
        Try
            ' The three blocks are independent, and each one runs only when all of its input boxes
            ' are non-empty. Assigning box text to a Double field converts the string, and
            ' non-numeric text raises the InvalidCastException caught below. Because all three
            ' blocks share one Try, a bad value in an earlier block also skips the later blocks.
            ' For example, fck 30, alfac 0.85 and gmc 1.5 give fcd = 0.85·30/1.5 = 17, shown as
            ' "17.00".
            If TextBox_fck.Text <> "" And TextBox_alfac.Text <> "" And TextBox_gmc.Text <> "" Then
                fck = TextBox_fck.Text
                alfac = TextBox_alfac.Text
                gmc = TextBox_gmc.Text
                fcd = alfac * fck / gmc
                TextBox_fcd.Text = fcd
                ' The Double is first written as text, then FormatNumber parses that text again
                ' and rounds it to two decimals.
                TextBox_fcd.Text = FormatNumber(TextBox_fcd.Text, NumDigitsAfterDecimal:=2)
            End If

            If TextBox_fck.Text <> "" And TextBox_alfat.Text <> "" And TextBox_gmt.Text <> "" Then
                fck = TextBox_fck.Text
                alfat = TextBox_alfat.Text
                gmt = TextBox_gmt.Text
                ' This chooses between two formulas. With fck 30, fctm = 0.3·30^(2/3) ≈ 2.90. With
                ' fck 60, fctm = 2.12·ln(1+6.8) ≈ 4.35. With alfat 1 and gmt 1.5, fck 30 then
                ' gives fctd ≈ 1.93.
                If fck <= 50 Then
                    fctm = 0.3 * (fck ^ (2 / 3))
                Else
                    fctm = 2.12 * Math.Log(1 + ((fck + 8) / 10))
                End If
                fctd = alfat * fctm / gmt
                TextBox_fctm.Text = fctm
                TextBox_fctm.Text = FormatNumber(TextBox_fctm.Text, NumDigitsAfterDecimal:=2)
                TextBox_fctd.Text = fctd
                TextBox_fctd.Text = FormatNumber(TextBox_fctd.Text, NumDigitsAfterDecimal:=2)
            End If

            If TextBox_fyk.Text <> "" And TextBox_gms.Text <> "" Then
                fyk = TextBox_fyk.Text
                gms = TextBox_gms.Text
                ' For example, fyk 450 and gms 1.15 give fyd ≈ 391.30.
                fyd = fyk / gms
                TextBox_fyd.Text = fyd
                TextBox_fyd.Text = FormatNumber(TextBox_fyd.Text, NumDigitsAfterDecimal:=2)
            End If
        Catch ex As InvalidCastException
            ' This fires on every keystroke that leaves a box non-numeric, so typing a stray
            ' letter brings up the message again each time.
            MsgBox("Inserire valori numerici")
        Catch ex As Exception
            'the exception is ignored
        End Try
    End Sub

    Private Sub Button_cls_c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_cls_c.Click
        ' The coefficients must pass IsNumeric, but fck only has to be non-empty before it is
        ' copied into Solutore's box. The And operator evaluates all three tests every time.
        If TextBox_fck.Text <> "" And IsNumeric(TextBox_alfac.Text) And IsNumeric(TextBox_gmc.Text) Then
            Solutore.alfac = TextBox_alfac.Text
            Solutore.gmc = TextBox_gmc.Text
            Solutore.TextBox_fck.Text = TextBox_fck.Text
            Solutore.definizione_parametri()
        End If
    End Sub

    Private Sub Button_cls_t_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_cls_t.Click
        If TextBox_fck.Text <> "" And IsNumeric(TextBox_alfat.Text) And IsNumeric(TextBox_gmt.Text) Then
            Solutore.alfat = TextBox_alfat.Text
            Solutore.gmt = TextBox_gmt.Text
            ' This button sends the computed fctd text, not fck, into Solutore's box, after
            ' storing alfat and gmt.
            Solutore.TextBox_fctd.Text = TextBox_fctd.Text
            Solutore.definizione_parametri()
        End If
    End Sub

    Private Sub Button_acciaio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_acciaio.Click
        ' This copies gms as a number and fyk as raw text, then lets Solutore's
        ' definizione_parametri take over from there.
        If TextBox_fyk.Text <> "" And IsNumeric(TextBox_gms.Text) Then
            Solutore.gms = TextBox_gms.Text
            Solutore.TextBox_fyk.Text = TextBox_fyk.Text
            Solutore.definizione_parametri()
        End If
    End Sub
End Class
