''' <summary>
''' Shows three elastic-softening stress–strain laws and lets the user pick one. Each button handler
''' stores its letter on Solutore, reads ec0, ecu, k and fcd from Solutore, samples the curve,
''' replaces the points on Solutore.Chart_legami and closes the form. Every law gives 0 at zero
''' strain, fcd at ec0 and k·fcd at ecu, then drops to zero at ecu.
''' </summary>
Public Class Elasto_Softening

    'Sub per la traduzione dell'interfaccia in: Italiano_1 ----------------------------------------------------------------
    Sub traduzione()

        ' A trad value of 1 selects the Italian texts and images; any other value falls through to
        ' the English branch.
        If Solutore.trad = 1 Then

            Me.Text = "Legame Elasto-Softening"
            Button_A.Text = "Approccio A"
            PictureBox_A.Image = My.Resources.Resources.approccio_a
            Button_B.Text = "Approccio B"
            PictureBox_B.Image = My.Resources.Resources.approccio_b
            Button_C.Text = "Approccio C"
            PictureBox_C.Image = My.Resources.Resources.approccio_c

        Else

            Me.Text = "Bond Elastic-Softening"
            Button_A.Text = "Approach A"
            PictureBox_A.Image = My.Resources.Resources.approach_a
            Button_B.Text = "Approach B"
            PictureBox_B.Image = My.Resources.Resources.approach_b
            Button_C.Text = "Approach C"
            PictureBox_C.Image = My.Resources.Resources.approccio_c

        End If

    End Sub
    '---------------------------------------------------------------------------------------------------------------------

    Private Sub Elasto_Softening_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        traduzione()

    End Sub


    Private Sub Button_A_Click(sender As Object, e As EventArgs) Handles Button_A.Click

        ' The choice is stored on Solutore before the curve is built, so it outlives this form,
        ' which closes at the end.
        Solutore.Button_approccio.Text = "A"
        Solutore.Approccio = "A"

        Dim i As Integer
        Dim SC, ec, ec0, ecu, fcd, k As Double
        Dim X_plot(50) As Double
        Dim Y_plot(50) As Double
        Dim X_tratto(50) As Double
        Dim Y_tratto(50) As Double


        ec = 0 : SC = 0
        ec0 = Solutore.ec0
        ecu = Solutore.ecu
        k = Solutore.k
        fcd = Solutore.fcd

        ' Twenty samples run from 0 to ecu in steps of ecu/19, so the twentieth lands exactly on
        ' ecu.
        For i = 1 To 20
            If i = 1 Then
                ec = 0
            Else
                ec = ec + ecu / 19
            End If
            ' Cubic law: at ec=0 it gives 0, at ec=ec0 the terms reduce to fcd, and at ec=ecu only
            ' the k term survives, giving k·fcd. ec0 equal to ecu, or either one zero, makes the
            ' denominator zero and the points non-finite.
            SC = fcd * ec * (k * (ec - ec0) ^ 2 * ec0 ^ 2 + (ec - ecu) * ecu * (ec0 * (3 * ec0 - 2 * ecu) + ec * (-2 * ec0 + ecu))) / (ec0 ^ 2 * (ec0 - ecu) ^ 2 * ecu)
            ' Strain is multiplied by 1000 so the x axis reads in per mille.
            X_plot(i) = ec * 1000
            Y_plot(i) = SC
        Next
        ' A 21st point at ecu with zero stress ends the curve with a vertical drop from k·fcd.
        X_plot(21) = ecu * 1000
        Y_plot(21) = 0

        Solutore.Chart_legami.ChartAreas("Chart_Area").Visible = True
        ' Both series are cleared so the two-part curve left by approach C does not stay beside
        ' this one.
        Solutore.Chart_legami.Series("Series_Punti_A").Points.Clear()
        Solutore.Chart_legami.Series("Series_Punti_B").Points.Clear()
        For i = 1 To 21
            Solutore.Chart_legami.Series("Series_Punti_A").Points.AddXY(X_plot(i), Y_plot(i))
        Next

        Close()

    End Sub

    Private Sub Button_B_Click(sender As Object, e As EventArgs) Handles Button_B.Click

        Solutore.Button_approccio.Text = "B"
        Solutore.Approccio = "B"

        Dim i As Integer
        Dim SC, ec, ec0, ecu, fcd, k As Double
        Dim X_plot(50) As Double
        Dim Y_plot(50) As Double
        Dim X_tratto(50) As Double
        Dim Y_tratto(50) As Double


        ec = 0 : SC = 0
        ec0 = Solutore.ec0
        ecu = Solutore.ecu
        k = Solutore.k
        fcd = Solutore.fcd

        For i = 1 To 20

            If i = 1 Then
                ec = 0
            Else
                ec = ec + ecu / 19
            End If
            ' Single parabola through (0,0), (ec0,fcd) and (ecu,k·fcd): at ec=ec0 the numerator
            ' becomes ec0·ecu·(ec0−ecu), which cancels the denominator.
            SC = fcd * (ec ^ 2 * (ecu - ec0 * k) + ec * (ec0 ^ 2 * k - ecu ^ 2)) / (ec0 * ecu * (ec0 - ecu))
            X_plot(i) = ec * 1000
            Y_plot(i) = SC
        Next
        X_plot(21) = ecu * 1000
        Y_plot(21) = 0

        Solutore.Chart_legami.ChartAreas("Chart_Area").Visible = True
        Solutore.Chart_legami.Series("Series_Punti_A").Points.Clear()
        Solutore.Chart_legami.Series("Series_Punti_B").Points.Clear()
        For i = 1 To 21
            Solutore.Chart_legami.Series("Series_Punti_A").Points.AddXY(X_plot(i), Y_plot(i))
        Next

        Close()

    End Sub

    Private Sub Button_C_Click(sender As Object, e As EventArgs) Handles Button_C.Click

        Solutore.Button_approccio.Text = "C"
        Solutore.Approccio = "C"

        Dim i As Integer
        Dim SC, ec, ec0, ecu, fcd, k As Double
        Dim X_plot(50) As Double
        Dim Y_plot(50) As Double
        Dim X_tratto(50) As Double
        Dim Y_tratto(50) As Double

        ec = 0 : SC = 0
        ec0 = Solutore.ec0
        ecu = Solutore.ecu
        k = Solutore.k
        fcd = Solutore.fcd

        For i = 1 To 20
            If i = 1 Then
                ec = 0
            Else
                ' Only the rising part is sampled here, in steps of ec0/19 up to ec0.
                ec = ec + ec0 / 19
            End If
            ' Parabola peaking at fcd with zero slope at ec0; for example, ec=ec0/2 gives
            ' 0.75·fcd.
            SC = fcd * (-ec ^ 2 / ec0 ^ 2 + 2 * ec / ec0)
            X_plot(i) = ec * 1000
            Y_plot(i) = SC
        Next

        ec = 0
        ' The softening branch is a straight line, so only its ends are computed: fcd at ec0 and
        ' k·fcd at ecu, then a third point drops it to zero.
        For i = 1 To 2
            If i = 1 Then
                ec = ec0
            Else
                ec = ecu
            End If
            SC = fcd * (-ecu + ec * (1 - k) + ec0 * k) / (ec0 - ecu)
            X_tratto(i) = ec * 1000
            Y_tratto(i) = SC
        Next
        X_tratto(3) = ecu * 1000
        Y_tratto(3) = 0

        Solutore.Chart_legami.ChartAreas("Chart_Area").Visible = True
        Solutore.Chart_legami.Series("Series_Punti_A").Points.Clear()
        Solutore.Chart_legami.Series("Series_Punti_B").Points.Clear()
        ' One loop fills both series: Series_Punti_B with the three-point line and Series_Punti_A
        ' with the 20-point parabola.
        For i = 1 To 20
            If i < 4 Then
                Solutore.Chart_legami.Series("Series_Punti_B").Points.AddXY(X_tratto(i), Y_tratto(i))
            End If
            Solutore.Chart_legami.Series("Series_Punti_A").Points.AddXY(X_plot(i), Y_plot(i))
        Next

        Close()

    End Sub

End Class
