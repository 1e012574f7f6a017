''' <summary>
''' Results viewer for diagram points. Each checkbox shows or hides grid columns found by column
''' Name, and each "All" box drives its whole group. Labels and tooltips switch between Italian and
''' English.
''' </summary>
Public Class View_Point_MX

    ' -------------------------------------------------VARIABILI---------------------------------------------------------------
    Public sez_rettangolare As Integer 'parametro che controlla se la sezione è rettangolare
    ''' <summary>
    ''' Both section flags are compared with 1 only. Any other value counts as "not this section
    ''' type".
    ''' </summary>
    Public sez_T As Integer 'parametro che controlla se la sezione è a T

    Public sez_circolare As Integer

    ' FUNZIONI------------------------------------------------------------------------------------------------------------------
    Public Sub traduzione() ' sub per la traduzione dell'intera form
        ' The language setting is read at each call. Only the value 1 selects Italian, and any
        ' other value gives English.
        If Solutore.trad = 1 Then

            ' The Italian branch restates the design-time texts, so calling this again after
            ' English was shown brings the Italian labels back.
            Me.Text = "Visualizzatore Punti"
            Label_deformazioni.Text = "Deformazioni" ' traduzione label di TESTO della scheda Info
            Label_tensioni.Text = "Tensioni"
            Label_stress_block.Text = "Stress-Block"
            Label_risultanti.Text = "Risultanti"
            Label_bracci.Text = "Bracci"
            Label_punti_diagramma.Text = "Punti Diagramma"

            'traduzione dei toltip sulla form
            ToolTip_info.SetToolTip(Me.CheckBox_ec, "Deformazione fibra superiore" & Chr(13) & Chr(10) & "della sezione del calcestruzzo") 'toltip sul pullante per la selezione della deformazione del cls
            ' SetToolTip replaces the text already bound to a control, so repeated calls never
            ' stack tooltips.
            ToolTip_info.SetToolTip(Me.CheckBox_ect, "Deformazione fibra inferiore della sezione del calcestruzzo") 'toltip sul pulsante per la selezione della deformazione del cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_eb, "Deformazione fibra inferiore della sezione del cls compresso") ' toltip sul pulsante per la selezione della deformazione del cls compresso
            ToolTip_info.SetToolTip(Me.CheckBox_ebt, "Deformazione fibra superiore della sezione del cls teso") ' toltip sul pulsante per la selezione della deformazione del cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_esl, "Deformazione armatura superiore") ' toltip sul pulsante per la selezione della deformazione dell'armatura superiore
            ToolTip_info.SetToolTip(Me.CheckBox_eil, "Deformazione armatura inferiore") ' toltip sul pulsante per la selezione della deformazione dell'armatura inferiore

            ' Chr(13) & Chr(10) is a CR LF pair that breaks the tooltip over two lines. The
            ' English texts stay on one line.
            ToolTip_info.SetToolTip(Me.CheckBox_sc, "Tensione fibra superiore" & Chr(13) & Chr(10) & "della sezione del cls") 'toltip sul pulsante per la selezione della tensione del cls
            ToolTip_info.SetToolTip(Me.CheckBox_sct, "Tensione fibra inferiore della sezione del calcestruzzo teso") 'toltip sul pulsante per la selezione della tensione del cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_ssl, "Tensione armatura superiore") ' toltip sul pulsante per la selezione della tensione dell'armatura superiore
            ToolTip_info.SetToolTip(Me.CheckBox_sil, "Tensione armatura inferiore") ' toltip sul pulsante per la selezione della tensione dell'armatura inferiore

            ToolTip_info.SetToolTip(Me.CheckBox_cc, "Fattore di Riduzione per cls compresso") 'toltip sul pulsante per la selezione del fattore di riduzione compresso 
            ToolTip_info.SetToolTip(Me.CheckBox_ct, "Fattore di Riduzione per cls teso") 'toltip sul pulsante per la selezione del fattore di riduzione del cls teso    
            ToolTip_info.SetToolTip(Me.CheckBox_lc, "Fattore di Posizione per cls compresso") 'toltip sul pulsante per la selezione del fattore di posizione compresso
            ToolTip_info.SetToolTip(Me.CheckBox_lt, "Fattore di Posizione per cls teso") 'toltip sul pulsante per la selezione del fattore di posizione teso
            ' The neutral axis tooltip is set here with the stress-block group, matching the group
            ' the x box belongs to.
            ToolTip_info.SetToolTip(Me.CheckBox_x, "Profondità dell'Asse Neutro") ' toltip sul pulsante per la selezione della profondità dell'asse neutro

            ToolTip_info.SetToolTip(Me.CheckBox_Rcc, "Risultante Cls Compresso") 'toltip sul pulsante per la selezione della risultante del cls compresso
            ToolTip_info.SetToolTip(Me.CheckBox_Rct, "Risultante Cls Teso") 'toltip sul pulsante per la selezione della risultante del cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_Ss, "Risultante Armatura Superiore") ' toltip sul pulsante per la selezione della risultante dell'armatura superiore
            ToolTip_info.SetToolTip(Me.CheckBox_Si, "Risultante Armatura Inferiore") ' toltip sul pulsante per la selezione della risultante dell'armatura inferiore
            ToolTip_info.SetToolTip(Me.CheckBox_Nint, "Sforzo Assiale Interno") 'toltip sul pulsante per la selezione dello  sforzo assiale interno
            ' This tooltip describes the difference between the internal axial force and the
            ' applied one, as shown in the Nint-Nsd column.
            ToolTip_info.SetToolTip(Me.CheckBox_nint_nsd, "Sforzo Assiale Interno - Sforzo Assiale Sollecitante") 'toltip sul pulsante per la selezione della differenza di sforzo asiale interno e sollecitante 

            ToolTip_info.SetToolTip(Me.CheckBox_bcc, "Braccio Risultante Cls Compresso") 'toltip sul pulsante per la selezione del braccio cls compresso
            ToolTip_info.SetToolTip(Me.CheckBox_bct, "Braccio Risultante Cls Teso") 'toltip sul pulsante per la selezione del braccio cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_bss, "Braccio Risultante Armatura Superiore") ' toltip sul pulsante per la selezione del braccio dell'armatura superiore
            ToolTip_info.SetToolTip(Me.CheckBox_bsi, "Braccio Risultante Armatura Inferiore") ' toltip sul pulsante per la selezione del braccio dell'armatura inferiore

            ToolTip_info.SetToolTip(Me.CheckBox_M, "Momento") 'toltip sul pulsante per la selezione del momento
            ToolTip_info.SetToolTip(Me.CheckBox_chi, "Curvatura") ' toltip sul pulsante per la selezione della curvatura




        Else

            ' Only the window title, group labels and tooltips change with language. The checkbox
            ' captions are symbols and stay the same in both branches.
            Me.Text = "View Points"
            Label_deformazioni.Text = "Strains" ' traduzione label di TESTO della scheda Info
            Label_tensioni.Text = "Stresses"
            ' "Stress-Block" reads the same in both languages, but it is set again so every label
            ' is assigned on each call.
            Label_stress_block.Text = "Stress-Block"
            Label_risultanti.Text = "Resultants"
            Label_bracci.Text = "Lever arms"
            Label_punti_diagramma.Text = "Diagram Points"


            ' The English tooltips are kept in the same order as the Italian ones above, so both
            ' branches can be checked line by line.
            ToolTip_info.SetToolTip(Me.CheckBox_ec, "Strain in top concrete fiber") 'toltip sul pulsante per la selezione della deformazione del cls

            ToolTip_info.SetToolTip(Me.CheckBox_ect, "Strain in bottom concrete fiber") 'toltip sul pulsante per la selezione della deformazione del cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_eb, "Strain in bottom compressed concrete fiber") ' toltip sul pulsante per la selezione della deformazione del cls compresso
            ToolTip_info.SetToolTip(Me.CheckBox_ebt, "Strain in top fiber of concrete in tension") ' toltip sul pulsante per la selezione della deformazione del cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_esl, "Strain in upper reinforcement") ' toltip sul pulsante per la selezione della deformazione dell'armatura superiore
            ToolTip_info.SetToolTip(Me.CheckBox_eil, "Strain in lower reinforcement") ' toltip sul pulsante per la selezione della deformazione dell'armatura inferiore

            ToolTip_info.SetToolTip(Me.CheckBox_sc, "Stress in top concrete fiber") 'toltip sul pulsante per la selezione della tensione del cls
            ToolTip_info.SetToolTip(Me.CheckBox_sct, "Stress in top fiber of concrete in tension") 'toltip sul pulsante per la selezione della tensione del cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_ssl, "Stress in upper reinforcement") ' toltip sul pulsante per la selezione della tensione dell'armatura superiore
            ToolTip_info.SetToolTip(Me.CheckBox_sil, "Stress in lower reinforcement") ' toltip sul pulsante per la selezione della tensione dell'armatura inferiore

            ToolTip_info.SetToolTip(Me.CheckBox_cc, "Reduction factor-concrete in compression") 'toltip sul pulsante per la selezione del fattore di riduzione compresso 
            ToolTip_info.SetToolTip(Me.CheckBox_ct, "Reduction factor-concrete in tension") 'toltip sul pulsante per la selezione del fattore di riduzione del cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_lc, "Center position factor-concrete in compression") 'toltip sul pulsante per la selezione del fattore di posizione compresso
            ToolTip_info.SetToolTip(Me.CheckBox_lt, "Center position factor-concrete in tension") 'toltip sul pulsante per la selezione del fattore di posizione teso
            ToolTip_info.SetToolTip(Me.CheckBox_x, "Neutral axis depth") ' toltip sul pulsante per la selezione della profondità dell'asse neutro

            ToolTip_info.SetToolTip(Me.CheckBox_Rcc, "Compressed concrete resultant force") 'toltip sul pulsante per la selezione della risultante del cls compresso
            ToolTip_info.SetToolTip(Me.CheckBox_Rct, "Concrete in tension resultant force ") 'toltip sul pulsante per la selezione della risultante del cls tsco
            ToolTip_info.SetToolTip(Me.CheckBox_Ss, "Force in upper reinforcement") ' toltip sul pulsante per la selezione della risultante dell'armatura superiore
            ToolTip_info.SetToolTip(Me.CheckBox_Si, "Force in lower reinforcement") ' toltip sul pulsante per la selezione della risultante dell'armatura inferiore
            ToolTip_info.SetToolTip(Me.CheckBox_Nint, "Internal axial load") 'toltip sul pulsante per la selezione dello  sforzo assiale interno
            ToolTip_info.SetToolTip(Me.CheckBox_nint_nsd, "Internal axial load - External axial load") 'toltip sul pulsante per la selezione della differenza di sforzo asiale interno e sollecitante 

            ToolTip_info.SetToolTip(Me.CheckBox_bcc, "Lever arm, concrete in compression") 'toltip sul pulsante per la selezione del braccio cls compresso
            ToolTip_info.SetToolTip(Me.CheckBox_bct, "Lever arm, concrete in tension") 'toltip sul pulsante per la selezione del braccio cls teso
            ToolTip_info.SetToolTip(Me.CheckBox_bss, "Lever arm, upper reinforcement") ' toltip sul pulsante per la selezione del braccio dell'armatura superiore
            ToolTip_info.SetToolTip(Me.CheckBox_bsi, "Lever arm, lower reinforcement") ' toltip sul pulsante per la selezione del braccio dell'armatura inferiore

            ' Each control gets a tooltip in both branches, so no control keeps the text from the
            ' other language after a switch.
            ToolTip_info.SetToolTip(Me.CheckBox_M, "Bending Moment") 'toltip sul pulsante per la selezione del momento
            ToolTip_info.SetToolTip(Me.CheckBox_chi, "Curvature") ' toltip sul pulsante per la selezione della curvatura

        End If

    End Sub

    ''' <summary>
    ''' Runs at form Load. The section flags are copied once here, so a later change in Solutore is
    ''' not seen by the checkbox handlers until the form loads again.
    ''' </summary>
    Private Sub View_Point_MX_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' The rectangular flag must be set before any section-dependent box is toggled, or those
        ' handlers fall through without touching the grid.
        sez_rettangolare = Solutore.sez_rettangolare ' variabile che controlla se la sezione è rettangolare 
        sez_T = Solutore.sez_T 'variabile che controlla se la sezione è a T
        ' Relabels the form on every load, so the texts follow the current language setting rather
        ' than the Italian ones set at design time.
        traduzione()
    End Sub

    ''' <summary>
    ''' Setting a child's Checked raises that child's CheckedChanged only when the value actually
    ''' changes, so column visibility is always updated through the child handlers. Clearing this
    ''' box clears every strain box, including ones the user had ticked one by one. Ticking children
    ''' one by one never updates this box.
    ''' </summary>
    Private Sub CheckBox_all_def_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_all_def.CheckedChanged

        ' Checked is a Boolean, so the ElseIf branch runs whenever the first test fails and acts
        ' as a plain Else. The same holds in every handler below.
        If CheckBox_all_def.Checked = True Then

            CheckBox_ec.Checked = True
            CheckBox_esl.Checked = True
            CheckBox_eil.Checked = True
            CheckBox_ect.Checked = True
            CheckBox_eb.Checked = True
            CheckBox_ebt.Checked = True

        ElseIf CheckBox_all_def.Checked = False Then

            CheckBox_ec.Checked = False
            CheckBox_esl.Checked = False
            CheckBox_eil.Checked = False
            CheckBox_ect.Checked = False
            CheckBox_eb.Checked = False
            CheckBox_ebt.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' Every handler looks columns up by Name, so the grid must already hold a column with exactly
    ''' this key, Greek letter included, before the box is toggled. Columns(name) returns Nothing
    ''' for an unknown key, and setting Visible on it then throws a NullReferenceException.
    ''' </summary>
    Private Sub CheckBox_ec_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_ec.CheckedChanged ' Evento su checkbox, se seleziono deformazione cls

        If CheckBox_ec.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("εc").Visible = True ' visualizzazione della colonna nel datagridview

        ElseIf CheckBox_ec.Checked = False Then

            DataGridView_point.Columns("εc").Visible = False

        End If
    End Sub

    'Deformazioni acciaio

    Private Sub CheckBox_esl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_esl.CheckedChanged ' Evento su checkbox, se seleziono deformazione armatura superiore
        ' The column key is "εsl", not the caption "ε's" shown on the checkbox.
        If CheckBox_esl.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("εsl").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_esl.Checked = False Then

            DataGridView_point.Columns("εsl").Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The column key is "εil", not the caption "εs".
    ''' </summary>
    Private Sub CheckBox_eil_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_eil.CheckedChanged ' Evento su checkbox, se seleziono deformazione armatura inferiore
        If CheckBox_eil.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("εil").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_eil.Checked = False Then

            DataGridView_point.Columns("εil").Visible = False
        End If
    End Sub

    Private Sub CheckBox_ect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_ect.CheckedChanged 'evento sulla selezione della deformazione nel box_ect 'variabile deformazione cls teso
        If CheckBox_ect.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("εct").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_ect.Checked = False Then

            DataGridView_point.Columns("εct").Visible = False
        End If
    End Sub


    Private Sub CheckBox_eb_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_eb.CheckedChanged 'evento sulla selezione della deformazione nel box_eb 'variabile deformazione cls compresso
        If CheckBox_eb.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("εb").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_eb.Checked = False Then

            DataGridView_point.Columns("εb").Visible = False
        End If
    End Sub


    Private Sub CheckBox_ebt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_ebt.CheckedChanged 'evento sulla selezione della deformazione nel box_ebt 'variabile deformazione cls teso
        If CheckBox_ebt.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("εbt").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_ebt.Checked = False Then

            DataGridView_point.Columns("εbt").Visible = False
        End If
    End Sub

    'Tensioni

    Private Sub CheckBox_all_tens_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_all_tens.CheckedChanged

        ' The stress group has four boxes, with no stress counterpart for the εb/εbt strains.
        If CheckBox_all_tens.Checked = True Then

            CheckBox_sc.Checked = True
            CheckBox_ssl.Checked = True
            CheckBox_sil.Checked = True
            CheckBox_sct.Checked = True

        ElseIf CheckBox_all_tens.Checked = False Then

            CheckBox_sc.Checked = False
            CheckBox_ssl.Checked = False
            CheckBox_sil.Checked = False
            CheckBox_sct.Checked = False

        End If

    End Sub

    Private Sub CheckBox_sc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_sc.CheckedChanged ' Evento su checkbox, se seleziono tensione cls
        If CheckBox_sc.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("σc").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_sc.Checked = False Then

            DataGridView_point.Columns("σc").Visible = False
        End If
    End Sub

    'Tensioni acciaio
    Private Sub CheckBox_ssl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_ssl.CheckedChanged ' Evento su checkbox, se seleziono tensione dell'armatura superiore
        ' The column key is "σsl", while the checkbox caption is "σ's".
        If CheckBox_ssl.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("σsl").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_ssl.Checked = False Then

            DataGridView_point.Columns("σsl").Visible = False
        End If
    End Sub

    Private Sub CheckBox_sil_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_sil.CheckedChanged ' Evento su checkbox, se seleziono tensione dell'armatura inferiore
        ' The column key is "σil", while the checkbox caption is "σs".
        If CheckBox_sil.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("σil").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_sil.Checked = False Then

            DataGridView_point.Columns("σil").Visible = False
        End If
    End Sub

    Private Sub CheckBox_sct_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_sct.CheckedChanged 'evento sulla selezione della tensione nel box_sct 'variabile tensione cls teso
        If CheckBox_sct.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("σct").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_sct.Checked = False Then

            DataGridView_point.Columns("σct").Visible = False
        End If
    End Sub

    'Stress-block

    Private Sub CheckBox_all_stress_block_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_all_stress_block.CheckedChanged

        ' The neutral axis depth box belongs to the stress-block group here, so "All" also shows
        ' or hides "x".
        If CheckBox_all_stress_block.Checked = True Then

            CheckBox_cc.Checked = True
            CheckBox_ct.Checked = True
            CheckBox_lc.Checked = True
            CheckBox_lt.Checked = True
            CheckBox_x.Checked = True

        ElseIf CheckBox_all_stress_block.Checked = False Then

            CheckBox_cc.Checked = False
            CheckBox_ct.Checked = False
            CheckBox_lc.Checked = False
            CheckBox_lt.Checked = False
            CheckBox_x.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' This is section dependent. A rectangular section uses one column and a T section uses the
    ''' _S/_I pair. The rectangular test comes first, so if both flags are 1 the rectangular column
    ''' is used. If neither flag is 1 the handler does nothing, and the box state no longer matches
    ''' the grid.
    ''' </summary>
    Private Sub CheckBox_cc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_cc.CheckedChanged ' Evento su checkbox, se seleziono fattore riduzione cls compresso
        If sez_rettangolare = 1 Then

            If CheckBox_cc.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("ψc").Visible = True ' visualizzazione della colonna nel datagridview
            ElseIf CheckBox_cc.Checked = False Then

                DataGridView_point.Columns("ψc").Visible = False
            End If

        ElseIf sez_T = 1 Then

            If CheckBox_cc.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("ψc_S").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("ψc_I").Visible = True ' visualizzazione della colonna nel datagridview

            ElseIf CheckBox_cc.Checked = False Then

                DataGridView_point.Columns("ψc_S").Visible = False
                DataGridView_point.Columns("ψc_I").Visible = False

            End If

        End If


    End Sub

    Private Sub CheckBox_ct_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_ct.CheckedChanged ' Evento su checkbox, se seleziono fattore riduzione cls teso

        If sez_rettangolare = 1 Then

            If CheckBox_ct.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("ψt").Visible = True ' visualizzazione della colonna nel datagridview
            ElseIf CheckBox_ct.Checked = False Then

                DataGridView_point.Columns("ψt").Visible = False
            End If

        ElseIf sez_T = 1 Then

            If CheckBox_ct.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("ψt_S").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("ψt_I").Visible = True ' visualizzazione della colonna nel datagridview

            ElseIf CheckBox_ct.Checked = False Then

                DataGridView_point.Columns("ψt_S").Visible = False
                DataGridView_point.Columns("ψt_I").Visible = False

            End If
        End If

    End Sub

    Private Sub CheckBox_lc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_lc.CheckedChanged ' Evento su checkbox, se seleziono fattore di posizione cls compresso
        If sez_rettangolare = 1 Then

            If CheckBox_lc.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("λc").Visible = True ' visualizzazione della colonna nel datagridview
            ElseIf CheckBox_lc.Checked = False Then

                DataGridView_point.Columns("λc").Visible = False
            End If

        ElseIf sez_T = 1 Then

            If CheckBox_lc.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("λc_S").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("λc_I").Visible = True ' visualizzazione della colonna nel datagridview

            ElseIf CheckBox_lc.Checked = False Then

                DataGridView_point.Columns("λc_S").Visible = False
                DataGridView_point.Columns("λc_I").Visible = False

            End If

        End If

    End Sub

    Private Sub CheckBox_lt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_lt.CheckedChanged ' Evento su checkbox, se seleziono fattore di posizione cls teso
        If sez_rettangolare = 1 Then

            If CheckBox_lt.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("λt").Visible = True ' visualizzazione della colonna nel datagridview
            ElseIf CheckBox_lt.Checked = False Then

                DataGridView_point.Columns("λt").Visible = False
            End If

        ElseIf sez_T = 1 Then

            If CheckBox_lt.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("λt_S").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("λt_I").Visible = True ' visualizzazione della colonna nel datagridview

            ElseIf CheckBox_lt.Checked = False Then

                DataGridView_point.Columns("λt_S").Visible = False
                DataGridView_point.Columns("λt_I").Visible = False

            End If

        End If

    End Sub

    Private Sub CheckBox_x_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_x.CheckedChanged ' Evento su checkbox, se seleziono profondità asse neutro
        If CheckBox_x.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("x").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_x.Checked = False Then

            DataGridView_point.Columns("x").Visible = False
        End If
    End Sub

    Private Sub CheckBox_M_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_M.CheckedChanged ' Evento su checkbox, se seleziono momento
        If CheckBox_M.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("M").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_M.Checked = False Then

            DataGridView_point.Columns("M").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The key is the Greek letter χ itself. The checkbox caption uses a different font, but the
    ''' column lookup only depends on the Name string.
    ''' </summary>
    Private Sub CheckBox_chi_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_chi.CheckedChanged ' Evento su checkbox, se seleziono curvatura
        If CheckBox_chi.Checked = True Then ' Se il Checkbox è selezionato
            DataGridView_point.Columns("χ").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_chi.Checked = False Then

            DataGridView_point.Columns("χ").Visible = False
        End If
    End Sub

    'righe

    Private Sub CheckBox_all_R_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_all_R.CheckedChanged

        ' Besides the four resultants, this group also drives the Nint and Nint-Nsd boxes,
        ' matching their placement under the same heading.
        If CheckBox_all_R.Checked = True Then

            CheckBox_Rcc.Checked = True
            CheckBox_Ss.Checked = True
            CheckBox_Si.Checked = True
            CheckBox_Rct.Checked = True
            CheckBox_Nint.Checked = True
            CheckBox_nint_nsd.Checked = True

        ElseIf CheckBox_all_R.Checked = False Then

            CheckBox_Rcc.Checked = False
            CheckBox_Ss.Checked = False
            CheckBox_Si.Checked = False
            CheckBox_Rct.Checked = False
            CheckBox_Nint.Checked = False
            CheckBox_nint_nsd.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' For a T section the total Cc column is shown together with Cc_S and Cc_I. The reduction and
    ''' position factors and the Cc lever arm instead show only the _S/_I pair there.
    ''' </summary>
    Private Sub CheckBox_Rcc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_Rcc.CheckedChanged ' Evento su checkbox, se seleziono risultante del cls compresso
        If sez_rettangolare = 1 Then

            If CheckBox_Rcc.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("Cc").Visible = True ' visualizzazione della colonna nel datagridview
            ElseIf CheckBox_Rcc.Checked = False Then

                DataGridView_point.Columns("Cc").Visible = False
            End If

        ElseIf sez_T = 1 Then

            If CheckBox_Rcc.Checked = True Then ' Se il Checkbox è selezionato

                ' "Cc" is touched in both branches, so the grid must have it for rectangular and T
                ' sections alike.
                DataGridView_point.Columns("Cc").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("Cc_S").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("Cc_I").Visible = True ' visualizzazione della colonna nel datagridview

            ElseIf CheckBox_Rcc.Checked = False Then

                DataGridView_point.Columns("Cc").Visible = False
                DataGridView_point.Columns("Cc_S").Visible = False
                DataGridView_point.Columns("Cc_I").Visible = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' The column key is "Ss", while the checkbox caption is "S'".
    ''' </summary>
    Private Sub CheckBox_Ss_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_Ss.CheckedChanged ' Evento su checkbox, se seleziono risultante armatura superiore
        If CheckBox_Ss.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("Ss").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_Ss.Checked = False Then

            DataGridView_point.Columns("Ss").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The column key is "Si", while the checkbox caption is "S".
    ''' </summary>
    Private Sub CheckBox_Si_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_Si.CheckedChanged ' Evento su checkbox, se seleziono risultante armatura inferiore
        If CheckBox_Si.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("Si").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_Si.Checked = False Then

            DataGridView_point.Columns("Si").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same layout as Cc. For a T section the total Ct column goes together with Ct_S and Ct_I.
    ''' </summary>
    Private Sub CheckBox_Rct_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_Rct.CheckedChanged ' Evento su checkbox, se seleziono risultante del cls teso
        If sez_rettangolare = 1 Then

            If CheckBox_Rct.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("Ct").Visible = True ' visualizzazione della colonna nel datagridview
            ElseIf CheckBox_Rct.Checked = False Then

                DataGridView_point.Columns("Ct").Visible = False
            End If

        ElseIf sez_T = 1 Then

            If CheckBox_Rct.Checked = True Then ' Se il Checkbox è selezionato

                ' "Ct" is touched in both branches, so the grid must have it for either section
                ' type.
                DataGridView_point.Columns("Ct").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("Ct_S").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("Ct_I").Visible = True ' visualizzazione della colonna nel datagridview

            ElseIf CheckBox_Rct.Checked = False Then

                DataGridView_point.Columns("Ct").Visible = False
                DataGridView_point.Columns("Ct_S").Visible = False
                DataGridView_point.Columns("Ct_I").Visible = False

            End If

        End If

    End Sub

    Private Sub CheckBox_Nint_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_Nint.CheckedChanged ' Evento su checkbox, se seleziono sforzo assiale interno
        If CheckBox_Nint.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("Nint").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_Nint.Checked = False Then

            DataGridView_point.Columns("Nint").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The key contains a hyphen and must match the column Name character for character.
    ''' </summary>
    Private Sub CheckBox_nint_nsd_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_nint_nsd.CheckedChanged 'Evento su checkbox, se seleziono la difefrenza Nint-Nsd
        If CheckBox_nint_nsd.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("Nint-Nsd").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_nint_nsd.Checked = False Then

            DataGridView_point.Columns("Nint-Nsd").Visible = False
        End If
    End Sub

    'bracci

    Private Sub CheckBox_all_b_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_all_b.CheckedChanged

        ' Clearing this box hides all four lever-arm groups at once, whatever their individual
        ' state was.
        If CheckBox_all_b.Checked = True Then

            CheckBox_bcc.Checked = True
            CheckBox_bss.Checked = True
            CheckBox_bsi.Checked = True
            CheckBox_bct.Checked = True

        ElseIf CheckBox_all_b.Checked = False Then

            CheckBox_bcc.Checked = False
            CheckBox_bss.Checked = False
            CheckBox_bsi.Checked = False
            CheckBox_bct.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' For a T section only b_Cc_S and b_Cc_I are toggled. The plain "b_Cc" column is left as it is
    ''' in that case.
    ''' </summary>
    Private Sub CheckBox_bcc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_bcc.CheckedChanged 'Evento su checkbox, se seleziono il braccio del cls compresso
        If sez_rettangolare = 1 Then

            If CheckBox_bcc.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("b_Cc").Visible = True ' visualizzazione della colonna nel datagridview
            ElseIf CheckBox_bcc.Checked = False Then

                DataGridView_point.Columns("b_Cc").Visible = False
            End If

        ElseIf sez_T = 1 Then

            If CheckBox_bcc.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("b_Cc_S").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("b_Cc_I").Visible = True ' visualizzazione della colonna nel datagridview

            ElseIf CheckBox_bcc.Checked = False Then

                DataGridView_point.Columns("b_Cc_S").Visible = False
                DataGridView_point.Columns("b_Cc_I").Visible = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' The steel lever arms do not depend on the section type, so "b_Ss" and "b_Si" are expected in
    ''' every grid.
    ''' </summary>
    Private Sub CheckBox_bss_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_bss.CheckedChanged 'Evento su checkbox, se seleziono il braccio dell'armatura superiore
        If CheckBox_bss.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("b_Ss").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_bss.Checked = False Then

            DataGridView_point.Columns("b_Ss").Visible = False
        End If
    End Sub

    Private Sub CheckBox_bsi_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_bsi.CheckedChanged 'Eventi su checkbox, se seleziono il braccio dell'armatura inferiore
        If CheckBox_bsi.Checked = True Then ' Se il Checkbox è selezionato

            DataGridView_point.Columns("b_Si").Visible = True ' visualizzazione della colonna nel datagridview
        ElseIf CheckBox_bsi.Checked = False Then

            DataGridView_point.Columns("b_Si").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same split as the Cc lever arm. A T section toggles only the _S/_I pair, never "b_Ct".
    ''' </summary>
    Private Sub CheckBox_bct_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_bct.CheckedChanged 'Evento su checkbox, se seleziono il braccio del cls teso
        If sez_rettangolare = 1 Then

            If CheckBox_bct.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("b_Ct").Visible = True ' visualizzazione della colonna nel datagridview
            ElseIf CheckBox_bct.Checked = False Then

                DataGridView_point.Columns("b_Ct").Visible = False

            End If

        ElseIf sez_T = 1 Then

            If CheckBox_bct.Checked = True Then ' Se il Checkbox è selezionato

                DataGridView_point.Columns("b_Ct_S").Visible = True ' visualizzazione della colonna nel datagridview
                DataGridView_point.Columns("b_Ct_I").Visible = True ' visualizzazione della colonna nel datagridview

            ElseIf CheckBox_bct.Checked = False Then

                DataGridView_point.Columns("b_Ct_S").Visible = False
                DataGridView_point.Columns("b_Ct_I").Visible = False

            End If

        End If
    End Sub


End Class
