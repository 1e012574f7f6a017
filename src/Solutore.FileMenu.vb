' Loads and saves the form's inputs as a line-based text file, and handles the File, Tools and
' Help menu commands. open_file and save_file rely on a fixed line order: a header line, then one
' label line per section, then one value per line. The reader skips each label and takes values by
' position, so any line added or removed in save_file must be mirrored in open_file at the same
' spot. file_path is shared with the menu handlers: New clears it, Open and Save As set it, and
' Save uses it to decide whether to show a dialog.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

	Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape

	''' <summary>
	''' Fills the controls and the coefficient fields from file_path by reading consecutive lines,
	''' then re-runs the pole handler so values that depend on the section follow the loaded data.
	''' Any read failure is caught and reported, and the fields already filled before the error are
	''' left as they are.
	''' </summary>
	Private Sub open_file()

		' The title is updated before reading, so it shows the new path even if the read then
		' fails.
		Me.Text = "RC_ABC - " & file_path

		Dim tr As StreamReader
		Try
			' If this constructor throws, tr stays Nothing, which is why the Catch block checks it
			' before closing.
			tr = New StreamReader(file_path)

			'Leggo geometria sezione rettangolare
			tr.ReadLine() : tr.ReadLine()
			TextBox_R_b.Text = tr.ReadLine()
			TextBox_R_H.Text = tr.ReadLine()
			TextBox_R_cs.Text = tr.ReadLine()
			TextBox_R_ci.Text = tr.ReadLine()
			TextBox_R_Asl.Text = tr.ReadLine()
			TextBox_R_Ail.Text = tr.ReadLine()

			'Leggo geometria sezione T
			tr.ReadLine()
			TextBox_T_Bg.Text = tr.ReadLine()
			TextBox_T_Bp.Text = tr.ReadLine()
			TextBox_T_Hg.Text = tr.ReadLine()
			TextBox_T_Hp.Text = tr.ReadLine()

			TextBox_T_cs.Text = tr.ReadLine()
			TextBox_T_ci.Text = tr.ReadLine()
			TextBox_T_Asl.Text = tr.ReadLine()
			TextBox_T_Ail.Text = tr.ReadLine()

			'Leggo proprieta' materiali calcestruzzo
			tr.ReadLine()
			TextBox_fck.Text = tr.ReadLine()
			TextBox_k.Text = tr.ReadLine()

			' An empty line leaves Button_approccio's enabled state and text unchanged. Any other
			' value enables it, but only "A", "B" or "C" also replace its caption.
			riga_letta = tr.ReadLine
			If riga_letta <> "" Then
				Button_approccio.Enabled = True
				If riga_letta = "A" Then
					Button_approccio.Text = "A"
				ElseIf riga_letta = "B" Then
					Button_approccio.Text = "B"
				ElseIf riga_letta = "C" Then
					Button_approccio.Text = "C"
				End If
			End If

			' Each optional strain takes two lines: a "True"/other flag and a value line. When the
			' flag is not "True" the value line is still read and thrown away, which keeps later
			' fields aligned. save_file writes an empty line in that case.
			riga_letta = tr.ReadLine()
			If riga_letta = "True" Then
				TextBox_ec0.Text = tr.ReadLine()
				CheckBox_ec0.Checked = True
			Else
				tr.ReadLine()
				CheckBox_ec0.Checked = False
			End If

			riga_letta = tr.ReadLine()
			If riga_letta = "True" Then
				TextBox_ecu.Text = tr.ReadLine()
				CheckBox_ecu.Checked = True
			Else
				tr.ReadLine()
				CheckBox_ecu.Checked = False
			End If

			riga_letta = tr.ReadLine()
			If riga_letta = "True" Then
				TextBox_epsm.Text = tr.ReadLine()
				CheckBox_epsm.Checked = True
			Else
				tr.ReadLine()
				CheckBox_epsm.Checked = False
			End If

			' Only the exact text "si" selects RadioButton_si; any other text, including an empty
			' line, selects RadioButton_no.
			riga_letta = tr.ReadLine()
			If riga_letta = "si" Then
				RadioButton_si.Checked = True
				RadioButton_no.Checked = False
			Else
				RadioButton_si.Checked = False
				RadioButton_no.Checked = True
			End If
			TextBox_dmax.Text = tr.ReadLine()

			'Leggo proprieta' materiali acciaio
			tr.ReadLine()
			TextBox_fyk.Text = tr.ReadLine()
			TextBox_Es.Text = tr.ReadLine()
			TextBox_euk.Text = tr.ReadLine()
			TextBox_snellezza.Text = tr.ReadLine()
			riga_letta = tr.ReadLine()
			' Same rule as above: only "lisce" selects smooth bars, and anything else selects
			' ribbed.
			If riga_letta = "lisce" Then
				RadioButton_lisce.Checked = True
				RadioButton_nervate.Checked = False
			Else
				RadioButton_lisce.Checked = False
				RadioButton_nervate.Checked = True
			End If

			'leggo sollecitazioni
			tr.ReadLine()
			riga_letta = tr.ReadLine()
			' The flag picks which one of the two load fields gets the single value line that
			' follows; the other text box is left unchanged.
			If riga_letta = "True" Then
				RadioButton_loadratio.Checked = True
				RadioButton_Nsd.Checked = False
				TextBox_load_ratio.Text = tr.ReadLine()
			Else
				RadioButton_loadratio.Checked = False
				RadioButton_Nsd.Checked = True
				TextBox_Nsd.Text = tr.ReadLine()
			End If

			'leggo info discretizzazioni
			tr.ReadLine()
			TextBox_pe.Text = tr.ReadLine()
			TextBox_pp.Text = tr.ReadLine()
			TextBox_p.Text = tr.ReadLine()

			'Leggo coefficienti parziali di sicurezza
			tr.ReadLine()
			' These coefficients come straight from raw file lines, with no fixed text or range
			' check, so the conversion depends on how the fields are declared.
			gmc = tr.ReadLine
			alfac = tr.ReadLine
			gmt = tr.ReadLine
			alfat = tr.ReadLine
			gms = tr.ReadLine

			'Leggo coefficienti di snellezza
			tr.ReadLine()
			snellezza_diametro = tr.ReadLine
			snellezza_passostaffe = tr.ReadLine

			' The reader is closed before the handler call below, so a failure in that handler
			' still reaches the Catch block, where tr is closed a second time.
			tr.Close()
			' The pole goes back to the mid-height of the section in use.
			Call CheckBox_polo_CheckedChanged(CheckBox_polo, EventArgs.Empty)


		Catch ex As Exception
			If tr IsNot Nothing Then tr.Close()
			MessageBox.Show("Impossibile leggere file dal disco. Original error: " & ex.Message)
		End Try

	End Sub
	Private Sub save_file()

		' False makes the writer overwrite any existing file instead of appending. Nothing here
		' catches write errors, so they reach the menu handler that called this method.
		Dim tr As New StreamWriter(file_path, False)

		tr.WriteLine("RC_ABC")

		'salvataggio geometria rettangolare
		tr.WriteLine("Dati geometria_Rettangolare")

		tr.WriteLine(TextBox_R_b.Text)
		tr.WriteLine(TextBox_R_H.Text)
		tr.WriteLine(TextBox_R_cs.Text)
		tr.WriteLine(TextBox_R_ci.Text)
		tr.WriteLine(TextBox_R_Asl.Text)
		tr.WriteLine(TextBox_R_Ail.Text)

		'salvataggio geometria T
		tr.WriteLine("Dati geometria_T")

		tr.WriteLine(TextBox_T_Bg.Text)
		tr.WriteLine(TextBox_T_Bp.Text)
		tr.WriteLine(TextBox_T_Hg.Text)
		tr.WriteLine(TextBox_T_Hp.Text)

		tr.WriteLine(TextBox_T_cs.Text)
		tr.WriteLine(TextBox_T_ci.Text)
		tr.WriteLine(TextBox_T_Asl.Text)
		tr.WriteLine(TextBox_T_Ail.Text)

		'salvataggio proprieta' materiali calcestruzzo
		tr.WriteLine("Dati materiali_calcestruzzo")
		tr.WriteLine(TextBox_fck.Text)
		tr.WriteLine(TextBox_k.Text)
		' The approach button caption is written even when empty, so the reader always finds one
		' line at this position.
		tr.WriteLine(Button_approccio.Text)

		If CheckBox_ec0.Checked = True Then
			tr.WriteLine("True")
			tr.WriteLine(TextBox_ec0.Text)
		Else
			tr.WriteLine("False")
			' An empty placeholder line takes the place of the value, so the file always has two
			' lines per optional strain.
			tr.WriteLine("")
		End If

		If CheckBox_ecu.Checked = True Then
			tr.WriteLine("True")
			tr.WriteLine(TextBox_ecu.Text)
		Else
			tr.WriteLine("False")
			tr.WriteLine("")
		End If

		If CheckBox_epsm.Checked = True Then
			tr.WriteLine("True")
			tr.WriteLine(TextBox_epsm.Text)
		Else
			tr.WriteLine("False")
			tr.WriteLine("")
		End If

		If RadioButton_si.Checked = True Then
			tr.WriteLine("si")
		ElseIf RadioButton_no.Checked = True Then
			tr.WriteLine("no")
		End If
		tr.WriteLine(TextBox_dmax.Text)

		'salvataggio proprieta' materiali acciaio
		tr.WriteLine("Dati materiali_acciaio")
		tr.WriteLine(TextBox_fyk.Text)
		tr.WriteLine(TextBox_Es.Text)
		tr.WriteLine(TextBox_euk.Text)
		tr.WriteLine(TextBox_snellezza.Text)
		If RadioButton_lisce.Checked = True Then
			tr.WriteLine("lisce")
		ElseIf RadioButton_nervate.Checked = True Then
			tr.WriteLine("nervate")
		End If

		'salvataggio sollecitazioni
		tr.WriteLine("Dati sollecitazioni")
		If RadioButton_loadratio.Checked = True Then
			tr.WriteLine("True")
			tr.WriteLine(TextBox_load_ratio.Text)
		Else
			tr.WriteLine("False")
			' Whichever load mode is active, exactly one value line follows the flag, matching the
			' single ReadLine in open_file.
			tr.WriteLine(TextBox_Nsd.Text)
		End If

		'salvataggio discretizzazioni
		tr.WriteLine("Dati discretizazzione diagramma")
		tr.WriteLine(TextBox_pe.Text)
		tr.WriteLine(TextBox_pp.Text)
		tr.WriteLine(TextBox_p.Text)

		'salva coefficienti parziali di sicurezza
		tr.WriteLine("Coefficienti parziali di sicurezza")
		' The coefficients are written as they are held in memory, without any label per value.
		tr.WriteLine(gmc)
		tr.WriteLine(alfac)
		tr.WriteLine(gmt)
		tr.WriteLine(alfat)
		tr.WriteLine(gms)

		'salva parametri per la snellezza
		tr.WriteLine("Parametri della snellezza")
		tr.WriteLine(snellezza_diametro)
		tr.WriteLine(snellezza_passostaffe)

		tr.Close()
		MessageBox.Show("Salvataggio Completato", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.None)
	End Sub

	''' <summary>
	''' Resets the form to a new, unsaved document. It empties every text box in the listed
	''' containers, then puts back the defaults for aggregate size, steel strain, discretisation,
	''' option buttons and partial safety coefficients.
	''' </summary>
	Private Sub MenuItem_file_nuovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_file_nuovo.Click
		' Imposta il testo dei campi vuoto
		For Each tb As TextBox In TabPage_rettangolare.Controls.OfType(Of TextBox)()
			tb.Text = ""
		Next
		For Each tb As TextBox In TabPage_T.Controls.OfType(Of TextBox)()
			tb.Text = ""
		Next
		For Each tb As TextBox In GroupBox_calcestruzzo.Controls.OfType(Of TextBox)()
			tb.Text = ""
		Next
		For Each tb As TextBox In GroupBox_acciaio.Controls.OfType(Of TextBox)()
			tb.Text = ""
		Next
		For Each tb As TextBox In GroupBox_discretizzazione_mx.Controls.OfType(Of TextBox)()
			tb.Text = ""
		Next
		For Each tb As TextBox In GroupBox_p_caratteristici_mx.Controls.OfType(Of TextBox)()
			tb.Text = ""
		Next
		For Each tb As TextBox In Panel_sollecitazioni.Controls.OfType(Of TextBox)()
			tb.Text = ""
		Next
		'Cancella immagine sezione rettangolare/T
		PictureBox_R_sez.Image = Nothing

		'Reimposta testo dei campi di default
		TextBox_dmax.Text = "24"

		' The defaults use a comma as decimal separator, so code that parses them depends on the
		' current culture.
		TextBox_euk.Text = "0,0750"
		TextBox_eud.Text = "0,0675"

		TextBox_ect0.Text = ""
		TextBox_ectu.Text = ""
		TextBox_alfa.Text = ""

		TextBox_pe.Text = "200"
		TextBox_pp.Text = "200"
		TextBox_p.Text = "200"

		'Reimposta flags dei campi di default
		CheckBox_ec0.Checked = False
		CheckBox_ecu.Checked = False
		CheckBox_epsm.Checked = False

		RadioButton_si.Checked = True
		RadioButton_nervate.Checked = True
		RadioButton_loadratio.Checked = True

		' These factors live outside any control, so they must be reset here explicitly. Otherwise
		' values from the previous file would carry over.
		gmc = 1.5
		alfac = 0.85
		alfat = 0.7
		gmt = 1.5
		gms = 1.15

		snellezza_diametro = 0
		snellezza_passostaffe = 0

		' Clearing the path makes the next Save fall into the Save As dialog branch.
		file_path = Nothing

		'Cancella Immagine grafico
		Chart_M_X.ChartAreas("Chart_Area").Visible = False

		' trad = 1 selects the Italian text; any other value gets English.
		If trad = 1 Then
			Me.Text = "RC_ABC - SenzaTitolo.dmx"
		Else
			Me.Text = "RC_ABC - Untitled.dmx"

		End If


	End Sub
	''' <summary>
	''' Hiding the chart and rebuilding both section previews run after the dialog even if the user
	''' cancels, so Cancel also clears the current plot.
	''' </summary>
	Private Sub MenuItem_file_apri_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_file_apri.Click

		Dim fd As OpenFileDialog = New OpenFileDialog()

		fd.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
		' The first pattern has no dot, so it matches any name ending in "dmx".
		fd.Filter = "File dmx|*dmx|All files (*.*)|*.*"
		fd.FilterIndex = 1
		fd.RestoreDirectory = True

		If trad = 1 Then
			fd.Title = "Apri un file dmx"
		Else
			fd.Title = "Open file dmx"
		End If

		If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

			file_path = fd.FileName
			' file_path is assigned before the call because open_file reads from that field rather
			' than from a parameter.
			open_file()

		End If

		'Cancella Immagine grafico
		Chart_M_X.ChartAreas("Chart_Area").Visible = False

		'Cancella immagine sezione rettangolare/T
		Button_R_agg_sez_Click(sender, e)
		Button_T_agg_sez_Click(sender, e)
	End Sub
	Private Sub MenuItem_file_salva_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_file_salva.Click
		' In Visual Basic, comparing a String to Nothing with = treats Nothing as an empty string.
		' So both an unset and an empty path open the dialog.
		If file_path = Nothing Then

			Dim fd As SaveFileDialog = New SaveFileDialog()

			fd.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
			fd.Filter = "File dmx (*.dmx)|*.dmx|All files (*.*)|*.*"
			fd.FilterIndex = 1
			fd.RestoreDirectory = True

			If trad = 1 Then
				fd.Title = "Salva con nome..."
				fd.FileName = "SenzaTitolo"
			Else
				fd.Title = "Save As..."
				fd.FileName = "Untitled"
			End If

			fd.DefaultExt = "dmx"

			' The path and title change only when the user confirms. On Cancel the document keeps
			' its previous path, which may still be Nothing.
			If fd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				file_path = fd.FileName
				Me.Text = "RC_ABC - " & file_path
				save_file()
			End If
		ElseIf file_path <> Nothing Then
			save_file()
		End If
	End Sub
	''' <summary>
	''' Unlike Save, this always asks for a path, even when file_path is already set, and then saves
	''' to the new location.
	''' </summary>
	Private Sub MenuItem_file_salvacon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_file_salvacon.Click
		Dim fd As SaveFileDialog = New SaveFileDialog()

		fd.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
		fd.Filter = "File dmx (*.dmx)|*.dmx|All files (*.*)|*.*"
		fd.FilterIndex = 1
		fd.RestoreDirectory = True

		If trad = 1 Then
			fd.Title = "Salva con nome..."
			fd.FileName = "SenzaTitolo"
		Else
			fd.Title = "Save As..."
			fd.FileName = "Untitled"
		End If

		fd.DefaultExt = "dmx"

		If fd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
			file_path = fd.FileName
			Me.Text = "RC_ABC - " & file_path
			save_file()
		End If
	End Sub
	Private Sub MenuItem_file_esci_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_file_esci.Click
		Me.Close()
	End Sub

	Private Sub MenuItem_tool_aree_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_tool_aree.Click
		Tool_Armatura.Show()
	End Sub
	Private Sub MenuItem_tool_snellezza_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_tool_snellezza.Click
		Tool_Snellezza.Show()
	End Sub
	Private Sub MenuItem_tool_CPdS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_tool_CPdS.Click
		Tool_CPdS.Show()
	End Sub
	Private Sub MenuItem_tool_Ecls_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_tool_Ecls.Click
		Tool_Ecls.Show()
	End Sub

	''' <summary>
	''' The form is shown before navigating. The help page path is built from the startup folder and
	''' the language flag.
	''' </summary>
	Private Sub MenuItem_pinter_guida_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_pinter_guida.Click
		Guida.Show()
		If trad = 1 Then
			Guida.WebBrowser_guida.Navigate(Application.StartupPath & "\Help_Files\ITA\home.html")
		Else
			Guida.WebBrowser_guida.Navigate(Application.StartupPath & "\Help_Files\ENG\home.html")
		End If
	End Sub
	Private Sub MenuItem_pinter_info_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_pinter_info.Click
		AboutBox.Show()
	End Sub
End Class
