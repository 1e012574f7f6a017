' Wires the Solutore form's input boxes, check boxes, radio button and two drawing buttons. Most
' text and check changes end in a call to definizione_parametri, so the shared calculation inputs
' are rebuilt on each edit. Some handlers first write class fields such as H, Hg, Polo, b, Asl,
' cs, Ail and ci from the boxes. Height edits keep Polo at half the section height unless
' CheckBox_polo is ticked, and each write to TextBox_polo.Text raises its own TextChanged, which
' runs definizione_parametri again. Messages are in Italian when trad is 1 and in English when
' trad is 0, and the two Click handlers scale a rectangular or T-shaped section and its bar lines
' into a fresh bitmap.
Partial Public Class Solutore

#Region "Solutore-> Pressing Return = TAB"

    ''' <summary>
    ''' When sepnum is 1, the numeric keypad's decimal key is swallowed through SuppressKeyPress and
    ''' a comma is added instead. AppendText puts the comma at the end of the text, not at the
    ''' caret. With any other sepnum the key passes through unchanged, and the same substitution
    ''' repeats for each numeric box down to TextBox_n.
    ''' </summary>
    Private Sub TextBox_k_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_k.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            ' Keys.Decimal is the keypad key only; the main keyboard's period and comma keys have
            ' other key codes and are not touched here.
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_k.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_dmax_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_dmax.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_dmax.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_ec0_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_ec0.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_ec0.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_ecu_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_ecu.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_ecu.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_epsm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_epsm.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_epsm.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_fyk_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_fyk.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_fyk.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_Es_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Es.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_Es.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_euk_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_euk.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_euk.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_snellezza_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_snellezza.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_snellezza.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_load_ratio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_load_ratio.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_load_ratio.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_Nsd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Nsd.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_Nsd.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_m_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_m.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_m.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_n_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_n.KeyDown
        'Perchè è numeric, quindi non posso mettere il Return=Tab
        If sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                Me.TextBox_n.AppendText(",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' For these integer boxes the keypad decimal key only triggers a warning, and the key event
    ''' itself is left as it is. A trad value other than 0 or 1 shows nothing.
    ''' </summary>
    Private Sub TextBox_pe_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_pe.KeyDown
        If e.KeyCode = Keys.Decimal Then
            If trad = 1 Then
                MsgBox("Sono permessi solo numeri interi")
            ElseIf trad = 0 Then
                MsgBox("Only integers are allowed")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same warning as TextBox_pe_KeyDown.
    ''' </summary>
    Private Sub TextBox_pp_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_pp.KeyDown
        If e.KeyCode = Keys.Decimal Then
            If trad = 1 Then
                MsgBox("Sono permessi solo numeri interi")
            ElseIf trad = 0 Then
                MsgBox("Only integers are allowed")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same warning as TextBox_pe_KeyDown.
    ''' </summary>
    Private Sub TextBox_p_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_p.KeyDown
        If e.KeyCode = Keys.Decimal Then
            If trad = 1 Then
                MsgBox("Sono permessi solo numeri interi")
            ElseIf trad = 0 Then
                MsgBox("Only integers are allowed")
            End If
        End If
    End Sub

#End Region

#Region "Solutore-> Evento con definizione parametri"

    ' Evento con definizione parametri quando viene cambiata la geometria

    Private Sub TextBox_R_b_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_R_b.TextChanged
        ' BackColor goes back to white as soon as the box holds any text, and emptying it leaves
        ' the colour as it is. The same pattern opens each geometry handler below.
        If Me.TextBox_R_b.Text <> "" Then
            Me.TextBox_R_b.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_R_H_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_R_H.TextChanged
        If Me.TextBox_R_H.Text <> "" Then
            Me.TextBox_R_H.BackColor = Color.White
        End If

        ' IsNumeric guards the conversion. With a blank or non-numeric height, H keeps its last
        ' value, and Polo below is computed from that older H.
        If IsNumeric(TextBox_R_H.Text) Then H = TextBox_R_H.Text

        ' With the override off, Polo is half the height: H = 50 gives Polo = 25, written first as
        ' 25 and then reformatted to two decimals by FormatNumber in the current culture. Each of
        ' those writes raises TextBox_polo_TextChanged, so definizione_parametri also runs there,
        ' before the call at the end of this handler.
        If CheckBox_polo.Checked = False Then
            Polo = H / 2

            Me.TextBox_polo.Text = Polo
            Me.TextBox_polo.Text = FormatNumber(TextBox_polo.Text, 2) '2 cifre

        Else
            ' With the override on, the height change does not move the pole, and Polo is read
            ' back from the pole box when it is not empty.
            If Me.TextBox_polo.Text <> "" Then
                Polo = Me.TextBox_polo.Text
            End If
        End If

        ' When the override is ticked, Polo comes from the filled pole field whatever the height
        ' is.
        If CheckBox_polo.Checked = True And Me.TextBox_polo.Text <> "" Then
            Polo = Me.TextBox_polo.Text
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_R_cs_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_R_cs.TextChanged
        If Me.TextBox_R_cs.Text <> "" Then
            Me.TextBox_R_cs.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_R_ci_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_R_ci.TextChanged
        If Me.TextBox_R_ci.Text <> "" Then
            Me.TextBox_R_ci.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_R_Asl_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_R_Asl.TextChanged
        If Me.TextBox_R_Asl.Text <> "" Then
            Me.TextBox_R_Asl.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_R_Ail_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_R_Ail.TextChanged
        If Me.TextBox_R_Ail.Text <> "" Then
            Me.TextBox_R_Ail.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_T_Bg_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_T_Bg.TextChanged
        If Me.TextBox_T_Bg.Text <> "" Then
            Me.TextBox_T_Bg.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_T_Bp_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_T_Bp.TextChanged
        If Me.TextBox_T_Bp.Text <> "" Then
            Me.TextBox_T_Bp.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_T_Hg_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_T_Hg.TextChanged
        If Me.TextBox_T_Hg.Text <> "" Then
            Me.TextBox_T_Hg.BackColor = Color.White
        End If

        ' Same pole handling as TextBox_R_H_TextChanged, but driven by Hg: Hg = 60 gives Polo = 30
        ' with two decimals.
        If IsNumeric(TextBox_T_Hg.Text) Then Hg = TextBox_T_Hg.Text

        If CheckBox_polo.Checked = False Then
            Polo = Hg / 2

            Me.TextBox_polo.Text = Polo
            Me.TextBox_polo.Text = FormatNumber(TextBox_polo.Text, 2) '2 cifre

        Else
            If Me.TextBox_polo.Text <> "" Then
                Polo = Me.TextBox_polo.Text
            End If
        End If

        If CheckBox_polo.Checked = True And Me.TextBox_polo.Text <> "" Then
            Polo = Me.TextBox_polo.Text
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_T_Hp_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_T_Hp.TextChanged
        If Me.TextBox_T_Hp.Text <> "" Then
            Me.TextBox_T_Hp.BackColor = Color.White
        End If


        ' Unlike Hg, a change of Hp does not touch Polo; only the background reset and the
        ' recompute apply.
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_T_cs_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_T_cs.TextChanged
        If Me.TextBox_T_cs.Text <> "" Then
            Me.TextBox_T_cs.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_T_ci_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_T_ci.TextChanged
        If Me.TextBox_T_ci.Text <> "" Then
            Me.TextBox_T_ci.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_T_Asl_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_T_Asl.TextChanged
        If Me.TextBox_T_Asl.Text <> "" Then
            Me.TextBox_T_Asl.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_T_Ail_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_T_Ail.TextChanged
        If Me.TextBox_T_Ail.Text <> "" Then
            Me.TextBox_T_Ail.BackColor = Color.White
        End If

        Call definizione_parametri()
    End Sub

    Private Sub TextBox_fck_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_fck.TextChanged
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_k_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_k.TextChanged
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_dmax_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_dmax.TextChanged
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_ec0_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_ec0.TextChanged
        ' The ec0 text only triggers the recompute while CheckBox_ec0 is ticked.
        ' CheckBox_ec0_CheckedChanged disables the box when unticked and runs its own recompute on
        ' the switch.
        If CheckBox_ec0.Checked = True Then
            Call definizione_parametri()
        End If
    End Sub

    Private Sub TextBox_ecu_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_ecu.TextChanged
        ' Same rule for ecu and CheckBox_ecu.
        If CheckBox_ecu.Checked = True Then
            Call definizione_parametri()
        End If
    End Sub

    Private Sub TextBox_fyk_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_fyk.TextChanged
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_Es_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Es.TextChanged
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_euk_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_euk.TextChanged
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_snellezza_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_snellezza.TextChanged
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_load_ratio_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_load_ratio.TextChanged

        ' Only while the load-ratio radio is selected does an edit here recompute and check the
        ' value; otherwise RadioButton_loadratio_CheckedChanged has disabled this box.
        If RadioButton_loadratio.Checked = True Then
            'devo "create" la load-ratio perchè non mi faccio mai "create"
            Call definizione_parametri()

            Try
                ' And evaluates both sides, so even an empty box reaches Text > 1. That comparison
                ' converts the string to a number: 1.5 shows the warning and 1 does not. Blank or
                ' non-numeric text throws an InvalidCastException that the empty Catch swallows,
                ' so no warning appears.
                If TextBox_load_ratio.Text <> Nothing And TextBox_load_ratio.Text > 1 Then
                    If trad = 1 Then 'italiano
                        MsgBox("La load-ratio non può essere maggiore di 1")
                    ElseIf trad = 0 Then 'english
                        MsgBox("The load-ratio can't be greater than 1")
                    End If
                End If

            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub TextBox_Nsd_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Nsd.TextChanged

        If RadioButton_Nsd.Checked = True Then
            'devo "create" la Nsd perchè non mi faccio mai "create"
            Call definizione_parametri()

            Try
                ' The two emptiness tests only compare strings, so no numeric conversion happens
                ' before the next line.
                If TextBox_Nsd.Text <> Nothing And TextBox_Nu.Text <> Nothing Then
                    ' Compares the Nsd field, after definizione_parametri has run, with the Nu
                    ' text converted to a number: Nsd 1200 against Nu 1000 shows the warning. Text
                    ' that cannot be converted ends in the empty Catch without a message.
                    If Nsd > TextBox_Nu.Text Then
                        If trad = 1 Then 'italiano
                            MsgBox("Nsd non può essere maggiore di Nu")
                        ElseIf trad = 0 Then 'english
                            MsgBox("Nsd can't be greater then Nu")
                        End If
                    End If
                End If

            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub TextBox_polo_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_polo.TextChanged
        ' The pole box turns white only while the override is ticked. When unticked, it keeps the
        ' Info colour set by CheckBox_polo_CheckedChanged even though the height handlers write
        ' into it.
        If Me.CheckBox_polo.Checked And Me.TextBox_polo.Text <> "" Then
            Me.TextBox_polo.BackColor = Color.White
        End If
        Call definizione_parametri()
    End Sub

    Private Sub TextBox_pe_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_pe.TextChanged
        ' The three integer boxes only clear their highlight and do not call
        ' definizione_parametri, so editing them does not rebuild the shared parameters from here.
        If Me.TextBox_pe.Text <> "" Then
            Me.TextBox_pe.BackColor = Color.White
        End If
    End Sub

    Private Sub TextBox_pp_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_pp.TextChanged
        If Me.TextBox_pp.Text <> "" Then
            Me.TextBox_pp.BackColor = Color.White
        End If
    End Sub

    Private Sub TextBox_p_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_p.TextChanged
        If Me.TextBox_p.Text <> "" Then
            Me.TextBox_p.BackColor = Color.White
        End If
    End Sub

    Private Sub Button_inverti_armature_Click(sender As System.Object, e As System.EventArgs) Handles Button_inverti_armature.Click
        ' Swaps the Asl and Ail texts, drawn as the top and bottom bars, when at least one is
        ' filled, using var as the temporary. Each assignment raises that box's TextChanged, so
        ' definizione_parametri runs twice. The first run sees both boxes holding the old Ail
        ' value. The covers cs and ci are not swapped.
        If TextBox_R_Asl.Text <> Nothing Or TextBox_R_Ail.Text <> Nothing Then
            Dim var As String

            var = TextBox_R_Asl.Text
            TextBox_R_Asl.Text = TextBox_R_Ail.Text
            TextBox_R_Ail.Text = var
        End If
    End Sub

    Private Sub CheckBox_epsm_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_epsm.CheckedChanged
        ' Ticking enables the box with a white background, and unticking disables it with
        ' SystemColors.Info, the read-only look used across these handlers. The text is kept
        ' either way, and the recompute runs on both transitions.
        If CheckBox_epsm.Checked = True Then
            TextBox_epsm.BackColor = Color.White
            TextBox_epsm.Enabled = True

        ElseIf CheckBox_epsm.Checked = False Then
            TextBox_epsm.BackColor = System.Drawing.SystemColors.Info
            TextBox_epsm.Enabled = False

        End If

        Call definizione_parametri()
    End Sub

    Private Sub CheckBox_ec0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_ec0.CheckedChanged
        ' Same enable and disable pattern for ec0. Its TextChanged handler recomputes only while
        ' this box is ticked, so this call covers the switch itself.
        If CheckBox_ec0.Checked = True Then
            TextBox_ec0.BackColor = Color.White
            TextBox_ec0.Enabled = True

        ElseIf CheckBox_ec0.Checked = False Then
            TextBox_ec0.BackColor = System.Drawing.SystemColors.Info
            TextBox_ec0.Enabled = False

        End If

        Call definizione_parametri()
    End Sub

    Private Sub CheckBox_ecu_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_ecu.CheckedChanged
        ' Same enable and disable pattern for ecu, paired with TextBox_ecu_TextChanged.
        If CheckBox_ecu.Checked = True Then
            TextBox_ecu.BackColor = Color.White
            TextBox_ecu.Enabled = True

        ElseIf CheckBox_ecu.Checked = False Then
            TextBox_ecu.BackColor = System.Drawing.SystemColors.Info
            TextBox_ecu.Enabled = False

        End If

        Call definizione_parametri()
    End Sub

    Private Sub CheckBox_polo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_polo.CheckedChanged
        ' Ticking hands the pole position to the user. Unticking restores Polo to half the height
        ' of the section flagged by sez_rettangolare or sez_T, so TextBox_T_Hg = 60 gives 30. If
        ' neither flag is 1, Polo and the box keep their last values.
        If CheckBox_polo.Checked = True Then
            TextBox_polo.BackColor = Color.White
            TextBox_polo.Enabled = True

        ElseIf CheckBox_polo.Checked = False Then
            TextBox_polo.BackColor = System.Drawing.SystemColors.Info
            TextBox_polo.Enabled = False

            'Reimposta la posizione del polo quando il check=false
            Try
                ' Dividing the text by 2 converts it to a number, so a blank or non-numeric height
                ' throws and the empty Catch leaves Polo and the box unchanged. Unlike the height
                ' handlers, the value is written without FormatNumber. The write raises
                ' TextBox_polo_TextChanged before the final recompute.
                If sez_rettangolare = 1 Then
                    Polo = TextBox_R_H.Text / 2
                    TextBox_polo.Text = Polo
                ElseIf sez_T = 1 Then
                    Polo = TextBox_T_Hg.Text / 2
                    TextBox_polo.Text = Polo
                End If

            Catch

            End Try

        End If

        Call definizione_parametri()
    End Sub

    Private Sub RadioButton_loadratio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_loadratio.CheckedChanged
        ' Keeps exactly one of the two load inputs enabled, and the Else branch runs whenever this
        ' radio turns unchecked. No recompute happens here; it waits for the next edit in the
        ' enabled box.
        If RadioButton_loadratio.Checked = True Then
            TextBox_load_ratio.Enabled = True
            TextBox_Nsd.Enabled = False
            TextBox_load_ratio.BackColor = System.Drawing.SystemColors.Window
            TextBox_Nsd.BackColor = System.Drawing.SystemColors.Info
        Else
            TextBox_load_ratio.Enabled = False
            TextBox_Nsd.Enabled = True
            TextBox_Nsd.BackColor = System.Drawing.SystemColors.Window
            TextBox_load_ratio.BackColor = System.Drawing.SystemColors.Info
        End If
    End Sub

#End Region

#Region "Solutore-> Disegno Sezioni"

    ''' <summary>
    ''' Reads b and H into the shared fields and fits the section into the picture box with at least
    ''' 20 pixels of margin. It draws the outline and bars on a new bitmap, which replaces
    ''' PictureBox_R_sez.Image only once every earlier step has succeeded, so a failure leaves the
    ''' previous picture in place.
    ''' </summary>
    Public Sub Button_R_agg_sez_Click(sender As System.Object, e As System.EventArgs) Handles Button_R_agg_sez.Click

        'Dato che il pictureBox_R_sez non ha BackColor, colorando quello normalmente data l'assenza 
        'di bordo non mi mostra il rettangolo che disegno. La soluzione è cambiare 
        'il BackColor del pictureBox_R_sez, ma io non lo voglio perchè se scelgo colori baruccosi 
        'messi io a mano, come si vede maleeeee!!!

        'Essendo il formato Bitmap banchizzato, qualsiasi cosa ci disegno sopra,
        'scomparirà dallo sfondo, quindi il mio plan è il seguente:
        '1) Dichiaro una nuova Bitmap con le dimensioni del PictureBox_R_sez
        '2) Dichiaro un nuovo oggetto Graphics
        '3) Setto l'oggetto Graphics al solo fine di colorare un nuovo rettangolo uguale a quello 
        'predefinito e sopra ci disegno qualsiasi altra cosa da fare
        '4) Popolo la "nuova" Bitmap con l'immagine realizzata dal "nuovo" oggetto Graphics senza
        'toccare il PictureBox_R_sez
        '5) Mando l'immagine sul PictureBox_R_sez
        Try
            ' Both dimensions are required; with either one blank the method returns quietly and
            ' the picture is left as it was.
            If TextBox_R_b.Text = "" Or TextBox_R_H.Text = "" Then
                Exit Sub
            Else

                Dim bitmap As New Bitmap(PictureBox_R_sez.Width, PictureBox_R_sez.Height) 'Dichiaro la nuova varibale
                Dim graphics As Graphics = Graphics.FromImage(bitmap) 'Dichiaro la variabile di tipo Graphics che "aderirà"
                'alla nuova bitmap

                b = TextBox_R_b.Text
                ' The texts go into the class fields b and H by implicit conversion. Non-numeric
                ' text raises InvalidCastException, which the Catch below turns into the localized
                ' message.
                H = TextBox_R_H.Text

                Dim penna_bordi_sezione As Pen 'Dichiaro una variabile
                Dim penna_barra As Pen 'Dichiaro una variabile
                Dim w As Single 'Coordinata alto-sx del rettangolo che rappresenta la mia sezione
                Dim rw As Single 'Altezza e larghezza del rettangolo che rappresenta la mia sezione

                Dim d, f As Single
                Dim margin As Single = 20 'metto 2 cm di margine
                ' The first fit is driven by height. The rectangle takes the full height minus
                ' both margins, rw = b·height/H keeps the aspect ratio, and w = (Width·H −
                ' height·b)/(2H) equals (Width − rw)/2, which centres it. With a 200×240 box, b =
                ' 30 and H = 50, this gives height = 200, rw = 120 and w = 40.
                Dim height As Single = PictureBox_R_sez.Height - 2 * margin

                'Calcolo la larghezza del rettangolo
                rw = b * height / H

                'Calcolo la posizione dell'angolo alto sx del rettangolo
                w = (PictureBox_R_sez.Width * H - height * b) / (2 * H)

                ' A wide section would overflow, so the fit becomes driven by width. w is set to
                ' 20, rw fills the width, height follows the ratio, and margin centres the
                ' rectangle vertically. With b = 100 and H = 20 in the same box, the first pass
                ' gives w = −400; the second gives rw = 160, height = 32 and margin = 104.
                If w < 20 Then 'considero un margine minimo di 2 cm
                    w = 20
                    rw = PictureBox_R_sez.Width - 2 * w
                    height = H * rw / b
                    margin = PictureBox_R_sez.Height / 2 - height / 2
                End If


                'Assegna il colore e la grandezza della penna
                penna_bordi_sezione = New Pen(Brushes.Black, 2)
                penna_barra = New Pen(Brushes.Gray, 3)

                'Disegno
                graphics.DrawRectangle(penna_bordi_sezione, w, margin, rw, height)

                ' A bar is drawn only when both its area and its cover are filled and non-zero.
                ' The blank test comes first in the nested If because comparing text with 0
                ' converts it, and a blank value would throw the cast error.
                If TextBox_R_Asl.Text <> "" And TextBox_R_cs.Text <> "" Then
                    If TextBox_R_Asl.Text <> 0 And TextBox_R_cs.Text <> 0 Then
                        Asl = TextBox_R_Asl.Text
                        cs = TextBox_R_cs.Text

                        'cambio la base
                        d = (height * cs / H)

                        ' The cover is scaled with the same pixels per unit as the height. The bar
                        ' runs across the width inset by d on both sides and sits d below the top
                        ' edge: cs = 4 with height = 200 and H = 50 gives d = 16.
                        graphics.DrawLine(penna_barra, w + d, margin + d, w + rw - d, margin + d)
                    End If
                End If

                If TextBox_R_Ail.Text <> "" And TextBox_R_ci.Text <> "" Then
                    If TextBox_R_Ail.Text <> 0 And TextBox_R_ci.Text <> 0 Then
                        Ail = TextBox_R_Ail.Text
                        ci = TextBox_R_ci.Text

                        'cambio la base
                        f = (height * ci / H)

                        ' The bottom bar mirrors this, sitting f above the bottom edge at margin +
                        ' height.
                        graphics.DrawLine(penna_barra, w + f, margin + height - f, w + rw - f, margin + height - f)

                    End If
                End If

                PictureBox_R_sez.Image = bitmap 'Manda l'immagine salvata nella nuova bitmap sul PictureBox_R_sez 
            End If

        Catch ex As InvalidCastException
            ' Only cast failures produce a message; any other exception is dropped silently and
            ' leaves the old picture.
            If trad = 1 Then
                MsgBox("Inserire valori numerici")
            ElseIf trad = 0 Then
                MsgBox("Insert numeric values")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same approach for a T outline. All four dimensions are required. Bg and Hg set the outer
    ''' fit, Bp the width of the lower part and Hp the depth of the full-width top part.
    ''' </summary>
    Private Sub Button_T_agg_sez_Click(sender As System.Object, e As System.EventArgs) Handles Button_T_agg_sez.Click

        Try
            If TextBox_T_Bg.Text = "" Or TextBox_T_Hg.Text = "" Or TextBox_T_Bp.Text = "" Or TextBox_T_Hp.Text = "" Then
                Exit Sub
            Else

                Dim bitmap As New Bitmap(PictureBox_T_sez.Width, PictureBox_T_sez.Height) 'Dichiaro la nuova varibale
                Dim graphics As Graphics = Graphics.FromImage(bitmap) 'Dichiaro la variabile di tipo Graphics che "aderirà"
                'alla nuova bitmap

                Bg = TextBox_T_Bg.Text
                Bp = TextBox_T_Bp.Text

                Hg = TextBox_T_Hg.Text
                Hp = TextBox_T_Hp.Text

                Dim penna_bordi_sezione As Pen 'Dichiaro una variabile
                Dim penna_barra As Pen 'Dichiaro una variabile

                Dim margin As Single = 20 'metto un margine di 2 cm
                Dim m As Single 'Margine di dimensione determinata
                Dim d, f As Single
                ' These locals shadow the class field H and are in pixels. H is the drawn total
                ' height, L the drawn full width and w the drawn width of the lower part.
                Dim H, L, w As Single
                Dim h_tot As Single 'dimensione dell'altezza della parte totale ridimensionata

                ' Same two-pass fit as the rectangle, with Bg/Hg as the ratio and m as the
                ' centring margin. With a 200×240 box, Bg = 40 and Hg = 60, this gives H = 200, L
                ' ≈ 133.3 and m ≈ 33.3, so the first pass holds.
                H = PictureBox_T_sez.Height - 2 * margin
                L = H * Bg / Hg
                m = (PictureBox_T_sez.Width - L) / 2

                If m < 20 Then 'considero un margine minimo di 2 cm
                    m = 20
                    L = PictureBox_T_sez.Width - 2 * m
                    H = Hg * L / Bg
                    margin = PictureBox_T_sez.Height / 2 - H / 2
                End If

                ' h_tot = Hp/Hg·H is the drawn depth of the top part, and w = Bp·L/Bg is the drawn
                ' width of the lower part. The lower part is centred, so each side steps in by (L
                ' − w)/2. With Hp = 10 and Bp = 20 in the example, h_tot ≈ 33.3, w ≈ 66.7 and the
                ' step ≈ 33.3.
                h_tot = Hp / Hg * H
                w = Bp * L / Bg


                'Assegna il colore e la grandezza della penna
                penna_bordi_sezione = New Pen(Brushes.Black, 2)
                penna_barra = New Pen(Brushes.Gray, 3)

                'Disegno
                graphics.DrawLine(penna_bordi_sezione, m, margin, m + L, margin)
                ' With the top edge drawn just above, these seven lines close the T: the sides of
                ' the top part, the two ledges where it steps in, the sides of the lower part and
                ' its bottom edge.
                graphics.DrawLine(penna_bordi_sezione, m, margin, m, margin + h_tot)
                graphics.DrawLine(penna_bordi_sezione, m + L, margin, m + L, margin + h_tot)
                graphics.DrawLine(penna_bordi_sezione, m, margin + h_tot, m + (L - w) / 2, margin + h_tot)
                graphics.DrawLine(penna_bordi_sezione, m + L - (L - w) / 2, margin + h_tot, m + L, margin + h_tot)
                graphics.DrawLine(penna_bordi_sezione, m + (L - w) / 2, margin + h_tot, m + (L - w) / 2, margin + H)
                graphics.DrawLine(penna_bordi_sezione, m + L - (L - w) / 2, margin + h_tot, m + L - (L - w) / 2, margin + H)
                graphics.DrawLine(penna_bordi_sezione, m + (L - w) / 2, margin + H, m + L - (L - w) / 2, margin + H)

                If TextBox_T_Asl.Text <> "" And TextBox_T_cs.Text <> "" Then
                    If TextBox_T_Asl.Text <> 0 And TextBox_T_cs.Text <> 0 Then
                        Asl = TextBox_T_Asl.Text
                        cs = TextBox_T_cs.Text

                        'cambio la base
                        d = (H * cs / Hg)

                        ' The top bar spans the full top width inset by d, using the same cover
                        ' scale H/Hg as the rectangle drawing.
                        graphics.DrawLine(penna_barra, m + d, margin + d, m + L - d, margin + d)
                    End If
                End If

                If TextBox_T_Ail.Text <> "" And TextBox_T_ci.Text <> "" Then
                    If TextBox_T_Ail.Text <> 0 And TextBox_T_ci.Text <> 0 Then
                        Ail = TextBox_T_Ail.Text
                        ci = TextBox_T_ci.Text

                        'cambio la base
                        f = (H * ci / Hg)

                        ' The bottom bar lies inside the lower part, inset by f from both of its
                        ' sides and from the bottom edge.
                        graphics.DrawLine(penna_barra, m + (L - w) / 2 + f, margin + H - f, m + L - (L - w) / 2 - f, margin + H - f)

                    End If
                End If

                PictureBox_T_sez.Image = bitmap 'Manda l'immagine salvata nella nuova bitmap sul PictureBox_T_sez 

            End If

        Catch ex As InvalidCastException
            ' Error handling matches the rectangle drawing: a message only for cast failures, and
            ' silence with the old picture kept otherwise.
            If trad = 1 Then
                MsgBox("Inserire valori numerici")
            ElseIf trad = 0 Then
                MsgBox("Insert numeric values")
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
