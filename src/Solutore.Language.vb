' Puts the main form's captions and tooltips into Italian or English, keeps the chosen language in
' trad and the number-separator mode in sepnum, sets startup defaults, and opens helper windows
' from link labels. Each language handler overwrites the captions, moves a few labels whose text
' length changes, resets the tooltips, and then calls traduzione on each helper form that is
' visible at that moment. The tab-enter handlers set the section-type flags, refresh the pole, and
' zero the shared section fields. The KeyDown handlers read sepnum to turn the keypad decimal key
' into a comma.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO

Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

   'Traduzione ITA>ENG o ENG>ITA. (i) Concentrare traduzioni in unico punto (ii) richiamare Sub traduzione di ogni Form aperto
    Private Sub MenuItem_lingua_italiano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_lingua_italiano.Click
        ' Both menu items are set together, so exactly one language shows as checked; the English
        ' handler sets the opposite pair.
        MenuItem_lingua_italiano.Checked = True
        MenuItem_lingua_english.Checked = False
        ' trad = 1 means Italian and 0 means English, as set at startup; other code can read this
        ' flag to choose its own strings.
        trad = 1
        ' In VB, comparing a String to Nothing with = is also true for an empty string. The
        ' untitled caption is written only when no file path is held, so the name of a loaded file
        ' stays in the title bar.
        If file_path = Nothing Then
            Me.Text = "RC_ABC - SenzaTitolo.dmx"
        End If
        ' From here to the tooltip block, each caption has a matching line at the same place in
        ' the English handler. A caption added to one handler needs its counterpart in the other,
        ' or it keeps the previous language after a switch.
        MenuItem_file_nuovo.Text = "&Nuovo"
        MenuItem_file_apri.Text = "&Apri"
        MenuItem_file_salva.Text = "&Salva"
        MenuItem_file_salvacon.Text = "Salva con nome"
        MenuItem_file_esci.Text = "&Esci"
        MenuItem_tool_aree.Text = "Aree Armature"
        MenuItem_tool_CPdS.Text = "Coeff. parziali di sicurezza"
        MenuItem_tool_Ecls.Text = "Modulo Elastico Calcestruzzo"
        MenuItem_tool_snellezza.Text = "Calcolo Snellezza λ"
        MenuItem_pinter_guida.Text = "&Guida"
        MenuItem_pinter_info.Text = "&Informazioni"
        MenuItem_lingua.Text = "&Lingua"
        MenuItem_SepNum.Text = "&Separatori numerici"
        MenuItem_SepNum_classico.Text = "Decimali ',' - Migliaia '.'"
        MenuItem_SepNum_secondario.Text = "Decimali '.' - Migliaia ','"
        geometria1.Text = "Geometria"
        TabPage_rettangolare.Text = "Sezione Rettangolare"
        Label_R_b3.Text = "[Base]"
        Label_R_H3.Text = "[Altezza]"
        Label_R_cs3.Text = "[Copriferro superiore]"
        Label_R_ci3.Text = "[Copriferro inferiore]"
        Label_R_Asl3.Text = "[Area armatura superiore]"
        Label_R_Ail3.Text = "[Area armatura inferiore]"
        Button_R_agg_sez.Text = "Aggiorna"
        Button_inverti_armature.Text = "Inverti Armature"
        TabPage_T.Text = "Sezione a T"
        ' The three-line caption uses vbCrLf breaks and leading spaces to indent the second line
        ' under the first.
        Label_T1.Text = "H = altezza totale" & vbCrLf & "       della sezione" & vbCrLf & "h = altezza soletta"
        Button_T_agg_sez.Text = "Aggiorna"
        materiali1.Text = "Materiali"
        GroupBox_calcestruzzo.Text = "Calcestruzzo"
        ' The position changes with the language: this label starts at x = 50 for the longer
        ' Italian text and at x = 70 for the English one. Together with the next label, it is the
        ' only control in the materials group that moves.
        Label_cls_compressione.Location = New Point(50, 31)
        Label_cls_compressione.Text = "Comportamento in Compressione"
        Label_cls_trazione.Location = New Point(8, 176)
        Label_cls_trazione.Text = "Comportamento in Trazione"
        Label_cls_teso_reagente.Text = "CLS teso reagente"
        RadioButton_si.Text = "si"
        RadioButton_no.Text = "no"
        GroupBox_acciaio.Text = "Acciaio"
        Label_tipo_barre.Text = "Tipologia barre:"
        ' The smooth and ribbed radio buttons are moved as a pair, at x 388 and 437 in Italian
        ' versus 368 and 430 in English, so the longer English word for smooth still fits before
        ' its neighbour.
        RadioButton_lisce.Location = New Point(388, 76)
        RadioButton_lisce.Text = "lisce"
        RadioButton_nervate.Text = "nervate"
        RadioButton_nervate.Location = New Point(437, 76)
        sollecitazioni1.Text = "Sollecitazioni"
        Label_polo1.Text = "Polo M"
        Button_mx.Text = "Diagramma M-X"
        GroupBox_discretizzazione_mx.Text = "Discretizzazione Diagramma"
        ' The Italian point-count captions fit on one line at y = 30. The English ones wrap onto
        ' two lines and sit at y = 23, 7 pixels higher, to make room for the extra line.
        Label_p_elastici.Location = New Point(40, 30)
        Label_p_elastici.Text = "N° punti tra εpso e εco"
        Label_p_plastici.Location = New Point(250, 30)
        Label_p_plastici.Text = "N° punti tra εco e εpsm"
        Button_disegna_diagramma_mx.Text = "Disegna Diagramma M-X"
        Button_salva_diagramma_mx.Text = "Salva immagine Diagramma"
        GroupBox_p_caratteristici_mx.Text = "Punti Caratteristici"
        GroupBox_p_mx.Text = "Punti"
        Button_view_mx.Text = "Visualizza Punti"
        Button_esporta_punti_mx_xls.Text = "Esporta Punti: Excel"
        Button_esporta_punti_mx_txt.Text = "Esporta Punti: txt"
        Button_mn.Text = "Dominio M-N"
        GroupBox_discretizzazione_mn.Text = "Discretizzazione Diagramma"
        Label_p_dominio.Text = "N° punti Dominio"
        Button_disegna_diagramma_mn.Text = "Disegna Diagramma M-N"
        Button_salva_diagramma_mn.Text = "Salva immagine Diagramma"
        GroupBox_p_sollecitante_mn.Text = "Punto Sollecitazione"
        Button_visualizza_mn.Text = "Visualizza"
        GroupBox_p_mn.Text = "Punti"
        Button_view_mn.Text = "Visualizza Punti"
        Button_esporta_punti_mn_xls.Text = "Esporta Punti: Excel"
        Button_esporta_punti_mn_txt.Text = "Esporta Punti: txt"
        ' The hint label starts at x = 700 here and at x = 630 in English, matching the different
        ' text lengths.
        Nota_Bene.Location = New Point(700, 6)
        Nota_Bene.Text = "[N.B.: Trascina il mouse sui nomi dei parametri per riceverne informazioni]"
        'ToolTip
        ToolTip_cls_compresso.ToolTipTitle = "CLS compresso"
        ToolTip_cls_compresso.SetToolTip(Label_fck1, "Resistenza caratteristica")
        ToolTip_cls_compresso.SetToolTip(Label_fcd1, "Resistenza caratteristica di progetto")
        ' The k tooltip lists three regimes, above, equal to and below 1, each mapped to a
        ' material law. The Elasto-Softening button further down opens a separate window.
        ToolTip_cls_compresso.SetToolTip(Label_k1, "Grado di Confinamento:" & vbCrLf & "k > 1   ->   Legame Elasto-Incrudente" & vbCrLf & "k = 1   ->   Legame Elasto-Plastico" & vbCrLf & "k < 1   ->   Legame Elasto-Softening")
        ToolTip_cls_compresso.SetToolTip(Label_Ec1, "Modulo Elastico")
        ToolTip_cls_compresso.SetToolTip(Label_ec0, "Deformazione del cls in corrispondenza della resistenza di picco")
        ToolTip_cls_compresso.SetToolTip(Label_ecu, "Deformazione ultima")
        ToolTip_cls_compresso.SetToolTip(Label_eps0, "Deformazione minima a cui può essere soggetta la sezione")
        ToolTip_cls_compresso.SetToolTip(Label_epsm, "Deformazione massima a cui può essere soggetta la sezione")

        ToolTip_cls_teso.ToolTipTitle = "CLS teso"
        ToolTip_cls_teso.SetToolTip(Label_dmax1, "Diametro massimo degli inerti influente sul parametro α")
        ToolTip_cls_teso.SetToolTip(Label_fctd1, "Resistenza caratteristica di progetto")
        ToolTip_cls_teso.SetToolTip(Label_alfa1, "Parametro dell'Energia di Frattura caratterizzante la deformazione ultima del cls teso")
        ToolTip_cls_teso.SetToolTip(Label_ect01, "Deformazione del cls in corrispondenza della resistenza di picco")
        ToolTip_cls_teso.SetToolTip(Label_ectu1, "Deformazione ultima")

        ToolTip_acciaio.ToolTipTitle = "Acciaio"
        ToolTip_acciaio.SetToolTip(Label_fyk1, "Tensione di Snervamento caratteristica")
        ToolTip_acciaio.SetToolTip(Label_fy1, "Tensione di Snervamento  di progetto")
        ToolTip_acciaio.SetToolTip(Label_Es1, "Modulo Elastico")
        ToolTip_acciaio.SetToolTip(Label_snellezza1, "Snellezza, uguale al rapporto L/D" & vbCrLf & "dove con L si indica il passo delle staffe" & vbCrLf & "e D il diametro della barra più piccola" & vbCrLf & "soggetta a compressione")
        ToolTip_acciaio.SetToolTip(Label_scr1, "Tensione critica")
        ToolTip_acciaio.SetToolTip(Label_eyd1, "Deformazione di snervamento delle barre")
        ToolTip_acciaio.SetToolTip(Label_euk1, "Deformazione ultima caratteristica")
        ToolTip_acciaio.SetToolTip(Label_eud1, "Deformazione ultima di progetto")

        ToolTip_sollecitazioni.ToolTipTitle = "Sollecitazioni Agenti"
        ToolTip_sollecitazioni.SetToolTip(Label_Nsd1, "Sforzo Assiale agente")
        ToolTip_sollecitazioni.SetToolTip(Label_Nu1, "Massimo Sforzo Assiale Applicabile")

        ToolTip_geometria.ToolTipTitle = "Geometria"
        ToolTip_geometria.SetToolTip(Label_polo1, "Punto rispetto cui viene valutato il Momento flettente" & vbCrLf & "Distanza valutata dal lembro inferiore")

        ' The warning is shown for fck above 90 MPa, where eco and ecu must be typed in by hand.
        Label_Err_LC.Text = "Per fck maggiori di 90 MPa" & vbCrLf & "è necessario inserire" & vbCrLf & "manualmente" & vbCrLf & "i parametri eco ed ecu"

        'Traduzione se finestre aperte
        If AboutBox.Visible = True Then
            AboutBox.traduzione()
        End If

        ' For the guide, calling traduzione is not enough to update what is already shown, so the
        ' user is told to close and reopen it.
        If Guida.Visible = True Then
            Guida.traduzione()
            MsgBox("Chiudi e riapri la guida per ottenere la traduzione in italiano")
        End If

        If Tool_Armatura.Visible = True Then
            Tool_Armatura.traduzione()
        End If

        If Tool_CPdS.Visible = True Then
            Tool_CPdS.traduzione()
        End If

        If Tool_Snellezza.Visible = True Then
            Tool_Snellezza.traduzione()
        End If

        If Elasto_Softening.Visible = True Then
            Elasto_Softening.traduzione()
        End If

        If View_Point_MX.Visible = True Then
            View_Point_MX.traduzione()
        End If

        If View_Point_MN.Visible = True Then
            View_Point_MN.traduzione()
        End If

        If Tool_Ecls.Visible = True Then
            Tool_Ecls.traduzione()
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the Italian handler step for step with English text and trad = 0, including the same
    ''' label moves and the same helper-form refresh at the end.
    ''' </summary>
    Private Sub MenuItem_lingua_english_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_lingua_english.Click
        MenuItem_lingua_italiano.Checked = False
        MenuItem_lingua_english.Checked = True
        trad = 0
        If file_path = Nothing Then
            ' As in the Italian handler, the title changes only when no file path is held.
            Me.Text = "RC_ABC - Untitled.dmx"
        End If
        MenuItem_file_nuovo.Text = "&New"
        MenuItem_file_apri.Text = "&Open"
        MenuItem_file_salva.Text = "&Save"
        MenuItem_file_salvacon.Text = "Save As"
        MenuItem_file_esci.Text = "&Exit"
        MenuItem_tool_aree.Text = "Reinforcment Bar Area"
        MenuItem_tool_CPdS.Text = "Partial Safety Factors"
        MenuItem_tool_Ecls.Text = "Concrete Young Module"
        MenuItem_tool_snellezza.Text = "Slenderness λ"
        MenuItem_pinter_guida.Text = "&Guide"
        MenuItem_pinter_info.Text = "&Information"
        MenuItem_lingua.Text = "&Language"
        MenuItem_SepNum.Text = "Numerical &Separators"
        MenuItem_SepNum_classico.Text = "Decimal ',' - Thousand '.'"
        MenuItem_SepNum_secondario.Text = "Decimal '.' - Thousand ','"
        geometria1.Text = "Geometry"
        TabPage_rettangolare.Text = "Rectangular Section"
        Label_R_b3.Text = "[Base]"
        Label_R_H3.Text = "[Height]"
        Label_R_cs3.Text = "[Concrete cover top]"
        Label_R_ci3.Text = "[Concrete cover bottom]"
        Label_R_Asl3.Text = "[Reinf. bar upper area]"
        Label_R_Ail3.Text = "[Reinf. bar lower area]"
        Button_R_agg_sez.Text = "Update"
        Button_inverti_armature.Text = "Invert Bars"
        TabPage_T.Text = "T Section"
        Label_T1.Text = "H = total height" & vbCrLf & "       of section" & vbCrLf & "h = slab's height"
        Button_T_agg_sez.Text = "Update"
        materiali1.Text = "Materials"
        GroupBox_calcestruzzo.Text = "Concrete"
        ' The English positions for the two behaviour labels, x 70 and 30 against 50 and 8 in
        ' Italian, pair with the shorter English captions.
        Label_cls_compressione.Location = New Point(70, 31)
        Label_cls_compressione.Text = "Compression behavior"
        Label_cls_trazione.Location = New Point(30, 176)
        Label_cls_trazione.Text = "Tensile behavior"
        Label_cls_teso_reagente.Text = "Concrete in tension"
        RadioButton_si.Text = "yes"
        RadioButton_no.Text = "no"
        GroupBox_acciaio.Text = "Steel"
        Label_tipo_barre.Text = "Bars type:"
        RadioButton_lisce.Location = New Point(368, 76)
        RadioButton_lisce.Text = "smooth"
        RadioButton_nervate.Text = "deformed"
        RadioButton_nervate.Location = New Point(430, 76)
        sollecitazioni1.Text = "Load"
        Label_polo1.Text = "Ref M"
        Button_mx.Text = "M-X Diagram"
        GroupBox_discretizzazione_mx.Text = "Diagram Discretization"
        ' The English captions break with vbCrLf into two lines, so the labels start 7 pixels
        ' higher than the single-line Italian ones.
        Label_p_elastici.Location = New Point(40, 23)
        Label_p_elastici.Text = "Number of Points" & vbCrLf & "between εpso and εco"
        Label_p_plastici.Location = New Point(250, 23)
        Label_p_plastici.Text = "Number of Points" & vbCrLf & "between εco and εpsm"
        Button_disegna_diagramma_mx.Text = "Draw M-X Diagram"
        Button_salva_diagramma_mx.Text = "Save Diagram Image"
        GroupBox_p_caratteristici_mx.Text = "Characteristic Points"
        GroupBox_p_mx.Text = "Points"
        Button_view_mx.Text = "View Points"
        Button_esporta_punti_mx_xls.Text = "Export Points: Excel"
        Button_esporta_punti_mx_txt.Text = "Export Points: txt"
        Button_mn.Text = "P-M Diagram"
        GroupBox_discretizzazione_mn.Text = "Diagram Discretization"
        Label_p_dominio.Text = "Number of Points"
        Button_disegna_diagramma_mn.Text = "Draw P-M Diagram"
        Button_salva_diagramma_mn.Text = "Save Diagram Image"
        GroupBox_p_sollecitante_mn.Text = "User Defined Point"
        Button_visualizza_mn.Text = "View"
        GroupBox_p_mn.Text = "Points"
        Button_view_mn.Text = "View Points"
        Button_esporta_punti_mn_xls.Text = "Export Points: Excel"
        Button_esporta_punti_mn_txt.Text = "Export Points: txt"
        Nota_Bene.Location = New Point(630, 6)
        Nota_Bene.Text = "[N.B.: Drag your mouse on the names of the parameters in order to receive information]"
        'ToolTip
        ToolTip_cls_compresso.ToolTipTitle = "Concrete in Compression"
        ToolTip_cls_compresso.SetToolTip(Label_fck1, "Characteristic Strength")
        ToolTip_cls_compresso.SetToolTip(Label_fcd1, "Design Strength")
        ToolTip_cls_compresso.SetToolTip(Label_k1, "Confinement effect:" & vbCrLf & "k > 1   ->   Elasto-Hardening Behavior" & vbCrLf & "k = 1   ->   Elasto-Plastic Behavior " & vbCrLf & "k < 1   ->   Elasto-Softening Behavior")
        ToolTip_cls_compresso.SetToolTip(Label_Ec1, "Young Modulus")
        ToolTip_cls_compresso.SetToolTip(Label_ec0, "Peak concrete strain (at peak stress)")
        ToolTip_cls_compresso.SetToolTip(Label_ecu, "Ultimate strain")
        ToolTip_cls_compresso.SetToolTip(Label_eps0, "Minimum compressive strain in cross section")
        ToolTip_cls_compresso.SetToolTip(Label_epsm, "Maximum compressive strain in cross section")

        ToolTip_cls_teso.ToolTipTitle = "Concrete in Tension"
        ToolTip_cls_teso.SetToolTip(Label_dmax1, "Maximum aggragate size, to evaluate α parameter")
        ToolTip_cls_teso.SetToolTip(Label_fctd1, "Design Strength")
        ToolTip_cls_teso.SetToolTip(Label_alfa1, "Fracture Energy parameter to evaluate ultimate concrete strain in tension")
        ToolTip_cls_teso.SetToolTip(Label_ect01, "Peak concrete strain (at peak stress)")
        ToolTip_cls_teso.SetToolTip(Label_ectu1, "Ultimate strain")

        ToolTip_acciaio.ToolTipTitle = "Steel"
        ToolTip_acciaio.SetToolTip(Label_fyk1, "Characteristic yielding Strength")
        ToolTip_acciaio.SetToolTip(Label_fy1, "Design yielding Strength")
        ToolTip_acciaio.SetToolTip(Label_Es1, "Young Modulus")
        ToolTip_acciaio.SetToolTip(Label_snellezza1, "Slenderness, equal to L/D ratio" & vbCrLf & "and L is the stirrup spacing" & vbCrLf & " D is the smallest diameter of longitudinal bar" & vbCrLf & "in compression")
        ToolTip_acciaio.SetToolTip(Label_scr1, "Critical stress")
        ToolTip_acciaio.SetToolTip(Label_eyd1, "Yielding strain")
        ToolTip_acciaio.SetToolTip(Label_euk1, "Charateristic ultimate strain")
        ToolTip_acciaio.SetToolTip(Label_eud1, "Design ultimate strain")

        ToolTip_sollecitazioni.ToolTipTitle = "Loads"
        ToolTip_sollecitazioni.SetToolTip(Label_Nsd1, "Axial load, applied")
        ToolTip_sollecitazioni.SetToolTip(Label_Nu1, "Axial load, capacity")

        ToolTip_geometria.ToolTipTitle = "Geometry"
        ToolTip_geometria.SetToolTip(Label_polo1, "Reference point to evaluate bending moment" & vbCrLf & "Distance from bottom side")

        Label_Err_LC.Text = "For fck more then 90 MPa" & vbCrLf & "you must enter the parameters" & vbCrLf & "eco and ecu manually"

        'Traduzione se finestre aperte
        If AboutBox.Visible = True Then
            AboutBox.traduzione()
        End If

        ' The guide again needs closing and reopening before the new language shows, as the
        ' message explains.
        If Guida.Visible = True Then
            Guida.traduzione()
            MsgBox("Close and open the guide for italian's traslation")
        End If

        If Tool_Armatura.Visible = True Then
            Tool_Armatura.traduzione()
        End If

        If Tool_CPdS.Visible = True Then
            Tool_CPdS.traduzione()
        End If

        If Tool_Snellezza.Visible = True Then
            Tool_Snellezza.traduzione()
        End If

        If Elasto_Softening.Visible = True Then
            Elasto_Softening.traduzione()
        End If

        If View_Point_MX.Visible = True Then
            View_Point_MX.traduzione()
        End If

        If View_Point_MN.Visible = True Then
            View_Point_MN.traduzione()
        End If

        If Tool_Ecls.Visible = True Then
            Tool_Ecls.traduzione()
        End If

    End Sub

    'Gestione Separatori Numeri
    Private Sub MenuItem_SepNum_classico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_SepNum_classico.Click
        ' sepnum = 1 stands for comma decimals with dot thousands, and 0 for dot decimals with
        ' comma thousands. Only the flag and the check marks change; existing text in the boxes is
        ' not converted.
        MenuItem_SepNum_classico.Checked = True
        MenuItem_SepNum_secondario.Checked = False
        sepnum = 1
    End Sub

    ''' <summary>
    ''' With sepnum = 0, the KeyDown handlers below leave the keypad decimal key alone, so the
    ''' keyboard layout decides which character is typed.
    ''' </summary>
    Private Sub MenuItem_SepNum_secondario_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_SepNum_secondario.Click
        MenuItem_SepNum_classico.Checked = False
        MenuItem_SepNum_secondario.Checked = True
        sepnum = 0
    End Sub

    Private Sub Solutore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Startup assumes the rectangular section: one flag set to 1 and the other two to 0, the
        ' same pattern the tab-enter handlers write.
        sez_rettangolare = 1
        sez_T = 0
        sez_circolare = 0
        ins_arm = False
        ins_arm_type = False

        ' The three override check boxes start unchecked at every launch.
        CheckBox_epsm.Checked = False
        CheckBox_ec0.Checked = False
        CheckBox_ecu.Checked = False

        ' Startup always uses comma decimals, whatever the menu shows. The default strings below,
        ' such as "0,0750", are written in that format.
        sepnum = 1 'Separatori numerici italiani: [Decimali ','] [Migliaia '.']

        'Valori di default - Discretizzazione
        TextBox_pe.Text = "200"
        TextBox_pp.Text = "200"
        TextBox_p.Text = "200"

        'Valori di default - Materiali
        TextBox_dmax.Text = "24"
        ' The ultimate strain default uses a comma decimal to match sepnum = 1. The two tensile
        ' strain boxes start empty.
        TextBox_euk.Text = "0,0750"
        TextBox_ect0.Text = ""
        TextBox_ectu.Text = ""

        'Valori di default - Coefficienti
        gmc = 1.5
        alfac = 0.85
        alfat = 0.7
        gmt = 1.5
        gms = 1.15
        TextBox_alfa.Text = ""

        ' The language is set to Italian before the command-line check. A file opened at launch is
        ' therefore processed with trad = 1.
        trad = 1 'Italiano
        ' Command() returns the raw command line, for example when a .dmx file is double-clicked.
        ' The whole string is taken as one path.
        If Command() <> "" Then 'consenti di aprire il file passato da riga di comando (es. doppio click sul file)
            ' Chr(34) is the double-quote character. Removing it turns a quoted path such as "my
            ' file.dmx", quoted because of the space, into a path that can be opened.
            file_path = Replace(Command(), Chr(34), "") 'Elimino eventuali ""
            ' open_file works from file_path, which has just been set.
            open_file()
        Else
            ' With no file given, the window shows the untitled name in the current language.
            If trad = 1 Then
                Me.Text = "RC_ABC - SenzaTitolo.dmx"
            Else
                Me.Text = "RC_ABC - Untitled.dmx"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entering the tab marks the section as rectangular. The three flags are always written
    ''' together so that only one is 1.
    ''' </summary>
    Private Sub TabPage_rettangolare_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage_rettangolare.Enter
        sez_rettangolare = 1
        sez_T = 0
        sez_circolare = 0

        ' With the pole box unticked the pole moves to this section's mid-height; this also reads the parameters.
        CheckBox_polo_CheckedChanged(CheckBox_polo, EventArgs.Empty)

        ' Zeroing happens after the pole refresh, so that call still sees the fields as they were
        ' before. Both tab handlers zero the same fields, rectangular and T-section alike,
        ' whichever tab is entered.
        b = 0
        H = 0
        hu = 0
        cs = 0
        ci = 0

        Bg = 0
        Bp = 0
        Hg = 0
        Hp = 0

        Asl = 0
        Ail = 0
    End Sub

    ''' <summary>
    ''' Mirror of the rectangular handler for the T section: same flag pattern, same pole refresh
    ''' first, then the same fields zeroed.
    ''' </summary>
    Private Sub TabPage_T_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage_T.Enter
        sez_rettangolare = 0
        sez_T = 1
        sez_circolare = 0
        CheckBox_polo_CheckedChanged(CheckBox_polo, EventArgs.Empty)

        b = 0
        H = 0
        hu = 0
        cs = 0
        ci = 0

        Bg = 0
        Bp = 0
        Hg = 0
        Hp = 0

        Asl = 0
        Ail = 0
    End Sub

    ''' <summary>
    ''' The upper and lower reinforcement links on both section tabs all open the same bar-area
    ''' tool.
    ''' </summary>
    Private Sub Label_R_Asl1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_R_Asl1.LinkClicked
        Tool_Armatura.Show()
    End Sub

    Private Sub LinkLabel_T_Asl1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_T_Asl1.LinkClicked
        Tool_Armatura.Show()
    End Sub

    Private Sub Label_R_Ail1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_R_Ail1.LinkClicked
        Tool_Armatura.Show()
    End Sub

    Private Sub LinkLabel_T_Ail1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_T_Ail1.LinkClicked
        Tool_Armatura.Show()
    End Sub

    ''' <summary>
    ''' The three design-strength links, for concrete in compression, concrete in tension and steel,
    ''' all open the same partial-safety-factor tool.
    ''' </summary>
    Private Sub fcd1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_fcd1.LinkClicked
        Tool_CPdS.Show()
    End Sub

    ''' <summary>
    ''' The elasto-softening window opens from a button, not a link label.
    ''' </summary>
    Private Sub Button_approccio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_approccio.Click
        Elasto_Softening.Show()
    End Sub

    Private Sub fctd1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_fctd1.LinkClicked
        Tool_CPdS.Show()
    End Sub

    ''' <summary>
    ''' The concrete modulus link opens the modulus tool, which the menu item also names.
    ''' </summary>
    Private Sub Ec1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_Ec1.LinkClicked
        Tool_Ecls.Show()
    End Sub

    Private Sub fy1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_fy1.LinkClicked
        Tool_CPdS.Show()
    End Sub

    ''' <summary>
    ''' The slenderness link opens the slenderness tool described by this label's tooltip.
    ''' </summary>
    Private Sub snellezza1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_snellezza1.LinkClicked
        Tool_Snellezza.Show()
    End Sub

    'Gestione Separatori numerici in input_dati
    Private Sub TextBox_R_b_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_R_b.KeyDown
        ' Keys.Decimal is the numeric keypad's decimal key. In comma mode the key press is
        ' suppressed and a comma is added instead. AppendText writes at the end of the text, not
        ' at the caret: with the caret between the digits of "12", the result is "12,".
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_R_b.AppendText(",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the height box: a comma only in comma mode; in dot mode the key passes through
    ''' unchanged.
    ''' </summary>
    Private Sub TextBox_R_H_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_R_H.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_R_H.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_R_cs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_R_cs.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_R_cs.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_R_ci_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_R_ci.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_R_ci.AppendText(",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The reinforcement-area boxes follow the same pattern. Each box has its own handler because
    ''' each one appends to its own TextBox.
    ''' </summary>
    Private Sub TextBox_R_Asl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_R_Asl.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_R_Asl.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_R_Ail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_R_Ail.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_R_Ail.AppendText(",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The T-section boxes repeat the rectangular handlers one for one, each writing into its own
    ''' control.
    ''' </summary>
    Private Sub TextBox_T_Bg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_T_Bg.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_T_Bg.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_T_Bp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_T_Bp.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_T_Bp.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_T_Hg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_T_Hg.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_T_Hg.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_T_Hp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_T_Hp.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_T_Hp.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_T_cs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_T_cs.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_T_cs.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_T_ci_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_T_ci.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_T_ci.AppendText(",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Upper and lower reinforcement areas on the T tab, same comma substitution.
    ''' </summary>
    Private Sub TextBox_T_Asl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_T_Asl.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_T_Asl.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_T_Ail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_T_Ail.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_T_Ail.AppendText(",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Concrete strength box, same rule. A box with no KeyDown handler like this one keeps the raw
    ''' keypad character even in comma mode.
    ''' </summary>
    Private Sub TextBox_fck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_fck.KeyDown
        If sepnum = 1 Then  '1) Italiano
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True 'Blocca un carattere da passare alla textbox
                TextBox_fck.AppendText(",")
            End If
        End If
    End Sub

End Class
