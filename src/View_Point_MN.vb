''' <summary>
''' Sets the form caption to Italian when Solutore.trad equals 1, otherwise English, each time the
''' form loads.
''' </summary>
Public Class View_Point_MN

    Public Sub traduzione()
        If Solutore.trad = 1 Then
            Me.Text = "Visualizzatore Punti"
        Else
            Me.Text = "View Points"
        End If
    End Sub

    Private Sub View_Point_MN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        traduzione()
    End Sub

End Class
