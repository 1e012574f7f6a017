''' <summary>
''' Titles the M-X progress window in Italian when Solutore.trad is 1, otherwise in English.
''' </summary>
Public Class ProgressBar_M_X
    Private Sub ProgressBar_M_X_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Solutore.trad = 1 Then
            Me.Text = "Diagramma M-X: Elaborazione in corso..."
        Else
            Me.Text = "Diagram M-X: Processing..."
        End If
    End Sub
End Class
