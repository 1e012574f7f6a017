' Windows Forms code for the Solutore form that switches between two input panels, checks that the
' inputs needed for a moment–curvature (M-χ) calculation are filled in, prepares the results table
' and plots it. verify decides which text boxes are required from the section flags
' sez_rettangolare and sez_T, the optional check boxes and the load radio button. It marks each
' empty required box light pink and reports any failure through p. create_database builds the
' "M-X" DataTable in the shared database object only on its first call. drawing_chart binds the
' chart to that table's χ and M columns, so the table must exist before it runs.
Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    '-----------------------CONTROLLO DATI------------------
    Private Sub Button_mx_Click(sender As System.Object, e As System.EventArgs) Handles Button_mx.Click
        ' The mx and mn buttons act as tabs: the active one turns dark gray and its panel is
        ' shown, while the other panel is hidden and its button reset to WhiteSmoke.
        Button_mn.BackColor = Color.WhiteSmoke
        Button_mx.BackColor = Color.DarkGray
        Panel_mx.Visible = True
        Panel_mn.Visible = False
    End Sub
    ''' <summary>
    ''' p is cleared first and then set to 1 by any empty required field, so the caller can read the
    ''' result either from p or from the return value: 0 means every checked box had text. The check
    ''' only tests for an empty string, so whitespace or non-numeric text passes. A box that turns
    ''' pink is never reset to another color here.
    ''' </summary>
    Public Function verify(ByRef p As Integer)
        p = 0
        ' The two section flags are tested independently: if both equal 1, both sets of fields are
        ' required, and if neither does, no section geometry is checked.
        If sez_rettangolare = 1 Then
            'verifico sez. rett.
            If TextBox_R_b.Text = "" Then
                p = 1
                TextBox_R_b.BackColor = Color.LightPink
            End If
            If TextBox_R_H.Text = "" Then
                p = 1
                TextBox_R_H.BackColor = Color.LightPink
            End If
            If TextBox_R_cs.Text = "" Then
                p = 1
                TextBox_R_cs.BackColor = Color.LightPink
            End If
            If TextBox_R_ci.Text = "" Then
                p = 1
                TextBox_R_ci.BackColor = Color.LightPink
            End If
            If TextBox_R_Asl.Text = "" Then
                p = 1
                TextBox_R_Asl.BackColor = Color.LightPink
            End If
            If TextBox_R_Ail.Text = "" Then
                p = 1
                TextBox_R_Ail.BackColor = Color.LightPink
            End If
        End If
        If sez_T = 1 Then
            'verifico sez. a T
            If TextBox_T_Bg.Text = "" Then
                p = 1
                TextBox_T_Bg.BackColor = Color.LightPink
            End If
            If TextBox_T_Bp.Text = "" Then
                p = 1
                TextBox_T_Bp.BackColor = Color.LightPink
            End If
            If TextBox_T_Hg.Text = "" Then
                p = 1
                TextBox_T_Hg.BackColor = Color.LightPink
            End If
            If TextBox_T_Hp.Text = "" Then
                p = 1
                TextBox_T_Hp.BackColor = Color.LightPink
            End If
            If TextBox_T_cs.Text = "" Then
                p = 1
                TextBox_T_cs.BackColor = Color.LightPink
            End If
            If TextBox_T_ci.Text = "" Then
                p = 1
                TextBox_T_ci.BackColor = Color.LightPink
            End If
            If TextBox_T_Asl.Text = "" Then
                p = 1
                TextBox_T_Asl.BackColor = Color.LightPink
            End If
            If TextBox_T_Ail.Text = "" Then
                p = 1
                TextBox_T_Ail.BackColor = Color.LightPink
            End If
        End If
        'verifico materiali condivisi
        If TextBox_fck.Text = "" Then
            p = 1
            TextBox_fck.BackColor = Color.LightPink
        End If
        If TextBox_k.Text = "" Then
            p = 1
            TextBox_k.BackColor = Color.LightPink
        End If
        ' Each optional concrete parameter is required only while its check box is ticked, so a
        ' ticked box with an empty field fails, while an unticked one is ignored.
        If CheckBox_ec0.Checked Then
            If TextBox_ec0.Text = "" Then
                p = 1
                TextBox_ec0.BackColor = Color.LightPink
            End If
        End If
        If CheckBox_ecu.Checked Then
            If TextBox_ecu.Text = "" Then
                p = 1
                TextBox_ecu.BackColor = Color.LightPink
            End If
        End If
        If CheckBox_epsm.Checked Then
            If TextBox_epsm.Text = "" Then
                p = 1
                TextBox_epsm.BackColor = Color.LightPink
            End If
        End If
        If CheckBox_polo.Checked Then
            If TextBox_polo.Text = "" Then
                p = 1
                TextBox_polo.BackColor = Color.LightPink
            End If
        End If
        'controllo materiali acciaio
        If TextBox_dmax.Text = "" Then
            p = 1
            TextBox_dmax.BackColor = Color.LightPink
        End If
        If TextBox_fyk.Text = "" Then
            p = 1
            TextBox_fyk.BackColor = Color.LightPink
        End If
        If TextBox_Es.Text = "" Then
            p = 1
            TextBox_Es.BackColor = Color.LightPink
        End If
        If TextBox_euk.Text = "" Then
            p = 1
            TextBox_euk.BackColor = Color.LightPink
        End If
        'controllo snellezza e sollecitazioni
        If TextBox_snellezza.Text = "" Then
            p = 1
            TextBox_snellezza.BackColor = Color.LightPink
        End If
        ' The axial load is given in one of two ways: the load ratio when its radio button is
        ' checked, otherwise the design force Nsd. Only the active one is required.
        If RadioButton_loadratio.Checked = True Then
            If TextBox_load_ratio.Text = "" Then
                p = 1
                TextBox_load_ratio.BackColor = Color.LightPink
            End If
        Else
            If TextBox_Nsd.Text = "" Then
                p = 1
                TextBox_Nsd.BackColor = Color.LightPink
            End If
        End If
        'controllo pe e pp
        If TextBox_pe.Text = "" Then
            p = 1
            TextBox_pe.BackColor = Color.LightPink
        End If
        If TextBox_pp.Text = "" Then
            p = 1
            TextBox_pp.BackColor = Color.LightPink
        End If
        Return p
    End Function

    Public Sub create_database()
        ' utilizzo guards the one-time build of the table. Adding a table whose name already
        ' exists in the DataSet throws, so later calls skip the whole block and leave the existing
        ' columns as they are.
        If utilizzo = False Then
            'CREO DATABASE PER MEMORIZZARE I RISULTATI
            database.Tables.Add("M-X")
            ' "id" is added without a type and so holds strings, while every other column is
            ' Double.
            database.Tables("M-X").Columns.Add("id")
            database.Tables("M-X").Columns.Add("εc", GetType(Double))
            database.Tables("M-X").Columns.Add("εb", GetType(Double))
            database.Tables("M-X").Columns.Add("εbt", GetType(Double))
            database.Tables("M-X").Columns.Add("εct", GetType(Double))
            database.Tables("M-X").Columns.Add("εsl", GetType(Double))
            database.Tables("M-X").Columns.Add("εil", GetType(Double))
            database.Tables("M-X").Columns.Add("σc", GetType(Double))
            database.Tables("M-X").Columns.Add("σct", GetType(Double))
            database.Tables("M-X").Columns.Add("σsl", GetType(Double))
            database.Tables("M-X").Columns.Add("σil", GetType(Double))
            database.Tables("M-X").Columns.Add("ψc", GetType(Double))
            database.Tables("M-X").Columns.Add("ψc_S", GetType(Double))
            database.Tables("M-X").Columns.Add("ψc_I", GetType(Double))
            database.Tables("M-X").Columns.Add("λc", GetType(Double))
            database.Tables("M-X").Columns.Add("λc_S", GetType(Double))
            database.Tables("M-X").Columns.Add("λc_I", GetType(Double))
            database.Tables("M-X").Columns.Add("ψt", GetType(Double))
            database.Tables("M-X").Columns.Add("ψt_S", GetType(Double))
            database.Tables("M-X").Columns.Add("ψt_I", GetType(Double))
            database.Tables("M-X").Columns.Add("λt", GetType(Double))
            database.Tables("M-X").Columns.Add("λt_S", GetType(Double))
            database.Tables("M-X").Columns.Add("λt_I", GetType(Double))
            database.Tables("M-X").Columns.Add("x", GetType(Double))
            database.Tables("M-X").Columns.Add("χ", GetType(Double))
            database.Tables("M-X").Columns.Add("M", GetType(Double))
            database.Tables("M-X").Columns.Add("Cc", GetType(Double))
            database.Tables("M-X").Columns.Add("Cc_S", GetType(Double))
            database.Tables("M-X").Columns.Add("Cc_I", GetType(Double))
            database.Tables("M-X").Columns.Add("b_Cc", GetType(Double))
            database.Tables("M-X").Columns.Add("b_Cc_S", GetType(Double))
            database.Tables("M-X").Columns.Add("b_Cc_I", GetType(Double))
            database.Tables("M-X").Columns.Add("Ss", GetType(Double))
            database.Tables("M-X").Columns.Add("b_Ss", GetType(Double))
            database.Tables("M-X").Columns.Add("Si", GetType(Double))
            database.Tables("M-X").Columns.Add("b_Si", GetType(Double))
            database.Tables("M-X").Columns.Add("Ct", GetType(Double))
            database.Tables("M-X").Columns.Add("Ct_S", GetType(Double))
            database.Tables("M-X").Columns.Add("Ct_I", GetType(Double))
            database.Tables("M-X").Columns.Add("b_Ct", GetType(Double))
            database.Tables("M-X").Columns.Add("b_Ct_S", GetType(Double))
            database.Tables("M-X").Columns.Add("b_Ct_I", GetType(Double))
            database.Tables("M-X").Columns.Add("Nint", GetType(Double))
            ' Nint-Nsd gives each row a column to hold the gap between internal and applied axial
            ' force.
            database.Tables("M-X").Columns.Add("Nint-Nsd", GetType(Double))
        End If
        utilizzo = True
    End Sub
    ''' <summary>
    ''' The parameters have no declared type, so they are Object, and the comparisons below are
    ''' resolved at run time. The Mcr and My markers are kept within the χ and M limits passed in.
    ''' </summary>
    Public Sub drawing_chart(ByVal chi_Mmax, ByVal M_Mmax, ByVal chi_chimax, ByVal M_Mcr, ByVal chi_Mcr, ByVal M_My, ByVal chi_My, ByVal M_chimin, ByVal chi_chimin, ByVal M_Mmin, ByVal chi_Mmin)
        'DISEGNO DIAGRAMMI ITERAZIONE I
        Chart_M_X.ChartAreas("Chart_Area").Visible = True
        Chart_M_X.DataSource = database.Tables("M-X")
        ' Convert.ToString on the DataColumn yields the column name, so the point series plots
        ' curvature χ on X and moment M on Y.
        Chart_M_X.Series("Series_Punti").XValueMember = Convert.ToString(database.Tables("M-X").Columns("χ"))
        Chart_M_X.Series("Series_Punti").YValueMembers = Convert.ToString(database.Tables("M-X").Columns("M"))
        'adjusting charts limit(20% margin in x-y direction)
        Chart_M_X.ChartAreas("Chart_Area").AxisX.Maximum = chi_chimax + 0.2 * chi_chimax
        Chart_M_X.ChartAreas("Chart_Area").AxisY.Maximum = M_Mmax + 0.2 * M_Mmax
        Chart_M_X.ChartAreas("Chart_Area").AxisX.Interval = chi_chimax / 5
        ' Each marker series is cleared before its point is added, so redrawing shows one marker
        ' per series instead of piling up old ones. The Mmax marker is always drawn.
        Chart_M_X.Series("Series_Mmax").Points.Clear()
        Chart_M_X.Series("Series_Mmax").Points.AddXY(chi_Mmax, M_Mmax)
        Chart_M_X.Series("Series_Mcr").Points.Clear()
        ' The cracking point is drawn only if it lies strictly inside both ranges. A value equal
        ' to a bound is left out, for example chi_Mcr = 0 with chi_chimin = 0.
        If chi_Mcr < chi_chimax And chi_Mcr > chi_chimin And M_Mcr < M_Mmax And M_Mcr > M_Mmin Then
            Chart_M_X.Series("Series_Mcr").Points.AddXY(chi_Mcr, M_Mcr)
        End If
        Chart_M_X.Series("Series_My").Points.Clear()
        ' The yield point follows the same strict in-range rule as the cracking point. Its series
        ' stays empty when the point falls outside the limits.
        If chi_My < chi_chimax And chi_My > chi_chimin And M_My < M_Mmax And M_My > M_Mmin Then
            Chart_M_X.Series("Series_My").Points.AddXY(chi_My, M_My)
        End If
    End Sub
#Region "Controls"
#End Region
End Class
