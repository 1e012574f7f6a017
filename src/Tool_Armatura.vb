''' <summary>
''' Form that helps fill in the reinforcement areas of a section held on the Solutore form. It turns
''' bar counts and diameters into a total area, or a geometric percentage into an area from the
''' section's width and height, and writes the chosen result into Solutore's upper or lower area box
''' together with the inputs it came from, which Load reads back the next time the form opens. For a
''' rectangular section it can also draw the section scaled into a picture box and overlay small
''' text boxes for the top, middle and bottom bars. It can also keep a table of bars, each with a
''' diameter or area and coordinates, and draw them as circles. The scale fields px, py, x, y, csred
''' and cired are set when custom placement is switched on or the table changes, and the
''' bar-placement handlers read them, so that drawing step must run first or they place boxes with
''' zero values.
''' </summary>
Public Class Tool_Armatura
    'Variabili per posizione armatura------------
    Public pi As Double = 3.1415926535
    ''' <summary>
    ''' Section width, height and the two covers, copied from Solutore's geometry text boxes each
    ''' time the section is redrawn; they are the real-size side of the drawing scale.
    ''' </summary>
    Public b As Double
    Public H As Double
    Public ci As Double
    Public cs As Double
    ''' <summary>
    ''' Drawing scale in pixels: px, py is the rectangle's top-left corner inside the picture box
    ''' and x, y its width and height, set together by the redraw code so that x/y keeps the ratio
    ''' b/H.
    ''' </summary>
    Public px As Single
    Public py As Single
    Public x As Single
    Public y As Single
    ''' <summary>
    ''' Top and bottom covers converted to pixels with the same y/H ratio, e.g. cs = 40 with H = 500
    ''' and y = 160 gives 12.8.
    ''' </summary>
    Public csred As Single
    Public cired As Single

    ''' <summary>
    ''' Number of placement boxes of each row now on the form, named s1..s&lt;sup&gt;,
    ''' m1..m&lt;2*med&gt; and i1..i&lt;inf&gt;; these counts are how the handlers find the boxes
    ''' again to show, hide or remove them.
    ''' </summary>
    Public sup As Integer
    Public med As Integer
    Public inf As Integer
    ''' <summary>
    ''' Row count wanted in the bar table, parsed from TextBox_n_barre; the unit-conversion and
    ''' drawing loops walk this many rows.
    ''' </summary>
    Public n_armature As Integer
    ''' <summary>
    ''' Holds the single "Armature" table bound to the grid, with columns id, z, x and y.
    ''' </summary>
    Public armature As New DataSet



    ''' <summary>
    ''' Set once the table has been created and bound, so it is built only on the first positive bar
    ''' count and the conversion and drawing handlers do nothing before a table exists.
    ''' </summary>
    Public act_data As Boolean = False


    ''' <summary>
    ''' Returns 1, in p and as the result, when any of Solutore's width, height or cover boxes is
    ''' empty, after a message in the language set by Solutore.trad; otherwise 0. Only emptiness is
    ''' checked, so text that is not a number passes and fails later in the callers' conversions
    ''' inside their Try blocks. Callers that keep the result in a Boolean see 1 as True.
    ''' </summary>
    Function Verifica_dati_sezione(ByRef p As Integer)

        p = 0

        If Solutore.TextBox_R_b.Text = "" Or Solutore.TextBox_R_H.Text = "" Or Solutore.TextBox_R_cs.Text = "" Or Solutore.TextBox_R_ci.Text = "" Then
            p = 1
            If Solutore.trad = 1 Then
                MsgBox("Verifica i dati sulla geometria della sezione")
            Else
                MsgBox("Check data of section's geometry")
            End If
        End If

        Return p

    End Function

    Sub traduzione()
        ' Italian captions when Solutore.trad is 1, English for any other value; Load calls this
        ' before filling the boxes.
        If Solutore.trad = 1 Then
            Me.Text = "Aree Armature"
            label_quantitativi_armatura.Text = "Quantitativi di Armatura"
            Label_barra1.Text = "Barre Tipo 1:"
            Label_q1.Text = "Numero"
            Label_tipo1.Text = "Diametro"
            Label_barra2.Text = "Barre Tipo 2:"
            Label_q2.Text = "Numero"
            Label_tipo2.Text = "Diametro"
            Label_barra3.Text = "Barre Tipo 3:"
            Label_q3.Text = "Numero"
            Label_tipo3.Text = "Diametro"
            Label_ia1.Text = "Inserisci Armatura"
            Button_Asl1.Text = "Superiore"
            Button_Ail1.Text = "Inferiore"
            label_percentuali_armatura.Text = "Percentuali Geometriche di Armatura"
            Label_percentuale1.Text = "Percentuale"
            Label_ia2.Text = "Inserisci Armatura"
            Button_Asl2.Text = "Superiore"
            Button_Ail2.Text = "Inferiore"
        Else
            Me.Text = "Reinforcment Bar Area"
            label_quantitativi_armatura.Text = "Quantity of Reinforcement Bar"
            Label_barra1.Text = "Bar Type 1:"
            Label_q1.Text = "Number"
            Label_tipo1.Text = "Diameter"
            Label_barra2.Text = "Bar Type 2:"
            Label_q2.Text = "Number"
            Label_tipo2.Text = "Diameter"
            Label_barra3.Text = "Bar Type 3:"
            Label_q3.Text = "Number"
            Label_tipo3.Text = "Diameter"
            Label_ia1.Text = "Insert Bar"
            Button_Asl1.Text = "Upper"
            Button_Ail1.Text = "Lower"
            label_percentuali_armatura.Text = "Geometrical Percentage of Reinforcement Bar"
            Label_percentuale1.Text = "Percentage"
            Label_ia2.Text = "Insert Bar"
            Button_Asl2.Text = "Upper"
            Button_Ail2.Text = "Lower"
        End If

    End Sub

    Private Sub Tool_Armatura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rebuilds the form's state from values kept on Solutore: each bar row whose count and
        ' diameter are both nonzero, the saved percentage, and the custom-placement mode. Setting
        ' a text box also fires its TextChanged handler, so the areas are computed more than once
        ' with the same result.
        traduzione()
        '-------------------------------------------------------------
        '              Quantitativi di Armatura
        '------------------------------------------------------------- 
        If Solutore.q1 <> 0 And Solutore.d1 <> 0 Then
            TextBox_q1.Text = Solutore.q1
            TextBox_t1.Text = Solutore.d1
            quantiativi_armatura()
        End If

        If Solutore.q2 <> 0 And Solutore.d2 <> 0 Then
            TextBox_q2.Text = Solutore.q2
            TextBox_t2.Text = Solutore.d2
            quantiativi_armatura()
        End If

        If Solutore.q3 <> 0 And Solutore.d3 <> 0 Then
            TextBox_q3.Text = Solutore.q3
            TextBox_t3.Text = Solutore.d3
            quantiativi_armatura()
        End If
        '-------------------------------------------------------------
        '              Percentuali Geometriche di Armatura
        '-------------------------------------------------------------
        If Solutore.percentuale <> 0 Then
            TextBox_percentuale.Text = Solutore.percentuale
            percentuale()
        End If
        '-------------------------------------------------------------
        '              Personalizzazione Posizione Armatura
        '-------------------------------------------------------------
        If Solutore.sez_rettangolare = 1 Then

            ' For a rectangular section the saved checkbox and radio states are restored and both
            ' handlers are then called directly, so the panels, the drawing and the box visibility
            ' match even when setting Checked to its current value raised no change event.
            If Solutore.ins_arm = False Then
                CheckBox_ins_arm.Checked = False
            Else
                CheckBox_ins_arm.Checked = True
            End If

            If Solutore.ins_arm_type = False Then
                RadioButton_quantità.Checked = True
            Else
                RadioButton_coordinate.Checked = True
            End If

            CheckBox_ins_arm_CheckedChanged(sender, e)
            RadioButton_quantità_CheckedChanged(sender, e)
        Else
            ' Any other section type forces custom placement off and runs the handler so the
            ' customization panel ends up disabled.
            CheckBox_ins_arm.Checked = False
            CheckBox_ins_arm_CheckedChanged(sender, e)
        End If

    End Sub

    '-------------------------------------------------------------
    '              Personalizzazione Posizione Armatura
    '                       Manuale/Automatica
    '-------------------------------------------------------------
    Private Sub CheckBox_ins_arm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ins_arm.CheckedChanged
        ' Custom placement works only for a rectangular section. Unchecked, the count and
        ' percentage panels are enabled and Solutore's two area boxes can be typed into; checked,
        ' the reverse holds and the section outline is drawn, which also sets the scale fields the
        ' placement handlers need.
        If Solutore.sez_rettangolare = 1 Then
            If CheckBox_ins_arm.Checked = False Then
                Panel_quantitativi.Enabled = True
                Panel_percentuale.Enabled = True
                Panel_peronalizzazione.Enabled = False
                Solutore.ins_arm = False
                Solutore.TextBox_R_Asl.Enabled = True
                Solutore.TextBox_R_Ail.Enabled = True
            Else
                Panel_quantitativi.Enabled = False
                Panel_percentuale.Enabled = False
                Panel_peronalizzazione.Enabled = True
                Solutore.ins_arm = True
                Solutore.TextBox_R_Asl.Enabled = False
                Solutore.TextBox_R_Ail.Enabled = False

                ' Missing or non-numeric geometry makes one of the conversions below throw; the
                ' catch skips the rest, so no new image is set.
                Try
                    Dim p As Integer

                    p = Verifica_dati_sezione(p)
                    b = Solutore.TextBox_R_b.Text
                    H = Solutore.TextBox_R_H.Text
                    ci = Solutore.TextBox_R_ci.Text
                    cs = Solutore.TextBox_R_cs.Text
                    Dim bmp1 As New System.Drawing.Bitmap(PictureBox_arm_q.Width, PictureBox_arm_q.Height)
                    Dim graphic1 As Graphics = System.Drawing.Graphics.FromImage(bmp1)


                    ' Fit the rectangle to the picture box: use the full height less a 20-pixel
                    ' margin top and bottom, derive the width from b/H and center it horizontally.
                    ' Example with a 300x200 box, b = 300, H = 500: y = 160, x = 96, px = (300*500
                    ' - 160*300)/(2*500) = 102.
                    py = 20
                    y = PictureBox_arm_q.Height - 2 * py
                    x = b * y / H
                    px = (PictureBox_arm_q.Width * H - y * b) / (2 * H)

                    ' A section too wide for that fit would leave less than 20 pixels at the
                    ' sides, so the width is fixed instead and the height derived and centered
                    ' vertically. Example with b = 1000, H = 200 in the same box: px would be
                    ' -250, so px = 20, x = 260, y = 52, py = 74.
                    If px < 20 Then
                        px = 20
                        x = PictureBox_arm_q.Width - 2 * px
                        y = (H * x) / (b)
                        py = PictureBox_arm_q.Height / 2 - y / 2
                    End If
                    ' Covers are scaled with the final y/H, after any width-based refit, so bars
                    ' sit at the right depth.
                    csred = y * cs / H
                    cired = y * ci / H

                    Dim myPen1 As System.Drawing.Pen = New System.Drawing.Pen(Drawing.Brushes.Black, 2)
                    graphic1.DrawRectangle(myPen1, px, py, x, y)

                    ' The same outline bitmap is shown in both the by-count and the by-coordinate
                    ' picture boxes.
                    PictureBox_arm_q.Image = bmp1
                    PictureBox_arm_c.Image = bmp1
                Catch ex As Exception
                    Exit Try
                End Try
            End If
        Else
            ' The checkbox can't stay checked for a non-rectangular section; unchecking it raises
            ' the event again, which comes back here and finds it already false.
            CheckBox_ins_arm.Checked = False
            Panel_peronalizzazione.Enabled = False
        End If
    End Sub
    '-------------------------------------------------------------
    '              Personalizzazione Posizione Armatura
    '                       per quantità/per coordinate
    '-------------------------------------------------------------
    Private Sub RadioButton_quantità_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_quantità.CheckedChanged
        ' Switches between the by-count and by-coordinate panels and stores the choice in
        ' Solutore.ins_arm_type, False for by-count. The placement boxes were added to the form
        ' itself, not to the panel, so hiding the panel leaves them visible; each is looked up by
        ' name and its visibility set to match. The middle row has two boxes per count, hence med
        ' * 2.
        If RadioButton_quantità.Checked = True Then
            Panel_per_quantita.Visible = True
            Panel_per_coordinate.Visible = False
            Solutore.ins_arm_type = False
            If sup <> 0 Then
                For a = 1 To sup
                    For Each c As Control In Me.Controls
                        If c.Name = "s" & a Then
                            c.Visible = True
                        End If
                    Next
                Next
            End If
            If med <> 0 Then
                For a = 1 To med * 2
                    For Each c As Control In Me.Controls
                        If c.Name = "m" & a Then
                            c.Visible = True
                        End If
                    Next
                Next
            End If
            If inf <> 0 Then
                For a = 1 To inf
                    For Each c As Control In Me.Controls
                        If c.Name = "i" & a Then
                            c.Visible = True
                        End If
                    Next
                Next
            End If

        Else
            Panel_per_quantita.Visible = False
            Panel_per_coordinate.Visible = True
            Solutore.ins_arm_type = True
            If sup <> 0 Then
                For a = 1 To sup
                    For Each c As Control In Me.Controls
                        If c.Name = "s" & a Then
                            c.Visible = False
                        End If
                    Next
                Next
            End If
            If med <> 0 Then
                For a = 1 To med * 2
                    For Each c As Control In Me.Controls
                        If c.Name = "m" & a Then
                            c.Visible = False
                        End If
                    Next
                Next
            End If
            If inf <> 0 Then
                For a = 1 To inf
                    For Each c As Control In Me.Controls
                        If c.Name = "i" & a Then
                            c.Visible = False
                        End If
                    Next
                Next
            End If

        End If
    End Sub
    '-------------------------------------------------------------
    '              Quantitativi di Armatura
    '-------------------------------------------------------------
    Private Sub TextBox_q1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_q1.TextChanged
        ' Every count or diameter box recomputes all three rows and the total, so the handlers
        ' don't depend on which field changed.
        quantiativi_armatura()
    End Sub

    Private Sub TextBox_q2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_q2.TextChanged
        quantiativi_armatura()
    End Sub

    Private Sub TextBox_q3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_q3.TextChanged
        quantiativi_armatura()
    End Sub

    Private Sub TextBox_t1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_t1.TextChanged
        quantiativi_armatura()
    End Sub

    Private Sub TextBox_t2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_t2.TextChanged
        quantiativi_armatura()
    End Sub

    Private Sub TextBox_t3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_t3.TextChanged
        quantiativi_armatura()
    End Sub

    Private Sub quantiativi_armatura()
        ' Each row's area is the count times the area of one circular bar, pi*d^2/4, shown to 3
        ' decimals; e.g. 4 bars of diameter 16 give 4*pi*256/4 = 804.248.
        Dim area1, area2, area3, area4, q1, q2, q3, d1, d2, d3 As Double
        ' A row with an empty or non-numeric field adds 0 to the total, but its own area box keeps
        ' the last value shown.
        If IsNumeric(TextBox_q1.Text) And IsNumeric(TextBox_t1.Text) Then
            q1 = TextBox_q1.Text
            d1 = TextBox_t1.Text
            area1 = q1 * pi * (d1 ^ 2) / 4
            TextBox_a1.Text = area1
            TextBox_a1.Text = FormatNumber(TextBox_a1.Text, 3)
        End If
        If IsNumeric(TextBox_q2.Text) And IsNumeric(TextBox_t2.Text) Then
            q2 = TextBox_q2.Text
            d2 = TextBox_t2.Text
            area2 = q2 * pi * (d2 ^ 2) / 4
            TextBox_a2.Text = area2
            TextBox_a2.Text = FormatNumber(TextBox_a2.Text, 3)
        End If
        If IsNumeric(TextBox_q3.Text) And IsNumeric(TextBox_t3.Text) Then
            q3 = TextBox_q3.Text
            d3 = TextBox_t3.Text
            area3 = q3 * pi * (d3 ^ 2) / 4
            TextBox_a3.Text = area3
            TextBox_a3.Text = FormatNumber(TextBox_a3.Text, 3)
        End If

        'calcola area totale armature------------------
        If area1 <> Nothing Or area2 <> Nothing Or area3 <> Nothing Then
            ' For a Double, Nothing compares as 0, so the total is written when at least one row
            ' gave a nonzero area in this call and cleared otherwise; rows skipped as non-numeric
            ' add 0.
            area4 = area1 + area2 + area3
            TextBox_atot.Text = area4
            TextBox_atot.Text = FormatNumber(TextBox_atot.Text, 3)
        Else
            TextBox_atot.Text = ""
        End If

    End Sub
    '-------------------------------------------------------------
    '              Inserimento area armatura
    '-------------------------------------------------------------
    Private Sub Button_Asl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Asl1.Click

        ' With no total there is nothing to copy, so Solutore's upper area box is left unchanged.
        ' Otherwise the total is copied, formatted to 3 decimals again, and the valid row inputs
        ' are saved on Solutore so Load can refill them.
        If TextBox_atot.Text = "" Then
            Exit Sub
        End If
        Solutore.TextBox_R_Asl.Text = TextBox_atot.Text
        Solutore.TextBox_R_Asl.Text = FormatNumber(Solutore.TextBox_R_Asl.Text, 3)
        '-----------------------------------------------------
        '                Aree barre
        '-----------------------------------------------------
        If IsNumeric(TextBox_q1.Text) And IsNumeric(TextBox_t1.Text) Then
            ' Rows with an empty or non-numeric field leave the values stored in Solutore untouched.
            Solutore.q1 = TextBox_q1.Text
            Solutore.d1 = TextBox_t1.Text
        End If

        If IsNumeric(TextBox_q2.Text) And IsNumeric(TextBox_t2.Text) Then
            Solutore.q2 = TextBox_q2.Text
            Solutore.d2 = TextBox_t2.Text
        End If

        If IsNumeric(TextBox_q3.Text) And IsNumeric(TextBox_t3.Text) Then
            Solutore.q3 = TextBox_q3.Text
            Solutore.d3 = TextBox_t3.Text
        End If
        '-----------------------------------------------------

    End Sub

    Private Sub Button_Ail1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Ail1.Click

        If TextBox_atot.Text = "" Then
            Exit Sub
        End If
        Solutore.TextBox_R_Ail.Text = TextBox_atot.Text
        Solutore.TextBox_R_Ail.Text = FormatNumber(Solutore.TextBox_R_Ail.Text, 3)
        '-----------------------------------------------------
        '                Aree barre
        '-----------------------------------------------------
        If IsNumeric(TextBox_q1.Text) And IsNumeric(TextBox_t1.Text) Then
            Solutore.q1 = TextBox_q1.Text
            Solutore.d1 = TextBox_t1.Text
        End If

        If IsNumeric(TextBox_q2.Text) And IsNumeric(TextBox_t2.Text) Then
            Solutore.q2 = TextBox_q2.Text
            Solutore.d2 = TextBox_t2.Text
        End If

        If IsNumeric(TextBox_q3.Text) And IsNumeric(TextBox_t3.Text) Then
            Solutore.q3 = TextBox_q3.Text
            Solutore.d3 = TextBox_t3.Text
        End If
        '-----------------------------------------------------
    End Sub

    Private Sub Button_close1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_close1.Click
        Me.Close()
    End Sub


    '--------------------------------------------------
    '                Percentuale
    '--------------------------------------------------
    Private Sub TextBox_percentuale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_percentuale.KeyDown

        ' Verifica se è stato premuto il tasto punto (decimal) del tastierino
        If Solutore.sepnum = 1 Then
            ' With Solutore.sepnum = 1 the keypad decimal key types a comma instead of its own
            ' character. AppendText puts the comma at the end of the text wherever the caret is.
            If e.KeyCode = Keys.Decimal Then
                ' Cancella l'effetto del tasto e aggiunge la virgola
                e.SuppressKeyPress = True
                TextBox_percentuale.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_percentuale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_percentuale.TextChanged
        percentuale()
    End Sub

    Private Sub percentuale()
        ' Area from a geometric percentage of the whole section, perc/100*b*H; e.g. 1 % of 300 x
        ' 500 gives 1500.000. A missing width or height or a non-numeric percentage leaves the
        ' last result in place. The locals b and H hide the form fields, so this never changes the
        ' drawing scale.
        Dim b, H, area, perc As Double
        If Solutore.TextBox_R_b.Text = "" Or Solutore.TextBox_R_H.Text = "" Or Not IsNumeric(TextBox_percentuale.Text) Then
            Exit Sub
        End If
        b = Solutore.TextBox_R_b.Text
        H = Solutore.TextBox_R_H.Text
        perc = TextBox_percentuale.Text

        area = perc / 100 * b * H
        TextBox_a_percentuale.Text = area
        TextBox_a_percentuale.Text = FormatNumber(TextBox_a_percentuale.Text, 3)
    End Sub

    Private Sub Button_Asl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Asl2.Click
        ' Copies the percentage area to Solutore's upper area box and saves the percentage for
        ' Load; checking the percentage text as well keeps a stale area from being copied after
        ' that box was cleared or made non-numeric.
        If TextBox_a_percentuale.Text = "" Or Not IsNumeric(TextBox_percentuale.Text) Then
            Exit Sub
        End If
        Solutore.TextBox_R_Asl.Text = TextBox_a_percentuale.Text
        Solutore.TextBox_R_Asl.Text = FormatNumber(Solutore.TextBox_R_Asl.Text, 3)
        '-----------------------------------------------------
        '                Aree barre
        '-----------------------------------------------------
        Solutore.percentuale = TextBox_percentuale.Text
    End Sub

    Private Sub Button_Ail2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Ail2.Click
        ' Lower-box counterpart; it overwrites the same saved percentage.
        If TextBox_a_percentuale.Text = "" Or Not IsNumeric(TextBox_percentuale.Text) Then
            Exit Sub
        End If
        Solutore.TextBox_R_Ail.Text = TextBox_a_percentuale.Text
        Solutore.TextBox_R_Ail.Text = FormatNumber(Solutore.TextBox_R_Ail.Text, 3)
        '-----------------------------------------------------
        '                Aree barre
        '-----------------------------------------------------
        Solutore.percentuale = TextBox_percentuale.Text
    End Sub


    Private Sub Button_close2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_close2.Click
        Me.Close()
    End Sub

    '-------------------------------------------------------------
    '              Personalizzazione Armatura
    '                      Superiori
    '-------------------------------------------------------------
    Private Sub TextBox_sup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_sup.TextChanged
        ' Rebuilds the row of top-bar boxes each time the count changes: the geometry is checked
        ' first, the old s-boxes are removed by name using the previous count, the new count is
        ' parsed, and new boxes are placed along the top cover line in form coordinates.
        Dim var As Boolean
        var = Verifica_dati_sezione(var)
        If var = True Then
            Exit Sub
        End If

        Try
            If sup <> 0 Then
                For a = 1 To sup
                    For Each c As Control In Me.Controls
                        If c.Name = "s" & a Then
                            Me.Controls.Remove(c)
                        End If
                    Next
                Next
            End If
            ' A non-numeric count throws here and the catch shows a message.
            sup = TextBox_sup.Text
            '------------------------------------------------
            '              Posizione barre superiori
            '------------------------------------------------
            Dim d, step1 As Double
            Dim x1, y1 As Single
            ' d is the average of the two pixel covers and serves as the inset from each vertical
            ' edge, so the bars span x - 2*d.
            d = (cired + csred) / 2

            For a = 1 To sup
                Dim TextBox_s As New TextBox

                Me.Controls.Add(TextBox_s)
                TextBox_s.Name = "s" & a
                TextBox_s.Height = 20
                TextBox_s.Width = 20
                TextBox_s.BackColor = System.Drawing.Color.Gainsboro
                TextBox_s.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                TextBox_s.TextAlign = Windows.Forms.HorizontalAlignment.Center
                TextBox_s.Visible = True
                TextBox_s.BringToFront()

                ' Adding the offsets of the picture box and its two containing panels, plus 3
                ' pixels, turns picture-box pixels into form coordinates; each box is then
                ' centered on its point by subtracting half its size.
                x1 = Me.Panel_peronalizzazione.Location.X + Me.Panel_per_quantita.Location.X + PictureBox_arm_q.Location.X + 3
                y1 = Me.Panel_peronalizzazione.Location.Y + Me.Panel_per_quantita.Location.Y + PictureBox_arm_q.Location.Y + 3

                ' Bars are evenly spaced from the left inset to the right inset with step (x -
                ' 2*d)/(sup - 1). Example with x = 96, d = 12.8, sup = 3: step 35.2, so centers at
                ' px+12.8, px+48 and px+83.2. A single bar is centered at px + x/2, and the step
                ' is then never divided by sup - 1 = 0.
                If a = 1 Then
                    If sup <> 1 Then
                        step1 = 0
                        TextBox_s.Left = x1 + px + d - TextBox_s.Width / 2
                        TextBox_s.Top = y1 + py + csred - TextBox_s.Height / 2
                        step1 = (x - 2 * d) / (sup - 1)
                    Else
                        TextBox_s.Left = x1 + px + d - TextBox_s.Width / 2 + (x - 2 * d) / 2
                        TextBox_s.Top = y1 + py + csred - TextBox_s.Height / 2
                    End If
                Else
                    ' Later bars use the offset accumulated so far, then add one more step for the
                    ' next bar.
                    TextBox_s.Left = x1 + px + d - TextBox_s.Width / 2 + step1
                    TextBox_s.Top = y1 + py + csred - TextBox_s.Height / 2
                    step1 = step1 + (x - 2 * d) / (sup - 1)
                End If
            Next
        Catch ex As Exception
            MsgBox("exception")
        End Try
    End Sub
    '-------------------------------------------------------------
    '              Personalizzazione Armatura
    '                     Reggistaffe
    '-------------------------------------------------------------
    Private Sub TextBox_med_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_med.TextChanged
        Dim var As Boolean
        ' Middle bars come in pairs, one at the left inset and one at the right, with med pairs
        ' spaced evenly between the top and bottom covers.
        var = Verifica_dati_sezione(var)
        If var = True Then
            Exit Sub
        End If
        Try
            If med <> 0 Then
                For a = 1 To med * 2
                    For Each c As Control In Me.Controls
                        If c.Name = "m" & a Then
                            Me.Controls.Remove(c)
                        End If
                    Next
                Next
            End If
            ' A non-numeric count throws here; this handler's catch is empty, so nothing is shown.
            med = TextBox_med.Text
            '------------------------------------------------
            '              Posizione reggistaffe
            '------------------------------------------------
            Dim d, step1 As Double
            Dim x1, y1 As Single
            d = (cired + csred) / 2
            ' The height between the covers is split into med + 1 gaps, so no pair sits on a cover
            ' line. Example with y = 160, both covers 12.8, med = 2: step 44.8, so pair 1 is 44.8
            ' and pair 2 is 89.6 below the top cover.
            step1 = (y - (csred + cired)) / (med + 1)

            For a = 1 To med * 2
                Dim TextBox_m As New TextBox

                Me.Controls.Add(TextBox_m)
                TextBox_m.Name = "m" & a
                TextBox_m.Height = 20
                TextBox_m.Width = 20
                TextBox_m.BackColor = System.Drawing.Color.Gainsboro
                TextBox_m.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                TextBox_m.TextAlign = Windows.Forms.HorizontalAlignment.Center
                TextBox_m.Visible = True
                TextBox_m.BringToFront()

                x1 = Me.Panel_peronalizzazione.Location.X + Me.Panel_per_quantita.Location.X + PictureBox_arm_q.Location.X + 3
                y1 = Me.Panel_peronalizzazione.Location.Y + Me.Panel_per_quantita.Location.Y + PictureBox_arm_q.Location.Y + 3

                ' Odd indices are left-side boxes and start a new pair, adding one step from the
                ' third box on; even indices reuse that offset on the right side at px + x - d.
                If a Mod 2 <> 0 Then
                    TextBox_m.Left = x1 + px + d - TextBox_m.Width / 2
                    If a <> 1 Then
                        step1 = step1 + (y - (csred + cired)) / (med + 1)
                    End If
                Else
                    TextBox_m.Left = x1 + px + x - d - TextBox_m.Width / 2
                End If
                TextBox_m.Top = y1 + py + csred - TextBox_m.Height / 2 + step1
            Next
        Catch ex As Exception
        End Try
    End Sub
    '-------------------------------------------------------------
    '              Personalizzazione Armatura
    '                       Inferiori
    '-------------------------------------------------------------
    Private Sub TextBox_inf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_inf.TextChanged
        Dim var As Boolean
        ' Mirrors the top-bar handler, with the same spacing rule, but places the boxes on the
        ' bottom cover line at py + y - cired.
        var = Verifica_dati_sezione(var)
        If var = True Then
            Exit Sub
        End If
        Try
            If inf <> 0 Then
                For a = 1 To inf
                    For Each c As Control In Me.Controls
                        If c.Name = "i" & a Then
                            Me.Controls.Remove(c)
                        End If
                    Next
                Next
            End If

            inf = TextBox_inf.Text
            '------------------------------------------------
            '              Posizione barre Inferiori
            '------------------------------------------------
            Dim d, step1 As Double
            Dim x1, y1 As Single
            d = (cired + csred) / 2

            For a = 1 To inf
                Dim TextBox_i As New TextBox

                Me.Controls.Add(TextBox_i)
                TextBox_i.Name = "i" & a
                TextBox_i.Height = 20
                TextBox_i.Width = 20
                TextBox_i.BackColor = System.Drawing.Color.Gainsboro
                TextBox_i.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                TextBox_i.TextAlign = Windows.Forms.HorizontalAlignment.Center
                TextBox_i.Visible = True
                TextBox_i.BringToFront()

                x1 = Me.Panel_peronalizzazione.Location.X + Me.Panel_per_quantita.Location.X + PictureBox_arm_q.Location.X + 3
                y1 = Me.Panel_peronalizzazione.Location.Y + Me.Panel_per_quantita.Location.Y + PictureBox_arm_q.Location.Y + 3

                If a = 1 Then
                    If inf <> 1 Then
                        step1 = 0
                        TextBox_i.Left = x1 + px + d - TextBox_i.Width / 2
                        TextBox_i.Top = y1 + py + y - cired - TextBox_i.Height / 2
                        step1 = (x - 2 * d) / (inf - 1)
                    Else
                        TextBox_i.Left = x1 + px + d - TextBox_i.Width / 2 + (x - 2 * d) / 2
                        TextBox_i.Top = y1 + py + y - cired - TextBox_i.Height / 2
                    End If
                Else
                    TextBox_i.Left = x1 + px + d - TextBox_i.Width / 2 + step1
                    TextBox_i.Top = y1 + py + y - cired - TextBox_i.Height / 2
                    step1 = step1 + (x - 2 * d) / (inf - 1)
                End If
            Next

        Catch ex As Exception
            MsgBox("exception")
        End Try
    End Sub
    '-------------------------------------------------------------
    '              Personalizzazione Armatura
    '                     posizione riferimento
    '-------------------------------------------------------------
    Private Sub TextBox_n_barre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_n_barre.TextChanged
        Dim var As Boolean
        ' Keeps the bar table's row count equal to the number typed: the table is built and bound
        ' on the first positive value, then rows are appended or removed at the end.
        var = Verifica_dati_sezione(var)
        If var = True Then
            Exit Sub
        End If
        Try

            n_armature = TextBox_n_barre.Text

            If n_armature > 0 Then
                If act_data = False Then
                    ' Columns are id, z for the diameter or area, and the x, y coordinates; the
                    ' grid shows z, x and y with unit headers and hides id.
                    armature.Tables.Add("Armature")

                    armature.Tables("Armature").Columns.Add("id", GetType(Double))
                    armature.Tables("Armature").Columns.Add("z", GetType(Double))
                    armature.Tables("Armature").Columns.Add("x", GetType(Double))
                    armature.Tables("Armature").Columns.Add("y", GetType(Double))

                    DataGridView_armature.DataSource = armature.Tables("Armature")

                    DataGridView_armature.Columns("z").HeaderText = "D [mm]"
                    DataGridView_armature.Columns("x").HeaderText = "x [mm]"
                    DataGridView_armature.Columns("y").HeaderText = "y [mm]"

                    DataGridView_armature.Columns("z").Width = 69
                    DataGridView_armature.Columns("x").Width = 48
                    DataGridView_armature.Columns("y").Width = 48

                    DataGridView_armature.Columns("id").Visible = False
                    DataGridView_armature.Columns("z").Visible = True
                    DataGridView_armature.Columns("x").Visible = True
                    DataGridView_armature.Columns("y").Visible = True

                    DataGridView_armature.ScrollBars = ScrollBars.Vertical

                    act_data = True
                End If

                ' Missing rows are appended with the grid's current row count as their id, read
                ' again on each pass so the ids keep counting up.
                If n_armature >= DataGridView_armature.RowCount Then
                    Dim nr As Integer
                    For nr = 0 To n_armature - DataGridView_armature.RowCount - 1
                        armature.Tables("Armature").Rows.Add(DataGridView_armature.RowCount)
                    Next
                Else
                    ' Extra rows come off the end. Example with 5 rows and 3 wanted: nmax becomes
                    ' 4 on the first pass, so index 4 and then index 3 are removed.
                    Dim nmax, nr As Integer
                    nmax = DataGridView_armature.RowCount

                    For nr = 1 To nmax - n_armature
                        If nr = 1 Then
                            nmax = DataGridView_armature.RowCount - (nr)
                        End If
                        armature.Tables("Armature").Rows.RemoveAt(nmax - nr + 1)
                    Next
                End If
            End If
        Catch ex As Exception
            ' Clearing the box makes the parse throw; in that case all rows are dropped, while
            ' other bad input leaves the table as it was.
            If TextBox_n_barre.Text = "" And DataGridView_armature.RowCount <> 0 Then
                armature.Tables("Armature").Rows.Clear()
            End If
        End Try

    End Sub

    Private Sub RadioButton_d_c_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_d_c.CheckedChanged
        ' Switches column z between diameter and area and converts the stored values in place with
        ' D = 2*sqrt(A/pi) and A = pi*D^2/4; e.g. 201.06 mm2 gives a diameter of about 16, and 16
        ' gives back 201.06. Each written value fires CellValueChanged, which redraws. A cell that
        ' does not convert to a number ends the loop with the exception swallowed, so the rows
        ' after it keep their previous unit.
        Dim change_d As Integer
        Dim change_a As Integer
        Try

            If act_data = True Then
                If RadioButton_d_c.Checked = True Then
                    DataGridView_armature.Columns("z").HeaderText = "D [mm]"
                    DataGridView_armature.Columns("z").DefaultCellStyle.Format = "0"

                    If n_armature <> 0 Then

                        For change_d = 0 To n_armature - 1
                            'change valori------------------------------
                            Dim A, D As Double
                            A = DataGridView_armature(1, change_d).Value
                            D = 2 * (A / pi) ^ 0.5
                            DataGridView_armature(1, change_d).Value = D
                        Next
                    End If
                Else
                    DataGridView_armature.Columns("z").HeaderText = "A [mm2]"
                    DataGridView_armature.Columns("z").DefaultCellStyle.Format = "0.00"

                    If n_armature <> 0 Then

                        For change_a = 0 To n_armature - 1
                            Dim A, D As Double
                            D = DataGridView_armature(1, change_a).Value
                            A = pi * D ^ 2 / 4
                            DataGridView_armature(1, change_a).Value = A
                        Next
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView_armature_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_armature.CellValueChanged
        ' Redraws the outline with the same fit as the checkbox handler, then a gray filled circle
        ' for each row whose three values are present and positive. The z value is a diameter, or
        ' an area turned into one when RadioButton_a_c is checked, and is used directly as the
        ' circle's width in pixels. The coordinates are scaled by x/b and y/H, and y is measured
        ' up from the bottom edge, hence py + (y - Z); e.g. with b = 300, H = 500, x = 96, y =
        ' 160, a bar at 150, 50 is centered at px+48, py+144.
        Dim var As Integer
        If act_data = True Then

            Try
                var = Verifica_dati_sezione(var)
                b = Solutore.TextBox_R_b.Text
                H = Solutore.TextBox_R_H.Text
                ci = Solutore.TextBox_R_ci.Text
                cs = Solutore.TextBox_R_cs.Text
                Dim bmp1 As New System.Drawing.Bitmap(PictureBox_arm_q.Width, PictureBox_arm_q.Height)
                Dim graphic1 As Graphics = System.Drawing.Graphics.FromImage(bmp1)


                py = 20
                y = PictureBox_arm_q.Height - 2 * py
                x = b * y / H
                px = (PictureBox_arm_q.Width * H - y * b) / (2 * H)

                If px < 20 Then
                    px = 20
                    x = PictureBox_arm_q.Width - 2 * px
                    y = (H * x) / (b)
                    py = PictureBox_arm_q.Height / 2 - y / 2
                End If
                csred = y * cs / H
                cired = y * ci / H

                Dim myPen1 As System.Drawing.Pen = New System.Drawing.Pen(Drawing.Brushes.Black, 2)
                graphic1.DrawRectangle(myPen1, px, py, x, y)

                Dim myPen2 As System.Drawing.Pen = New System.Drawing.Pen(Drawing.Brushes.Gray, 1)
                Dim a, d, Z As Single
                For i = 1 To n_armature
                    ' An empty cell holds DBNull, whose ToString is empty, so rows not yet filled
                    ' in are skipped instead of failing the whole redraw.
                    If DataGridView_armature(1, i - 1).Value.ToString <> "" And DataGridView_armature(2, i - 1).Value.ToString <> "" And DataGridView_armature(3, i - 1).Value.ToString <> "" Then
                        If DataGridView_armature(1, i - 1).Value > 0 And DataGridView_armature(2, i - 1).Value > 0 And DataGridView_armature(3, i - 1).Value > 0 Then

                            If RadioButton_a_c.Checked Then
                                a = 2 * (DataGridView_armature(1, i - 1).Value / pi) ^ 0.5
                            Else
                                a = DataGridView_armature(1, i - 1).Value
                            End If

                            d = DataGridView_armature(2, i - 1).Value
                            Z = DataGridView_armature(3, i - 1).Value
                            d = d * x / b
                            Z = Z * y / H
                            graphic1.DrawEllipse(myPen2, px + d - a / 2, py + (y - Z) - a / 2, a, a)
                            graphic1.FillEllipse(Drawing.Brushes.Gray, px + d - a / 2, py + (y - Z) - a / 2, a, a)
                        End If
                    End If
                Next
                ' Only the coordinate picture box gets the bars; the by-count box keeps the plain
                ' outline.
                PictureBox_arm_c.Image = bmp1
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub DataGridView_armatureEditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView_armature.EditingControlShowing
        ' A handler is added on every EditingControlShowing. With Solutore.sepnum = 1 '.' becomes
        ' ','; with 0 it is left as typed.
        AddHandler e.Control.KeyPress, Sub(s As Object, a As KeyPressEventArgs)
                                           If Solutore.sepnum = 1 And a.KeyChar = "."c Then a.KeyChar = ","c
                                       End Sub
    End Sub

    Private Sub Button_aggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_aggiorna.Click
        MsgBox("In fase di sviluppo")
    End Sub

End Class
