Imports System.IO

Public Class ToolsTests
    <Fact>
    Sub Bar_areas_from_counts_and_percentage_are_inserted_into_the_main_window()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   ' The menu item shows the bar-area tool as the default Tool_Armatura instance.
                   s.MenuItem_tool_aree.PerformClick()
                   Dim t = Forms.Tool_Armatura
                   Assert.True(t.Visible)
                   t.TextBox_q1.Text = "4"
                   t.TextBox_t1.Text = "16"
                   t.TextBox_q2.Text = "2"
                   t.TextBox_t2.Text = "12"
                   ' 4 bars of 16 give 4·π·8² = 804,248. Adding 2 bars of 12, 2·π·6² = 226,195,
                   ' gives 1.030,442.
                   Assert.Equal("804,248", t.TextBox_a1.Text)
                   Assert.Equal("1.030,442", t.TextBox_atot.Text)
                   ' Inserts the total as the upper bar area, and Solutore.Asl takes the same
                   ' value.
                   t.Button_Asl1.PerformClick()
                   Assert.Equal("1.030,442", s.TextBox_R_Asl.Text)
                   Assert.Equal(1030.442, s.Asl, 3)
                   t.TextBox_percentuale.Text = "1"
                   ' 1 % of the 300·500 section is 1.500.
                   Assert.Equal("1.500,000", t.TextBox_a_percentuale.Text)
                   t.Button_Ail2.PerformClick()
                   Assert.Equal("1.500,000", s.TextBox_R_Ail.Text)
                   Assert.Equal(1500, s.Ail, 3)
                   t.Close()
                   s.MenuItem_tool_aree.PerformClick()
                   t = Forms.Tool_Armatura
                   ' After closing and reopening, the percentage and its area are still shown.
                   Assert.Equal({"1", "1.500,000"}, {t.TextBox_percentuale.Text, t.TextBox_a_percentuale.Text})
               End Sub)
    End Sub

    <Fact>
    Sub Bar_layout_grid_and_bar_boxes_follow_the_counts()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   s.MenuItem_tool_aree.PerformClick()
                   Dim t = Forms.Tool_Armatura
                   t.TextBox_n_barre.Text = "3"
                   ' The layout table grows and shrinks with the bar count, one row per bar.
                   Assert.Equal(3, t.armature.Tables("Armature").Rows.Count)
                   t.TextBox_n_barre.Text = "2"
                   Assert.Equal(2, t.armature.Tables("Armature").Rows.Count)
                   ' Switches the number separator from the main menu while the tool stays open.
                   ' The edited grid cell must then accept '.'.
                   s.MenuItem_SepNum_secondario.PerformClick()
                   Dim g = t.DataGridView_armature
                   g.CurrentCell = g(1, 0)
                   g.BeginEdit(True)
                   Dim key As New KeyPressEventArgs("."c)
                   ' Types '.' into the cell at column 1, row 0, through its editing control. The
                   ' key must come through unchanged rather than be dropped or replaced.
                   Ui.Raise(g.EditingControl, "OnKeyPress", key)
                   Assert.Equal("."c, key.KeyChar)
                   g.EndEdit()
                   t.TextBox_sup.Text = "3"
                   ' Raising and then lowering the upper count must leave only the boxes s1 and
                   ' s2, with no s3 left over.
                   t.TextBox_sup.Text = "2"
                   Assert.Equal({"s1", "s2"}, t.Controls.Cast(Of Control).Select(Function(c) c.Name).Where(Function(n) n.StartsWith("s") AndAlso n.Length = 2).OrderBy(Function(n) n))
                   Assert.Empty(Ui.Messages)
                   ' With the width cleared the geometry is incomplete, so changing the lower
                   ' count brings the geometry warning.
                   s.TextBox_R_b.Text = ""
                   t.TextBox_inf.Text = "2"
                   Assert.Equal({"Verifica i dati sulla geometria della sezione"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub Partial_safety_factors_compute_and_insert_design_strengths()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   ' The partial-factors tool opens with fck and the strengths derived from the
                   ' main window.
                   s.MenuItem_tool_CPdS.PerformClick()
                   Dim t = Forms.Tool_CPdS
                   Assert.Equal("25", t.TextBox_fck.Text)
                   Assert.Equal("14,17", t.TextBox_fcd.Text)
                   ' fctm = 0,3·25^(2/3) ≈ 2,56, fctd = 0,7·2,56/1,5 ≈ 1,20 and fyd = 450/1,15 =
                   ' 391,30.
                   Assert.Equal("2,56", t.TextBox_fctm.Text)
                   Assert.Equal("1,20", t.TextBox_fctd.Text)
                   Assert.Equal("391,30", t.TextBox_fyd.Text)
                   t.TextBox_gmc.Text = "1,4"
                   ' Inserts the concrete compression factor, so fcd becomes 0,85·25/1,4 = 15,18.
                   t.Button_cls_c.PerformClick()
                   Assert.Equal(1.4, s.gmc)
                   Assert.Equal("15,18", s.TextBox_fcd.Text)
                   t.TextBox_gms.Text = "1,1"
                   t.Button_acciaio.PerformClick()
                   ' 450/1,1 = 409,09.
                   Assert.Equal("409,09", s.TextBox_fy.Text)
                   t.TextBox_alfat.Text = "1"
                   t.Button_cls_t.PerformClick()
                   Assert.Equal(1.0, s.alfat)
                   ' With alfat 1 this is 2,565/1,5 = 1,710, shown with three decimals.
                   Assert.Equal("1,710", s.TextBox_fctd.Text)
                   t.TextBox_alfat.Text = ""
                   t.Button_cls_t.PerformClick()
                   t.TextBox_gms.Text = ""
                   t.Button_acciaio.PerformClick()
                   ' Inserting empty fields leaves the factors that were set before.
                   Assert.Equal({1.0, 1.1}, {s.alfat, s.gms})
                   t.TextBox_gms.Text = "1,1"
                   t.TextBox_fyk.Text = "x"
                   ' A non-numeric fyk is reported as soon as it is typed.
                   Assert.Equal({"Inserire valori numerici"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub Concrete_modulus_tool_computes_the_moduli()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   s.MenuItem_tool_Ecls.PerformClick()
                   Dim t = Forms.Tool_Ecls
                   Assert.Equal("25", t.TextBox_fck.Text)
                   ' fcm = fck + 8.
                   Assert.Equal("33", t.TextBox_fcm.Text)
                   ' 22000·(33/10)^0,3 ≈ 31.475,81.
                   Assert.Equal("31.475,81", t.TextBox_Entc.Text)
                   ' The first modulus is 2·fcd/ec0 = 2·14,1667/0,002 = 14.166,67.
                   Assert.Equal({"14.166,67", "11.822,25", "12.570,06", "12.092,01"}, {t.TextBox_Emod1.Text, t.TextBox_Emod2.Text, t.TextBox_Emod3.Text, t.TextBox_Emod4.Text})
                   ' Each ratio is the tangent modulus over the matching modulus, for example
                   ' 31.475,81/14.166,67 = 2,22 and 31.475,81/12.092,01 = 2,60.
                   Assert.Equal({"2,22", "2,66", "2,50", "2,60"}, {t.TextBox_E1.Text, t.TextBox_E2.Text, t.TextBox_E3.Text, t.TextBox_E4.Text})
                   t.TextBox_Emod5.Text = "x"
                   t.CheckBox_ec0.Checked = True
                   ' A non-numeric extra modulus and the ec0 tick leave the fourth ratio
                   ' unchanged.
                   Assert.Equal("2,60", t.TextBox_E4.Text)
                   t.Close()
                   s.TextBox_k.Text = "0,85"
                   ' For each softening approach chosen in the Elasto_Softening window, every
                   ' modulus and ratio must stay positive and below 100000.
                   For Each approach In {"A", "B", "C"}
                       s.Button_approccio.PerformClick()
                       ' Controls.Find searches nested containers too, so the button is found
                       ' wherever it sits.
                       Forms.Elasto_Softening.Controls.Find("Button_" & approach, True).OfType(Of Button).Single().PerformClick()
                       s.MenuItem_tool_Ecls.PerformClick()
                       t = Forms.Tool_Ecls
                       Dim moduli = {t.TextBox_Emod2, t.TextBox_Emod3, t.TextBox_Emod4, t.TextBox_E2, t.TextBox_E3, t.TextBox_E4}.Select(Function(b) CDbl(b.Text))
                       Assert.All(moduli, Sub(v) Assert.True(v > 0 AndAlso v < 100000.0, approach & ": " & v))
                       t.Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub Softening_approach_sets_the_approach_and_redraws_the_law()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   s.TextBox_k.Text = "0,8"
                   ' With k below 1 the approach button is enabled and still reads Click.
                   Assert.True(s.Button_approccio.Enabled)
                   Assert.Equal("Click", s.Button_approccio.Text)
                   s.Button_approccio.PerformClick()
                   Dim es = Forms.Elasto_Softening
                   Assert.True(es.Visible)
                   es.Button_B.PerformClick()
                   Assert.Equal("B", s.Button_approccio.Text)
                   Assert.Equal("B", s.Approccio)
                   Dim pts = s.Chart_legami.Series("Series_Punti_A").Points
                   ' Approach B gives 21 points instead of 20. The law holds k·fcd up to a strain
                   ' of 3,5 and then drops to zero at that same strain.
                   Assert.Equal(21, pts.Count)
                   Assert.Equal(3.5, pts(19).XValue, 6)
                   Assert.Equal(0.8 * 14.1667, pts(19).YValues(0), 2)
                   Assert.Equal({3.5, 0}, {pts(20).XValue, pts(20).YValues(0)})
               End Sub)
    End Sub

    <Fact>
    Sub Help_and_about_show_the_shipped_pages_and_release_notes()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   s.MenuItem_pinter_guida.PerformClick()
                   Assert.True(Forms.Guida.Visible)
                   ' The help pages are expected beside the executable in both languages.
                   Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Help_Files", "ITA", "home.html")))
                   Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Help_Files", "ENG", "home.html")))
                   s.MenuItem_pinter_info.PerformClick()
                   Dim about = Forms.AboutBox
                   ' The about box shows the version, and its third link shows the release notes
                   ' as a single message that names that version.
                   Assert.Equal("Version 1.1a", about.Label_Version.Text)
                   Ui.Raise(about.LinkLabel3, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.LinkLabel3.Links(0)))
                   Assert.Single(Ui.Messages)
                   Assert.Contains("1.1a", Ui.Messages(0))
               End Sub)
    End Sub
End Class
