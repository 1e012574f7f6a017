''' <summary>
''' Checks the slenderness tool opened from the main window. It divides stirrup spacing by bar
''' diameter and inserts the result and both inputs into Solutore. It reopens through the
''' slenderness link with those inputs, and it answers non-numeric input with a message.
''' </summary>
Public Class SnellezzaTests
    <Fact>
    Sub Slenderness_from_diameter_and_stirrups_is_inserted_into_the_main_window()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   s.MenuItem_tool_snellezza.PerformClick()
                   Dim t = Forms.Tool_Snellezza
                   Assert.True(t.Visible)
                   t.TextBox_diametro.Text = "16"
                   t.TextBox_passo.Text = "100"
                   ' 100/16 = 6,25, computed as soon as both fields hold numbers.
                   Assert.Equal("6,25", t.TextBox_snellezza.Text)
                   t.TextBox_diametro.Text = "12"
                   t.TextBox_passo.Text = "600"
                   t.Button_inserisci.PerformClick()
                   Assert.Equal("50,00", s.TextBox_snellezza.Text)
                   Assert.Equal("204,800", s.TextBox_scr.Text)
                   ' 600/12 = 50 is inserted, and the diameter and spacing are kept on Solutore as
                   ' numbers.
                   Assert.Equal({12.0, 600.0}, {s.snellezza_diametro, s.snellezza_passostaffe})
                   t.Close()
                   Ui.Raise(s.Label_snellezza1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(s.Label_snellezza1.Links(0)))
                   ' Closing disposed the tool, so the default instance is a new form, filled from
                   ' the values kept on Solutore.
                   t = Forms.Tool_Snellezza
                   Assert.True(t.Visible)
                   Assert.Equal({"12", "600"}, {t.TextBox_diametro.Text, t.TextBox_passo.Text})
               End Sub)
    End Sub

    <Fact>
    Sub Slenderness_with_a_wrong_field_asks_for_numbers()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   s.MenuItem_tool_snellezza.PerformClick()
                   Dim t = Forms.Tool_Snellezza
                   t.TextBox_passo.Text = "100"
                   t.TextBox_diametro.Text = "1a"
                   ' Ui's timer closes the message box and keeps its text.
                   Assert.Equal({"Inserire valori numerici"}, Ui.Messages)
                   Assert.Equal("", t.TextBox_snellezza.Text)
               End Sub)
    End Sub
End Class
