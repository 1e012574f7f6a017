''' <summary>
''' Computes the slenderness λ of a compressed bar as stirrup spacing over bar diameter, recomputing
''' on every edit of either text box and showing the result with two decimals. It reads shared state
''' held in the Solutore window: the language flag that picks the captions and messages, the
''' separator flag that makes the keypad type a comma, and the last saved inputs. Those saved inputs
''' are put back into the boxes when the form loads. Pressing Insert copies the inputs of the last
''' successful computation, and the shown result, back into Solutore, but only when a result is
''' shown.
''' </summary>
Public Class Tool_Snellezza
    ''' <summary>
    ''' The bar diameter, the stirrup spacing and the slenderness last computed by snellezza_barre.
    ''' </summary>
    Public diametro, passostaffe, snellezza As Double

    Public Sub traduzione()
        ' A trad of 1 selects Italian, and any other value selects English.
        If Solutore.trad = 1 Then
            Me.Text = "Calcolo Snellezza λ"
            Label_diametro.Text = "Diametro barre φ [mm]"
            Label_passo.Text = "Passo staffe s [mm]"
            Button_inserisci.Text = "Inserisci"
            ToolTip_info.SetToolTip(Label_diametro, "Diametro della barra più piccola soggetta a compressione")
            ToolTip_info.SetToolTip(Label_passo, "Passo delle staffe, lunghezza libera della barra")
            ToolTip_info.SetToolTip(Label_snellezza, "Snellezza della barra")
        Else
            Me.Text = "Slenderness λ"
            Label_diametro.Text = "Bar diameter φ [mm]"
            Label_passo.Text = "Stirrup spacing s [mm]"
            Button_inserisci.Text = "Insert"
            ToolTip_info.SetToolTip(Label_diametro, "Smallest diameter of longitudinal bar in compression")
            ToolTip_info.SetToolTip(Label_passo, "Stirrup spacing, free length of the bar")
            ToolTip_info.SetToolTip(Label_snellezza, "Slenderness of the bar")
        End If
    End Sub

    ''' <summary>
    ''' The inputs kept in the main window are shown again, unless they are still 0.
    ''' </summary>
    Private Sub Tool_Snellezza_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        traduzione()
        If Solutore.snellezza_diametro <> 0 Then
            ' Setting Text raises TextChanged, which runs snellezza_barre, so once both saved
            ' values are filled in, λ is already computed when the form opens.
            TextBox_diametro.Text = Solutore.snellezza_diametro
        End If
        If Solutore.snellezza_passostaffe <> 0 Then
            TextBox_passo.Text = Solutore.snellezza_passostaffe
        End If
    End Sub

    Private Sub TextBox_diametro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_diametro.KeyDown
        ' When sepnum is 1, the keypad decimal key is swallowed and a comma is typed instead.
        ' AppendText adds the comma at the end of the text, not at the caret.
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_diametro.AppendText(",")
            End If
        End If
    End Sub
    Private Sub TextBox_passo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_passo.KeyDown
        If Solutore.sepnum = 1 Then
            If e.KeyCode = Keys.Decimal Then
                e.SuppressKeyPress = True
                TextBox_passo.AppendText(",")
            End If
        End If
    End Sub

    Private Sub TextBox_diametro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_diametro.TextChanged
        snellezza_barre()
    End Sub
    Private Sub TextBox_passo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_passo.TextChanged
        snellezza_barre()
    End Sub

    ''' <summary>
    ''' λ is the free length of the bar between two stirrups over its diameter. For example, φ 16
    ''' and a spacing of 100 give λ 6,25.
    ''' </summary>
    Private Sub snellezza_barre()
        Try
            ' Nothing is recomputed while either box is empty, so the result box keeps its
            ' previous value.
            If TextBox_diametro.Text <> "" And TextBox_passo.Text <> "" Then
                ' The strings are converted to Double implicitly, using the current culture. Text
                ' that is not a number throws the InvalidCastException caught below.
                diametro = TextBox_diametro.Text
                passostaffe = TextBox_passo.Text
                snellezza = passostaffe / diametro
                TextBox_snellezza.Text = FormatNumber(snellezza, 2)
            End If
        Catch ex As InvalidCastException
            ' Emptying the result also stops Insert from copying anything until a valid pair of
            ' values is entered again.
            TextBox_snellezza.Text = ""
            If Solutore.trad = 1 Then
                MsgBox("Inserire valori numerici")
            Else
                MsgBox("Insert numeric values")
            End If
        End Try
    End Sub

    Private Sub Button_inserisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_inserisci.Click
        If TextBox_snellezza.Text <> "" Then
            ' The fields hold the values of the last computation that succeeded, which are the
            ' ones matching the result that is shown.
            Solutore.snellezza_diametro = diametro
            Solutore.snellezza_passostaffe = passostaffe
            Solutore.TextBox_snellezza.Text = TextBox_snellezza.Text
        End If
    End Sub
End Class
