''' <summary>
''' Checks the main window's parameter fields, each test starting from a fresh Solutore on the UI
''' thread through Ui.Run. Filling the rectangular example recomputes design strengths, strains,
''' axial capacity, pole and the stress-strain chart. Ticked strain boxes take typed values. A
''' ticked, empty pole keeps its value when a height changes.
''' </summary>
Public Class ParametersTests
    <Fact>
    Sub Typing_the_section_and_materials_computes_the_derived_values()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   ' With the defaults 0,85 and 1,5 this is 0,85·25/1,5 = 14,17. fy is 450/1,15 =
                   ' 391,30, and eyd is 391,30/200000 ≈ 0,0020.
                   Assert.Equal("14,17", s.TextBox_fcd.Text)
                   Assert.Equal("0,0020", s.TextBox_ec0.Text)
                   Assert.Equal("0,0035", s.TextBox_ecu.Text)
                   Assert.Equal("391,30", s.TextBox_fy.Text)
                   Assert.Equal("0,0020", s.TextBox_eyd.Text)
                   ' Agrees with 14,17·300·500 + (402+1005)·391,30 ≈ 2 675 560, shown in thousands
                   ' as 2.676.
                   Assert.Equal("2.676", s.TextBox_Nu.Text)
                   Assert.Equal("0", s.TextBox_Nsd.Text)
                   ' Half the 500 height.
                   Assert.Equal("250,00", s.TextBox_polo.Text)
                   Assert.Equal(20, s.Chart_legami.Series("Series_Punti_A").Points.Count)
                   ' With k at 1 the highest point of the law reaches fcd.
                   Assert.Equal(14.17, s.Chart_legami.Series("Series_Punti_A").Points.Max(Function(p) p.YValues(0)), 2)
               End Sub)
    End Sub

    <Fact>
    Sub Ticked_strains_are_taken_as_typed_when_k_is_empty()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   s.CheckBox_ec0.Checked = True
                   s.TextBox_ec0.Text = "0,002"
                   s.TextBox_fck.Text = "25"
                   s.TextBox_fyk.Text = "450"
                   ' k is left empty here, yet fctd still follows 0,7·0,3·25^(2/3)/1,5 ≈ 1,197.
                   Assert.Equal({"391,30", "1,197"}, {s.TextBox_fy.Text, s.TextBox_fctd.Text})
                   s.CheckBox_ec0.Checked = False
                   s.CheckBox_ecu.Checked = True
                   s.TextBox_ecu.Text = "0,004"
                   Assert.Equal(0.004, s.ecu)
               End Sub)
    End Sub

    <Fact>
    Sub Ticked_pole_left_empty_keeps_the_pole_when_a_height_changes()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   s.CheckBox_polo.Checked = True
                   s.TextBox_polo.Text = ""
                   s.TextBox_R_H.Text = "600"
                   ' The height becomes 600, but the ticked, empty pole stays at the former 250
                   ' instead of following H/2.
                   Assert.Equal(250.0, s.Polo)
                   Ui.FillT(s)
                   s.TextBox_T_Hg.Text = "700"
                   Assert.Equal(250.0, s.Polo)
               End Sub)
    End Sub
End Class
