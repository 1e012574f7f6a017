Imports System.IO
Imports NPOI.XSSF.UserModel

Public Class MomentCurvatureTests
    ''' <summary>
    ''' Presses Button_mx and then the draw button, in that order, and returns the rows of the "M-X"
    ''' table in s.database as a list in table order.
    ''' </summary>
    Private Shared Function Diagram(s As RC_ABC.Solutore) As List(Of DataRow)
        s.Button_mx.PerformClick()
        s.Button_disegna_diagramma_mx.PerformClick()
        Return s.database.Tables("M-X").Rows.Cast(Of DataRow).ToList()
    End Function

    ''' <summary>M of the domain's first (positive) branch where N crosses 0.</summary>
    Private Shared Function DomainMomentAtZeroAxialForce(s As RC_ABC.Solutore) As Double
        ' Draws the M-N domain first, then takes every pair of rows where N rises through zero (n0
        ' ≤ 0 < n1), interpolates M at N = 0 and keeps the largest, whatever branch it lies on;
        ' with no such pair Double.MinValue comes back.
        s.Button_mn.PerformClick()
        s.Button_disegna_diagramma_mn.PerformClick()
        Dim d = s.dominio.Tables("M-N").Rows.Cast(Of DataRow).ToList()
        Dim best = Double.MinValue
        For i = 1 To d.Count - 1
            Dim n0 As Double = d(i - 1)("N"), n1 As Double = d(i)("N")
            ' For example n0 −10, n1 30 and M 100 → 140 give 100 + 10 / 40 × 40 = 110.
            If n0 <= 0 And n1 > 0 Then best = Math.Max(best, d(i - 1)("M") + (0 - n0) / (n1 - n0) * (d(i)("M") - d(i - 1)("M")))
        Next
        Return best
    End Function

    Private Shared Sub AssertBalanced(rows As List(Of DataRow))
        ' Every point must be in axial equilibrium, with internal force minus Nsd within ±0,001.
        Assert.All(rows, Sub(r) Assert.InRange(CDbl(r("Nint-Nsd")), -0.001, 0.001))
    End Sub

    <Fact>
    Sub Draw_MX_computes_the_curve_with_cracking_and_yielding()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Dim rows = Diagram(s)
                   ' 401 points: χ starts at 0, and εc is 0,002 at point 200 and 0,00525 at the
                   ' last one, to 9 decimals.
                   Assert.Equal(401, rows.Count)
                   Assert.Equal(0.0, CDbl(rows(0)("χ")))
                   Assert.Equal(0.002, CDbl(rows(200)("εc")), 9)
                   Assert.Equal(0.00525, CDbl(rows(400)("εc")), 9)
                   AssertBalanced(rows)
                   Dim Mcr = CDbl(s.TextBox_mcr.Text)
                   Assert.InRange(Mcr, 14.0, 17.0)
                   Dim yielded = rows.First(Function(r) CDbl(r("εil")) >= s.eyd)
                   ' Hand estimate of My at the first row where the lower bars reach eyd: 1005 mm²
                   ' at fy times the lever arm 460 − x/3, where 460 is the 500 height less the 40
                   ' lower cover and x/3 places the resultant of a linear stress block; N·mm / 1e6
                   ' gives kNm, so x = 120 gives an arm of 420 mm. The reported My must lie within
                   ' 3% of it.
                   Dim estimate = 1005 * s.fy * (460 - CDbl(yielded("x")) / 3) / 1000000
                   Assert.InRange(CDbl(s.TextBox_my.Text), estimate * 0.97, estimate * 1.03)
                   Assert.InRange(CDbl(s.TextBox_xy.Text), 6.0E-06, 7.5E-06)
                   Dim Mmax = rows.Max(Function(r) CDbl(r("M")))
                   Dim domain = DomainMomentAtZeroAxialForce(s)
                   ' The curve's peak must match the domain moment at N = 0 within 2%.
                   Assert.InRange(Mmax, domain * 0.98, domain * 1.02)
                   ' Each characteristic point is one chart point: Mmax checked to 6 decimals, Mcr
                   ' only to 2 because the test reads it back from the text box, and a single My
                   ' point.
                   Assert.Equal(Mmax, s.Chart_M_X.Series("Series_Mmax").Points.Single().YValues(0), 6)
                   Assert.Equal(Mcr, s.Chart_M_X.Series("Series_Mcr").Points.Single().YValues(0), 2)
                   Assert.Single(s.Chart_M_X.Series("Series_My").Points)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub Draw_MX_under_high_axial_load_reports_points_not_reached()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   ' At load ratio 0,9 the curve stops early, between 2 and 400 points, yet stays
                   ' balanced; neither cracking nor yielding is reached, so both boxes show Non
                   ' Disponibile and their series stay empty.
                   Ui.FillRectangle(s, "0,9")
                   Dim rows = Diagram(s)
                   Assert.InRange(rows.Count, 2, 400)
                   AssertBalanced(rows)
                   Assert.Equal({"Non Disponibile", "Non Disponibile"}, {s.TextBox_mcr.Text, s.TextBox_my.Text})
                   Assert.Empty(s.Chart_M_X.Series("Series_Mcr").Points)
                   Assert.Empty(s.Chart_M_X.Series("Series_My").Points)
                   ' After switching to English and lowering the ratio to 0,5, cracking is found
                   ' but yielding is not, and the box shows the English Unavailable.
                   s.MenuItem_lingua_english.PerformClick()
                   s.TextBox_load_ratio.Text = "0,5"
                   Diagram(s)
                   Assert.NotEqual("Unavailable", s.TextBox_mcr.Text)
                   Assert.Equal("Unavailable", s.TextBox_my.Text)
                   ' slender bars (λ 50): the lower bars buckle in compression like the upper ones
                   s.TextBox_snellezza.Text = "50"
                   s.TextBox_load_ratio.Text = "0,75"
                   rows = Diagram(s)
                   ' With λ 50 and ratio 0,75, eps0 must fall between 0,00152 and 0,00154 and the
                   ' curve must keep 250 to 400 balanced points.
                   Assert.InRange(s.eps0, 0.00152, 0.00154)
                   Assert.InRange(rows.Count, 250, 400)
                   AssertBalanced(rows)
               End Sub)
    End Sub

    <Fact>
    Sub Draw_MX_of_a_T_section_splits_flange_and_web()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Ui.FillT(s)
                   Dim rows = Diagram(s)
                   AssertBalanced(rows)
                   ' Cc and Ct each equal the sum of their _S and _I parts in every row, to 9
                   ' decimals.
                   Assert.All(rows, Sub(r) Assert.Equal(CDbl(r("Cc")), CDbl(r("Cc_S")) + CDbl(r("Cc_I")), 9))
                   Assert.All(rows, Sub(r) Assert.Equal(CDbl(r("Ct")), CDbl(r("Ct_S")) + CDbl(r("Ct_I")), 9))
                   ' At least one row has Cc_I and ψc_I both positive, while the undivided ψc
                   ' column stays 0 in every row.
                   Assert.Contains(rows, Function(r) CDbl(r("Cc_I")) > 0 AndAlso CDbl(r("ψc_I")) > 0)
                   Assert.All(rows, Sub(r) Assert.Equal(0.0, CDbl(r("ψc"))))
                   ' The second row's x must lie from 150 to 600.
                   Dim uncracked = rows(1)
                   Assert.InRange(CDbl(uncracked("x")), 150, 600)
                   ' past yielding the curve stays on the branch with the lower bars intact
                   Assert.All(rows.SkipWhile(Function(r) CDbl(r("εil")) < s.eyd), Sub(r) Assert.True(CDbl(r("M")) > 250 AndAlso CDbl(r("χ")) < 0.00012))
                   Dim Mmax = rows.Max(Function(r) CDbl(r("M")))
                   Dim domain = DomainMomentAtZeroAxialForce(s)
                   ' The T peak may differ from the domain moment by 3%, one point more than for
                   ' the rectangle.
                   Assert.InRange(Mmax, domain * 0.97, domain * 1.03)
               End Sub)
    End Sub

    <Fact>
    Sub Draw_MX_with_missing_data_asks_for_it()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   ' An empty TextBox_pe stops the drawing: one missing-data message, the box
                   ' turns light pink and TextBox_mcr stays empty.
                   s.TextBox_pe.Text = ""
                   s.Button_disegna_diagramma_mx.PerformClick()
                   Assert.Equal({"Inserire dati mancanti"}, Ui.Messages)
                   Assert.Equal(Color.LightPink, s.TextBox_pe.BackColor)
                   Assert.Equal("", s.TextBox_mcr.Text)
                   s.TextBox_pe.Text = "200"
                   ' A checked CheckBox_polo with an empty pole box is marked as missing too.
                   s.CheckBox_polo.Checked = True
                   s.TextBox_polo.Text = ""
                   s.Button_disegna_diagramma_mx.PerformClick()
                   Assert.Equal(Color.LightPink, s.TextBox_polo.BackColor)
               End Sub)
    End Sub

    <Fact>
    Sub Export_MX_txt_writes_points_and_characteristic_points()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Dim rows = Diagram(s)
                   Dim file = Ui.TempFile(".txt")
                   Ui.SaveAs = file
                   s.Button_esporta_punti_mx_txt.PerformClick()
                   Dim lines = IO.File.ReadAllLines(file)
                   Assert.Equal(Math.Round(CDbl(rows(10)("χ")), 10) & "   " & Math.Round(CDbl(rows(10)("M")), 3), lines(12))
                   Assert.Equal(" Xcr      Mcr", lines(rows.Count + 3))
                   Assert.EndsWith("   " & s.TextBox_mcr.Text, lines(rows.Count + 5))
                   Assert.EndsWith("   " & s.TextBox_my.Text, lines.Last())
               End Sub)
    End Sub

    <Fact>
    Sub Export_MX_Excel_writes_the_workbook()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Dim rows = Diagram(s)
                   Dim file = Ui.TempFile(".xlsx")
                   Ui.SaveAs = file
                   s.Button_esporta_punti_mx_xls.PerformClick()
                   Using fs = IO.File.OpenRead(file)
                       ' The sheet is fetched by name; row 0 holds the headers, point 10 is at row
                       ' 12, and Mcr and My sit on row 2 in columns 5 and 8, which are Excel's row
                       ' 3, columns F and I, after the stub's 1-based to 0-based shift.
                       Dim sheet = New XSSFWorkbook(fs).GetSheet("Point_M-X")
                       Assert.Equal({"id", "X", "M"}, Enumerable.Range(0, 3).Select(Function(c) sheet.GetRow(0).GetCell(c).StringCellValue))
                       Assert.Equal(CDbl(rows(10)("M")), sheet.GetRow(12).GetCell(2).NumericCellValue, 9)
                       Assert.Equal(CDbl(s.TextBox_mcr.Text), sheet.GetRow(2).GetCell(5).NumericCellValue, 9)
                       Assert.Equal(CDbl(s.TextBox_my.Text), sheet.GetRow(2).GetCell(8).NumericCellValue, 9)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub Save_image_writes_a_jpeg_of_the_drawn_diagram()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Diagram(s)
                   Dim file = Ui.TempFile(".jpg")
                   Ui.SaveAs = file
                   s.Button_salva_diagramma_mx.PerformClick()
                   ' A JPEG file starts with the bytes FF D8.
                   Assert.Equal({&HFF, &HD8}, IO.File.ReadAllBytes(file).Take(2).Select(Function(x) CInt(x)))
                   Using img As New Bitmap(file)
                       Assert.Equal(s.Chart_M_X.Size, img.Size)
                       ' Samples every second pixel in both directions, a quarter of the image,
                       ' and needs more than 20 strongly red ones (R above 150, G and B below 80).
                       Dim red = 0
                       For x = 0 To img.Width - 1 Step 2
                           For y = 0 To img.Height - 1 Step 2
                               Dim c = img.GetPixel(x, y)
                               If c.R > 150 AndAlso c.G < 80 AndAlso c.B < 80 Then red += 1
                           Next
                       Next
                       Assert.True(red > 20)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub View_points_shows_the_table_with_its_column_boxes()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Diagram(s)
                   s.Button_view_mx.PerformClick()
                   Dim v = Forms.View_Point_MX
                   Assert.True(v.Visible)
                   Dim grid = v.DataGridView_point
                   ' The grid's extra new-row line is discounted when AllowUserToAddRows is on,
                   ' leaving the 401 points.
                   Assert.Equal(401, grid.RowCount - If(grid.AllowUserToAddRows, 1, 0))
                   ' By default only id, χ and M are visible; the check boxes then show the strain
                   ' columns and the force columns including Nint-Nsd, and unchecking CheckBox_M
                   ' hides M.
                   Assert.Equal({"id", "χ", "M"}, grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name))
                   v.CheckBox_all_def.Checked = True
                   Assert.True(grid.Columns("εc").Visible AndAlso grid.Columns("εct").Visible)
                   v.CheckBox_all_R.Checked = True
                   Assert.True(grid.Columns("Cc").Visible AndAlso grid.Columns("Nint-Nsd").Visible)
                   v.CheckBox_M.Checked = False
                   Assert.False(grid.Columns("M").Visible)
               End Sub)
    End Sub
End Class
