''' <summary>
''' Titles the M-N progress window in Italian when Solutore.trad is 1, otherwise in English.
''' </summary>
Public Class ProgressBar_M_N
    Private Sub ProgressBar_M_N_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Solutore.trad = 1 Then
            Me.Text = "Diagramma M-N: Elaborazione in corso..."
        Else
            Me.Text = "Diagram M-N: Processing..."
        End If
    End Sub
End Class
