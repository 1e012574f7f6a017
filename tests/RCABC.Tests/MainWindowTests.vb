
''' <summary>
''' Drives the main window as a user would, through its menu items, buttons, text boxes and tool
''' windows inside Ui.Run, and checks texts, colours, fields and the messages read from Ui.Messages.
''' Each test starts from Ui.Fresh, and most fill a rectangle with Ui.FillRectangle before changing
''' single inputs. Every save or open click is preceded by setting Ui.SaveAs to its path. The
''' project round trip creates its temporary file outside Ui.Run, so after the window is closed
''' Start.Launch can open the same file and report what it restored.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Sub Save_new_and_open_restore_the_project_also_from_the_command_line()
        Dim file = Ui.TempFile(".dmx")
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   ' The second argument "0,2" is the load ratio, which comes back in
                   ' TextBox_load_ratio after reopening.
                   Ui.FillRectangle(s, "0,2")
                   s.TextBox_T_Bg.Text = "600"
                   s.TextBox_T_Hg.Text = "600"
                   s.TextBox_T_Hp.Text = "150"
                   ' k 0,8 with approach C picked in the Elasto_Softening window; after reopening
                   ' Button_approccio reads "C".
                   s.TextBox_k.Text = "0,8"
                   s.Button_approccio.PerformClick()
                   Forms.Elasto_Softening.Button_C.PerformClick()
                   s.RadioButton_no.Checked = True
                   s.RadioButton_lisce.Checked = True
                   s.CheckBox_epsm.Checked = True
                   s.TextBox_epsm.Text = "0,006"
                   s.TextBox_p.Text = "120"
                   ' gmc and snellezza_diametro are set directly as fields, and the round trip
                   ' must carry them too: 1,4 and 16 come back, while New resets gmc to 1,5.
                   s.gmc = 1.4
                   s.snellezza_diametro = 16
                   Ui.SaveAs = file
                   s.MenuItem_file_salvacon.PerformClick()
                   Assert.Equal({"Salvataggio Completato"}, Ui.Messages)
                   ' Saving gives one "Salvataggio Completato" message and puts the full path into
                   ' the title after "RC_ABC - ".
                   Assert.Equal("RC_ABC - " & file, s.Text)

                   s.MenuItem_file_nuovo.PerformClick()
                   Assert.Equal("", s.TextBox_R_b.Text)
                   Assert.Equal("RC_ABC - SenzaTitolo.dmx", s.Text)
                   Assert.Equal(1.5, s.gmc)

                   Ui.SaveAs = file
                   s.MenuItem_file_apri.PerformClick()
                   ' Opening restores geometry, materials, radio buttons and check boxes, keeping
                   ' the comma in decimal text such as 0,8.
                   Assert.Equal({"300", "500", "40", "40", "402", "1005", "600", "150"},
                                {s.TextBox_R_b.Text, s.TextBox_R_H.Text, s.TextBox_R_cs.Text, s.TextBox_R_ci.Text, s.TextBox_R_Asl.Text, s.TextBox_R_Ail.Text, s.TextBox_T_Bg.Text, s.TextBox_T_Hp.Text})
                   Assert.Equal({"25", "0,8", "C", "450", "200000", "5", "0,2", "120", "0,006"},
                                {s.TextBox_fck.Text, s.TextBox_k.Text, s.Button_approccio.Text, s.TextBox_fyk.Text, s.TextBox_Es.Text, s.TextBox_snellezza.Text, s.TextBox_load_ratio.Text, s.TextBox_p.Text, s.TextBox_epsm.Text})
                   Assert.True(s.RadioButton_no.Checked AndAlso s.RadioButton_lisce.Checked AndAlso s.CheckBox_epsm.Checked AndAlso Not s.CheckBox_ec0.Checked)
                   Assert.Equal(1.4, s.gmc)
                   Assert.Equal(16, s.snellezza_diametro)
                   ' the pole is the mid-height of the section in use, and the title keeps the file
                   Assert.Equal(250.0, CDbl(s.TextBox_polo.Text))
                   s.MenuItem_lingua_english.PerformClick()
                   Assert.Equal("RC_ABC - " & file, s.Text)
                   ' Reopening with the T tab selected gives 600 / 2 = 300, half of TextBox_T_Hg.
                   s.TabControl_geometria.SelectedTab = s.TabPage_T
                   Ui.SaveAs = file
                   s.MenuItem_file_apri.PerformClick()
                   Assert.Equal(300.0, CDbl(s.TextBox_polo.Text))
                   s.Close()
               End Sub)
        ' Start.Launch is handed the project path and returns the restored values by control or
        ' field name as text, so gmc comes back as "1,4" with a comma.
        Dim v = Start.Launch(file)
        Assert.Equal("RC_ABC - " & file, v("Text"))
        Assert.Equal({"300", "1005", "0,8", "0,2"}, {v("TextBox_R_b"), v("TextBox_R_Ail"), v("TextBox_k"), v("TextBox_load_ratio")})
        Assert.Equal("1,4", v("gmc"))
    End Sub

    <Fact>
    Sub Language_switch_retranslates_the_main_window_and_open_tools()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   s.MenuItem_tool_CPdS.PerformClick()
                   s.MenuItem_tool_snellezza.PerformClick()
                   s.MenuItem_lingua_english.PerformClick()
                   ' English sets trad to 0 and retranslates the main window's menu, buttons, tabs
                   ' and group boxes as well as both tool windows opened before the switch;
                   ' Italian turns them all back.
                   Assert.Equal(0, s.trad)
                   Assert.Equal({"&New", "Draw M-X Diagram", "Rectangular Section", "Concrete"},
                                {s.MenuItem_file_nuovo.Text, s.Button_disegna_diagramma_mx.Text, s.TabPage_rettangolare.Text, s.GroupBox_calcestruzzo.Text})
                   Assert.Equal("Partial Safety Factors", Forms.Tool_CPdS.Text)
                   Assert.Equal("Insert", Forms.Tool_Snellezza.Button_inserisci.Text)
                   s.MenuItem_lingua_italiano.PerformClick()
                   Assert.Equal({"&Nuovo", "Disegna Diagramma M-X", "Sezione Rettangolare", "Calcestruzzo"},
                                {s.MenuItem_file_nuovo.Text, s.Button_disegna_diagramma_mx.Text, s.TabPage_rettangolare.Text, s.GroupBox_calcestruzzo.Text})
                   Assert.Equal("Coeff. Parziali di Sicurezza", Forms.Tool_CPdS.Text)
                   Assert.Equal("Inserisci", Forms.Tool_Snellezza.Button_inserisci.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Keypad_decimal_key_types_a_comma_only_with_Italian_separators()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   s.TextBox_fck.Text = "25"
                   ' With the default separator the keypad decimal key appends a comma to "25" and
                   ' marks the key press as suppressed.
                   Dim key As New KeyEventArgs(Keys.Decimal)
                   Ui.Raise(s.TextBox_fck, "OnKeyDown", key)
                   Assert.Equal("25,", s.TextBox_fck.Text)
                   Assert.True(key.SuppressKeyPress)
                   ' After switching to the secondary separator the key leaves an empty box
                   ' unchanged and is not suppressed, while in TextBox_p, which takes integers
                   ' only, it raises the "Sono permessi solo numeri interi" message.
                   s.MenuItem_SepNum_secondario.PerformClick()
                   key = New KeyEventArgs(Keys.Decimal)
                   Ui.Raise(s.TextBox_R_b, "OnKeyDown", key)
                   Assert.Equal("", s.TextBox_R_b.Text)
                   Assert.False(key.SuppressKeyPress)
                   Ui.Raise(s.TextBox_p, "OnKeyDown", New KeyEventArgs(Keys.Decimal))
                   Assert.Equal({"Sono permessi solo numeri interi"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub Wrong_input_is_marked_and_warned()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   ' An ec0 of 0,004 turns TextBox_ecu pink and shows Label_Err_LC; 0,002 hides
                   ' the label again.
                   s.CheckBox_ec0.Checked = True
                   s.TextBox_ec0.Text = "0,004"
                   Assert.Equal(Color.LightPink, s.TextBox_ecu.BackColor)
                   Assert.True(s.Label_Err_LC.Visible)
                   s.TextBox_ec0.Text = "0,002"
                   Assert.False(s.Label_Err_LC.Visible)
                   ' A load ratio above 1 and an Nsd of 3000, above Nu, each give one message;
                   ' Messages is cleared in between so the second assertion sees only its own.
                   s.TextBox_load_ratio.Text = "1,2"
                   Assert.Equal({"La load-ratio non può essere maggiore di 1"}, Ui.Messages)
                   Ui.Messages.Clear()
                   s.RadioButton_Nsd.Checked = True
                   s.TextBox_Nsd.Text = "3000"
                   Assert.Equal({"Nsd non può essere maggiore di Nu"}, Ui.Messages)
                   ' An empty TextBox_p is marked light pink on drawing, and typing 100 turns it
                   ' white again.
                   s.TextBox_p.Text = ""
                   s.Button_mn.PerformClick()
                   s.Button_disegna_diagramma_mn.PerformClick()
                   Assert.Equal(Color.LightPink, s.TextBox_p.BackColor)
                   s.TextBox_p.Text = "100"
                   Assert.Equal(Color.White, s.TextBox_p.BackColor)
               End Sub)
    End Sub

    <Fact>
    Sub Update_draws_the_sections_and_invert_swaps_the_bars()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   s.Button_R_agg_sez.PerformClick()
                   Dim img As Bitmap = s.PictureBox_R_sez.Image
                   ' dark counts the pixels on row y that are not transparent and have red below
                   ' 200; the middle row must cross at least two, such as the outline's two sides.
                   Dim dark = Function(b As Bitmap, y As Integer) Enumerable.Range(0, b.Width).Count(Function(x) b.GetPixel(x, y).A > 0 AndAlso b.GetPixel(x, y).R < 200)
                   Assert.True(dark(img, img.Height \ 2) >= 2)
                   ' Inverting swaps the upper and lower bar areas both in the boxes and in the
                   ' Asl field.
                   s.Button_inverti_armature.PerformClick()
                   Assert.Equal({"1005", "402"}, {s.TextBox_R_Asl.Text, s.TextBox_R_Ail.Text})
                   Assert.Equal(1005, s.Asl)
                   s.TabControl_geometria.SelectedTab = s.TabPage_T
                   ' Selecting a tab sets its flag: sez_T for the T page, sez_rettangolare for the
                   ' rectangle.
                   Assert.Equal(1, s.sez_T)
                   s.TextBox_T_Bg.Text = "600"
                   s.TextBox_T_Bp.Text = "300"
                   s.TextBox_T_Hg.Text = "500"
                   s.TextBox_T_Hp.Text = "150"
                   s.Button_T_agg_sez.PerformClick()
                   img = s.PictureBox_T_sez.Image
                   Assert.True(dark(img, img.Height \ 2) >= 2)
                   s.TabControl_geometria.SelectedTab = s.TabPage_rettangolare
                   Assert.Equal(1, s.sez_rettangolare)
                   ' A non-numeric height stops the update with the "Inserire valori numerici"
                   ' message.
                   s.TextBox_R_H.Text = "x"
                   s.Button_R_agg_sez.PerformClick()
                   Assert.Equal({"Inserire valori numerici"}, Ui.Messages)
               End Sub)
    End Sub
End Class
