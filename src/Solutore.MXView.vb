' Two click handlers on the Solutore form serve the M-X results: one saves the Chart_M_X chart as
' a JPEG file chosen by the user, and the other opens the View_Point_MX form with its grid bound
' to the "M-X" table of the shared database. The view handler reads form state kept elsewhere:
' trad picks the message language (1 Italian, 0 English) and verify reports missing input. It also
' relies on TextBox_mcr and TextBox_my being filled once the diagram has been drawn. Every column
' name used in the grid setup must match a column of the "M-X" table exactly, because the grid's
' columns come from that table.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the current chart image to disk; nothing is recalculated, so the file holds whatever
    ''' Chart_M_X shows when the button is pressed.
    ''' </summary>
    Private Sub Button_salva_diagramma_mx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_salva_diagramma_mx.Click
        Dim percorso As String
        Dim salva_file As New SaveFileDialog
        ' SpecialFolder.Personal resolves to the user's Documents folder, so the dialog opens
        ' there the first time it is shown.
        salva_file.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        salva_file.Filter = "File jpg (*.jpg)|*.jpg|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so 1 preselects the "*.jpg" entry rather than "All files".
        salva_file.FilterIndex = 1
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' browsing folders here does not change where relative paths elsewhere resolve.
        salva_file.RestoreDirectory = True
        salva_file.Title = "Salva con nome..."
        ' Passing Me makes Solutore the owner, so the dialog is modal to this form; Cancel or
        ' closing the dialog skips the save and the message.
        If salva_file.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim nome_file As String = salva_file.FileName
            percorso = salva_file.FileName
            ' The format is fixed to JPEG whatever the chosen filter or typed extension, so a name
            ' ending in ".png" still gets JPEG content.
            Chart_M_X.SaveImage(percorso, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' Reached only when SaveImage returns normally; an exception from it (for example a
            ' folder without write access) leaves this method before the message.
            MessageBox.Show("Salvataggio completato", "Informazione", _
           MessageBoxButtons.OK, MessageBoxIcon.None)
        End If
    End Sub

    ''' <summary>
    ''' Checks the input, then opens the points table and configures every named column: visibility,
    ''' matching checkbox, header, width and number format.
    ''' </summary>
    Private Sub Button_view_mx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_view_mx.Click
        '------------------------------------------------------------------------
        'Visualizzazione dati
        '------------------------------------------------------------------------

        Dim vf As Integer
        ' vf starts at 0, the Integer default, and takes verify's result; a value of 1 means
        ' required data is missing and stops the handler.
        vf = verify(vf)


        If vf = 1 Then
            ' Only 1 and 0 produce a message; any other trad value shows nothing but still exits
            ' on the next line.
            If trad = 1 Then
                MsgBox("Inserire dati mancanti")
            ElseIf trad = 0 Then
                MsgBox("Insert missing data")
            End If
            Exit Sub
        End If

        ' Both boxes empty is taken as "diagram not drawn yet". With And, both tests are
        ' evaluated, and one non-empty box is enough to continue: mcr "12" with my "" goes on.
        If TextBox_mcr.Text = "" And TextBox_my.Text = "" Then
            If trad = 1 Then
                MsgBox("Clicca su 'Disegna Diagramma M-X'")
            ElseIf trad = 0 Then
                MsgBox("Click on 'Draw Diagram M-X'")
            End If
            Exit Sub
        End If

        ' View_Point_MX is the form's default instance, so repeated clicks reuse one window. Show
        ' is modeless and returns at once, so the grid is configured while the window is already
        ' open. Columns only exist once DataSource is set on the next line, and a name missing
        ' from the table makes Columns(name) return Nothing and the property access throw.
        View_Point_MX.Show()

        '------------------------------------------------------------------------
        'Apriamo un data grid view e trasferiamo su di esso il nostro database
        '------------------------------------------------------------------------
        View_Point_MX.DataGridView_point.DataSource = database.Tables("M-X")
        'visualizzare la prima colonna
        View_Point_MX.DataGridView_point.Columns("id").Visible = True
        ' Each checkbox is set to agree with the visibility given to its columns, so the window
        ' opens with ticks matching what the grid shows. Changing CheckState raises the checkbox's
        ' change events on View_Point_MX.
        View_Point_MX.CheckBox_all_def.CheckState = CheckState.Unchecked
        'nascondere la seconda colonna
        View_Point_MX.DataGridView_point.Columns("εc").Visible = False
        View_Point_MX.CheckBox_ec.CheckState = CheckState.Unchecked
        'nascondere la terza colonna
        View_Point_MX.DataGridView_point.Columns("εb").Visible = False
        View_Point_MX.CheckBox_eb.CheckState = CheckState.Unchecked
        ' The strain columns are all hidden and unticked, leaving only the id column from this
        ' group on screen.
        View_Point_MX.DataGridView_point.Columns("εbt").Visible = False
        View_Point_MX.CheckBox_ebt.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("εct").Visible = False
        View_Point_MX.CheckBox_ect.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("εsl").Visible = False
        View_Point_MX.CheckBox_esl.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("εil").Visible = False
        View_Point_MX.CheckBox_eil.CheckState = CheckState.Unchecked
        ' Stress group: the group box and each stress checkbox start unticked with their columns
        ' hidden.
        View_Point_MX.CheckBox_all_tens.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("σc").Visible = False
        View_Point_MX.CheckBox_sc.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("σct").Visible = False
        View_Point_MX.CheckBox_sct.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("σsl").Visible = False
        View_Point_MX.CheckBox_ssl.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("σil").Visible = False
        View_Point_MX.CheckBox_sil.CheckState = CheckState.Unchecked

        ' From here one checkbox stands for three columns (the base name plus its _S and _I
        ' variants); all three are hidden together so the tick state fits the whole set.
        View_Point_MX.CheckBox_all_stress_block.CheckState = CheckState.Unchecked
        'nascondere le colonne relative al calcestruzzo compresso
        View_Point_MX.DataGridView_point.Columns("ψc").Visible = False
        View_Point_MX.DataGridView_point.Columns("ψc_S").Visible = False
        View_Point_MX.DataGridView_point.Columns("ψc_I").Visible = False
        View_Point_MX.CheckBox_cc.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("λc").Visible = False
        View_Point_MX.DataGridView_point.Columns("λc_S").Visible = False
        View_Point_MX.DataGridView_point.Columns("λc_I").Visible = False
        View_Point_MX.CheckBox_lc.CheckState = CheckState.Unchecked
        'nascondere le colonne relative al calcestruzzo teso
        View_Point_MX.DataGridView_point.Columns("ψt").Visible = False
        ' The same three-column pattern as the compressed group, applied to ψt and its variants.
        View_Point_MX.DataGridView_point.Columns("ψt_S").Visible = False
        View_Point_MX.DataGridView_point.Columns("ψt_I").Visible = False
        View_Point_MX.CheckBox_ct.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("λt").Visible = False
        ' λt with _S and _I, again tied to the single CheckBox_lt.
        View_Point_MX.DataGridView_point.Columns("λt_S").Visible = False
        View_Point_MX.DataGridView_point.Columns("λt_I").Visible = False
        View_Point_MX.CheckBox_lt.CheckState = CheckState.Unchecked

        ' Of all the columns named in this handler, only id, χ and M end up visible, so the
        ' default view is the bare M-χ point list.
        View_Point_MX.DataGridView_point.Columns("x").Visible = False
        View_Point_MX.CheckBox_x.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("χ").Visible = True
        View_Point_MX.CheckBox_chi.CheckState = CheckState.Checked
        View_Point_MX.DataGridView_point.Columns("M").Visible = True
        View_Point_MX.CheckBox_M.CheckState = CheckState.Checked

        ' The resultant and arm group boxes start unticked, matching the individual resultant and
        ' arm columns hidden below.
        View_Point_MX.CheckBox_all_R.CheckState = CheckState.Unchecked
        View_Point_MX.CheckBox_all_b.CheckState = CheckState.Unchecked

        View_Point_MX.DataGridView_point.Columns("Cc").Visible = False
        View_Point_MX.DataGridView_point.Columns("Cc_S").Visible = False
        View_Point_MX.DataGridView_point.Columns("Cc_I").Visible = False
        ' Cc and its _S and _I variants share CheckBox_Rcc.
        View_Point_MX.CheckBox_Rcc.CheckState = CheckState.Unchecked

        View_Point_MX.DataGridView_point.Columns("b_Cc").Visible = False
        View_Point_MX.DataGridView_point.Columns("b_Cc_S").Visible = False
        View_Point_MX.DataGridView_point.Columns("b_Cc_I").Visible = False
        View_Point_MX.CheckBox_bcc.CheckState = CheckState.Unchecked

        ' The Ss and Si columns and their b_ counterparts each have their own checkbox, unlike the
        ' Cc and Ct groups.
        View_Point_MX.DataGridView_point.Columns("Ss").Visible = False
        View_Point_MX.CheckBox_Ss.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("b_Ss").Visible = False
        View_Point_MX.CheckBox_bss.CheckState = CheckState.Unchecked

        View_Point_MX.DataGridView_point.Columns("Si").Visible = False
        View_Point_MX.CheckBox_Si.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("b_Si").Visible = False
        View_Point_MX.CheckBox_bsi.CheckState = CheckState.Unchecked

        ' Ct follows the three-column pattern with CheckBox_Rct, and b_Ct does the same with
        ' CheckBox_bct.
        View_Point_MX.DataGridView_point.Columns("Ct").Visible = False
        View_Point_MX.DataGridView_point.Columns("Ct_S").Visible = False
        View_Point_MX.DataGridView_point.Columns("Ct_I").Visible = False
        View_Point_MX.CheckBox_Rct.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("b_Ct").Visible = False
        View_Point_MX.DataGridView_point.Columns("b_Ct_S").Visible = False
        View_Point_MX.DataGridView_point.Columns("b_Ct_I").Visible = False
        View_Point_MX.CheckBox_bct.CheckState = CheckState.Unchecked

        ' The column name "Nint-Nsd" contains a hyphen and must be written exactly this way to
        ' match the table column.
        View_Point_MX.DataGridView_point.Columns("Nint").Visible = False
        View_Point_MX.CheckBox_Nint.CheckState = CheckState.Unchecked
        View_Point_MX.DataGridView_point.Columns("Nint-Nsd").Visible = False
        View_Point_MX.CheckBox_nint_nsd.CheckState = CheckState.Unchecked

        ' These two boxes already hold Checked from above, so setting Checked to True changes no
        ' state and raises no change event.
        View_Point_MX.CheckBox_M.Checked = True
        View_Point_MX.CheckBox_chi.Checked = True

        'mette le unità di misura nell'intestazione della colonna
        View_Point_MX.DataGridView_point.Columns("σc").HeaderText = "σc [MPa]"
        ' Only HeaderText changes; the column Name stays the same, so lookups such as
        ' Columns("σc") keep working after the unit is added.
        View_Point_MX.DataGridView_point.Columns("σct").HeaderText = "σct [MPa]"
        View_Point_MX.DataGridView_point.Columns("σsl").HeaderText = "σsl [MPa]"
        View_Point_MX.DataGridView_point.Columns("σil").HeaderText = "σil [MPa]"

        ' Lengths are labelled in mm, curvature in mm^(-1), moment in kN m and forces in kN. The
        ' ε, ψ and λ columns get no header here and keep their column name as the header.
        View_Point_MX.DataGridView_point.Columns("x").HeaderText = "x [mm]"
        View_Point_MX.DataGridView_point.Columns("χ").HeaderText = "χ [mm^(-1)]"

        View_Point_MX.DataGridView_point.Columns("M").HeaderText = "M [kN m]"
        View_Point_MX.DataGridView_point.Columns("Cc").HeaderText = "Cc [kN]"

        ' The _S and _I variants get the same unit as their base column.
        View_Point_MX.DataGridView_point.Columns("Cc_S").HeaderText = "Cc_S [kN]"
        View_Point_MX.DataGridView_point.Columns("Cc_I").HeaderText = "Cc_I [kN]"
        View_Point_MX.DataGridView_point.Columns("b_Cc").HeaderText = "b_Cc [mm]"
        View_Point_MX.DataGridView_point.Columns("b_Cc_S").HeaderText = "b_Cc_S [mm]"
        View_Point_MX.DataGridView_point.Columns("b_Cc_I").HeaderText = "b_Cc_I [mm]"

        View_Point_MX.DataGridView_point.Columns("Ss").HeaderText = "Ss [kN]"
        View_Point_MX.DataGridView_point.Columns("b_Ss").HeaderText = "b_Ss [mm]"

        View_Point_MX.DataGridView_point.Columns("Si").HeaderText = "Si [kN]"
        View_Point_MX.DataGridView_point.Columns("b_Si").HeaderText = "b_Si [mm]"

        View_Point_MX.DataGridView_point.Columns("Ct").HeaderText = "Ct [kN]"
        View_Point_MX.DataGridView_point.Columns("Ct_S").HeaderText = "Ct_S [kN]"
        View_Point_MX.DataGridView_point.Columns("Ct_I").HeaderText = "Ct_I [kN]"
        View_Point_MX.DataGridView_point.Columns("b_Ct").HeaderText = "b_Ct [mm]"
        View_Point_MX.DataGridView_point.Columns("b_Ct_S").HeaderText = "b_Ct_S [mm]"
        View_Point_MX.DataGridView_point.Columns("b_Ct_I").HeaderText = "b_Ct_I [mm]"

        View_Point_MX.DataGridView_point.Columns("Nint").HeaderText = "Nint [kN]"
        View_Point_MX.DataGridView_point.Columns("Nint-Nsd").HeaderText = "Nint-Nsd [kN]"

        ' Formattare le dimensioni delle colonne
        View_Point_MX.DataGridView_point.Columns("id").Width = 40

        ' Width is in pixels. id gets 40, and the strain columns 50, enough for the "0.00000"
        ' format set below.
        View_Point_MX.DataGridView_point.Columns("εc").Width = 50
        View_Point_MX.DataGridView_point.Columns("εb").Width = 50
        View_Point_MX.DataGridView_point.Columns("εbt").Width = 50
        View_Point_MX.DataGridView_point.Columns("εct").Width = 50
        View_Point_MX.DataGridView_point.Columns("εsl").Width = 50
        View_Point_MX.DataGridView_point.Columns("εil").Width = 50

        ' Stress columns are wider (80) to fit three decimals with the sign and integer digits.
        View_Point_MX.DataGridView_point.Columns("σc").Width = 80
        View_Point_MX.DataGridView_point.Columns("σct").Width = 80
        View_Point_MX.DataGridView_point.Columns("σsl").Width = 80
        View_Point_MX.DataGridView_point.Columns("σil").Width = 80

        View_Point_MX.DataGridView_point.Columns("ψc").Width = 50
        View_Point_MX.DataGridView_point.Columns("ψc_S").Width = 50
        View_Point_MX.DataGridView_point.Columns("ψc_I").Width = 50

        View_Point_MX.DataGridView_point.Columns("λc").Width = 50
        View_Point_MX.DataGridView_point.Columns("λc_S").Width = 50
        View_Point_MX.DataGridView_point.Columns("λc_I").Width = 50

        View_Point_MX.DataGridView_point.Columns("ψt").Width = 50
        View_Point_MX.DataGridView_point.Columns("ψt_S").Width = 50
        View_Point_MX.DataGridView_point.Columns("ψt_I").Width = 50

        View_Point_MX.DataGridView_point.Columns("λt").Width = 50
        View_Point_MX.DataGridView_point.Columns("λt_S").Width = 50
        View_Point_MX.DataGridView_point.Columns("λt_I").Width = 50

        View_Point_MX.DataGridView_point.Columns("x").Width = 80
        ' χ gets the widest plain column (110) because its scientific format below adds an
        ' exponent part.
        View_Point_MX.DataGridView_point.Columns("χ").Width = 110
        View_Point_MX.DataGridView_point.Columns("M").Width = 90
        View_Point_MX.DataGridView_point.Columns("Cc").Width = 70
        View_Point_MX.DataGridView_point.Columns("Cc_S").Width = 80
        View_Point_MX.DataGridView_point.Columns("Cc_I").Width = 80
        ' The arm columns b_ are wider than their force columns because their headers, with units,
        ' are longer.
        View_Point_MX.DataGridView_point.Columns("b_Cc").Width = 90
        View_Point_MX.DataGridView_point.Columns("b_Cc_S").Width = 100
        View_Point_MX.DataGridView_point.Columns("b_Cc_I").Width = 100
        View_Point_MX.DataGridView_point.Columns("Ss").Width = 70
        View_Point_MX.DataGridView_point.Columns("b_Ss").Width = 90
        View_Point_MX.DataGridView_point.Columns("Si").Width = 70
        View_Point_MX.DataGridView_point.Columns("b_Si").Width = 90
        View_Point_MX.DataGridView_point.Columns("Ct").Width = 70
        View_Point_MX.DataGridView_point.Columns("Ct_S").Width = 80
        View_Point_MX.DataGridView_point.Columns("Ct_I").Width = 80
        View_Point_MX.DataGridView_point.Columns("b_Ct").Width = 90
        View_Point_MX.DataGridView_point.Columns("b_Ct_S").Width = 100
        View_Point_MX.DataGridView_point.Columns("b_Ct_I").Width = 100
        View_Point_MX.DataGridView_point.Columns("Nint").Width = 80
        ' Nint-Nsd gets 100 to fit its longer header.
        View_Point_MX.DataGridView_point.Columns("Nint-Nsd").Width = 100

        ' Formattare i valori numercici
        'Tutte le deformazioni vanno formattate con 5 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("εc").DefaultCellStyle.Format = "0.00000"
        ' Formats change only how numeric cells are displayed, not the table values, and they use
        ' the current culture's decimal separator, so an Italian locale shows a comma. Example:
        ' 0.0012345678 shows as 0.00123 and 0.0035 as 0.00350.
        View_Point_MX.DataGridView_point.Columns("εb").DefaultCellStyle.Format = "0.00000"
        View_Point_MX.DataGridView_point.Columns("εbt").DefaultCellStyle.Format = "0.00000"
        View_Point_MX.DataGridView_point.Columns("εct").DefaultCellStyle.Format = "0.00000"
        View_Point_MX.DataGridView_point.Columns("εsl").DefaultCellStyle.Format = "0.00000"
        View_Point_MX.DataGridView_point.Columns("εil").DefaultCellStyle.Format = "0.00000"
        'Tutte le tensioni vanno formattate con 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("σc").DefaultCellStyle.Format = "0.000"
        ' "0.000" rounds to three decimals and pads with zeros: 12.3456 shows as 12.346 and 5 as
        ' 5.000.
        View_Point_MX.DataGridView_point.Columns("σct").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("σsl").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("σil").DefaultCellStyle.Format = "0.000"
        'Le dimesioni vanno formattate con 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("ψc").DefaultCellStyle.Format = "0.000"
        ' ψ and λ columns, with their _S and _I variants, use the same three-decimal format.
        View_Point_MX.DataGridView_point.Columns("ψc_S").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("ψc_I").DefaultCellStyle.Format = "0.000"
        'Le dimesioni vanno formattate con 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("λc").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("λc_S").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("λc_I").DefaultCellStyle.Format = "0.000"
        'Le dimesioni vanno formattate con 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("ψt").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("ψt_S").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("ψt_I").DefaultCellStyle.Format = "0.000"
        'Le dimesioni vanno formattate con 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("λt").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("λt_S").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("λt_I").DefaultCellStyle.Format = "0.000"

        ' x uses three decimals, in millimetres given its header.
        View_Point_MX.DataGridView_point.Columns("x").DefaultCellStyle.Format = "0.000"
        ' Scientific format with one digit before the point, three after and at least two exponent
        ' digits; "E-" prints a sign only for negative exponents. Example: 0.0000123456 shows as
        ' 1.235E-05, and 1234.5 as 1.235E03.
        View_Point_MX.DataGridView_point.Columns("χ").DefaultCellStyle.Format = "0.000E-00"
        ' M uses three decimals in kN m, so 0.0004 displays as 0.000.
        View_Point_MX.DataGridView_point.Columns("M").DefaultCellStyle.Format = "0.000"
        'Riultanti calcestruzzi 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("Cc").DefaultCellStyle.Format = "0.000"
        ' The Cc variants use the same three-decimal format as Cc.
        View_Point_MX.DataGridView_point.Columns("Cc_S").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("Cc_I").DefaultCellStyle.Format = "0.000"
        'Bracci calcestruzzo 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("b_Cc").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("b_Cc_S").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("b_Cc_I").DefaultCellStyle.Format = "0.000"

        ' Ss, Si and their arm columns share the three-decimal format of the other force and arm
        ' columns.
        View_Point_MX.DataGridView_point.Columns("Ss").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("b_Ss").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("Si").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("b_Si").DefaultCellStyle.Format = "0.000"
        'Riultanti calcestruzzo teso 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("Ct").DefaultCellStyle.Format = "0.000"
        ' The Ct variants match Ct's three-decimal format.
        View_Point_MX.DataGridView_point.Columns("Ct_S").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("Ct_I").DefaultCellStyle.Format = "0.000"

        'Bracci calcestruzzo teso 3 cifre dopo la virgola
        View_Point_MX.DataGridView_point.Columns("b_Ct").DefaultCellStyle.Format = "0.000"
        ' The b_Ct variants match b_Ct's three-decimal format.
        View_Point_MX.DataGridView_point.Columns("b_Ct_S").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("b_Ct_I").DefaultCellStyle.Format = "0.000"

        ' Nint and Nint-Nsd close the list with three decimals; a difference of 0.0004 kN
        ' therefore displays as 0.000.
        View_Point_MX.DataGridView_point.Columns("Nint").DefaultCellStyle.Format = "0.000"
        View_Point_MX.DataGridView_point.Columns("Nint-Nsd").DefaultCellStyle.Format = "0.000"

    End Sub


End Class
