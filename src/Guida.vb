''' <summary>
''' Sets only the window title, in Italian or English.
''' </summary>
Public Class Guida

    'Sub per la traduzione dell'interfaccia in: Italiano_1 ----------------------------------------------------------------
    Sub traduzione()

    End Sub
    '---------------------------------------------------------------------------------------------------------------------

    Private Sub Guida_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A trad value of 1 means Italian; traduzione above has an empty body.
        If Solutore.trad = 1 Then
            Me.Text = "Guida"
        Else
            Me.Text = "Guide"
        End If

    End Sub
End Class
