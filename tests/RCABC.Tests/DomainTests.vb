Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel
Imports NPOI.HSSF.UserModel

Public Class DomainTests
    ''' <summary>
    ''' Presses the M-N preparation button and then the draw button, in that order, and hands back
    ''' the "M-N" table of s.dominio that the draw left behind.
    ''' </summary>
    Private Shared Function Domain(s As RC_ABC.Solutore) As DataTable
        s.Button_mn.PerformClick()
        s.Button_disegna_diagramma_mn.PerformClick()
        Return s.dominio.Tables("M-N")
    End Function

    ''' <summary>M where the branch of the given sign crosses the axial force n, between two rows.</summary>
    Private Shared Function MomentAt(t As DataTable, n As Double, sign As Integer) As Double
        ' Scans consecutive row pairs in table order and returns the first interpolated moment
        ' found, so with several crossings of the same sign the earliest one wins; NaN comes back
        ' when no pair matches.
        Dim d = t.Rows.Cast(Of DataRow).ToList()
        For i = 1 To d.Count - 1
            Dim n0 As Double = d(i - 1)("N"), n1 As Double = d(i)("N"), m0 As Double = d(i - 1)("M"), m1 As Double = d(i)("M")
            ' The product (n0 − n)(n1 − n) is zero or negative exactly when n lies between n0 and
            ' n1, and n0 <> n1 keeps the division finite; for example N 0 → 100 with M −60 → −80
            ' and n 50 gives −60 + 0,5 × (−20) = −70.
            If (n0 - n) * (n1 - n) <= 0 AndAlso n0 <> n1 AndAlso Math.Sign(m0) = sign AndAlso Math.Sign(m1) = sign Then Return m0 + (n - n0) / (n1 - n0) * (m1 - m0)
        Next
        Return Double.NaN
    End Function

    <Fact>
    Sub Draw_MN_computes_the_closed_domain_from_pure_tension_to_Nu()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Dim t = Domain(s)
                   ' Pure tension: both bar areas, 402 and 1005 mm², at 450 / 1,15 ≈ 391,3 MPa
                   ' give −1407 × 391,3 / 1000 ≈ −550,565 kN, and the domain must start and end on
                   ' that point to 3 decimals.
                   Dim nTension = -(402 + 1005) * 450 / 1.15 / 1000
                   Assert.Equal(nTension, CDbl(t.Rows(0)("N")), 3)
                   Assert.Equal(nTension, CDbl(t.Rows(t.Rows.Count - 1)("N")), 3)
                   ' The largest N may lie from 2% below to 0,1% above 2675,57, that is between
                   ' about 2622,06 and 2678,25.
                   Dim nMax = t.Rows.Cast(Of DataRow).Max(Function(r) CDbl(r("N")))
                   Assert.InRange(nMax, 2675.57 * 0.98, 2675.57 * 1.001)
                   ' Both branches must be present, with some moment above 100 and some below −40,
                   ' and complete data must raise no message.
                   Assert.Contains(t.Rows.Cast(Of DataRow), Function(r) CDbl(r("M")) > 100)
                   Assert.Contains(t.Rows.Cast(Of DataRow), Function(r) CDbl(r("M")) < -40)
                   Assert.Empty(Ui.Messages)
                   s.TextBox_m.Text = "500" ' the box labelled N
                   s.TextBox_n.Text = "120,5" ' the box labelled M
                   ' The entered point becomes the single point of Series_M_N with 500 as its X
                   ' value and 120,5 as its Y value; Single also fails if the series holds more
                   ' than one point.
                   s.Button_visualizza_mn.PerformClick()
                   Dim p = s.Chart_M_N.Series("Series_M_N").Points.Single()
                   Assert.Equal({500, 120.5}, {p.XValue, p.YValues(0)})
                   ' An unparsable "5x" must leave the series with its one earlier point at 500,
                   ' neither adding nor moving a point.
                   s.TextBox_m.Text = "5x"
                   s.Button_visualizza_mn.PerformClick()
                   Assert.Equal(500, s.Chart_M_N.Series("Series_M_N").Points.Single().XValue)
               End Sub)
    End Sub

    <Fact>
    Sub Draw_MN_of_a_rectangle_takes_covers_odd_point_counts_and_slender_bars()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   ' Changing TextBox_p from 50 to 51 must not change the negative-branch moment
                   ' at N = 0 once both are rounded to whole numbers, which is what precision 0 in
                   ' Assert.Equal compares.
                   s.TextBox_p.Text = "50"
                   Dim even = MomentAt(Domain(s), 0, -1)
                   s.TextBox_p.Text = "51"
                   Assert.Equal(even, MomentAt(Domain(s), 0, -1), 0)
                   Assert.InRange(even, -70, -68.5)
                   ' back from a filled T the pole is the rectangle's mid-height again
                   Ui.FillT(s)
                   ' With the rectangle height of 500 the expected pole is 500 / 2 = 250.
                   s.TabControl_geometria.SelectedTab = s.TabPage_rettangolare
                   Assert.Equal(250.0, CDbl(s.TextBox_polo.Text))
                   s.TextBox_p.Text = "200"
                   ' Unequal covers, 30 above and 60 below, with 200 in TextBox_p: the positive
                   ' branch at N = 1000 must round to 213, the whole-number value of 212,9.
                   s.TextBox_R_cs.Text = "30"
                   s.TextBox_R_ci.Text = "60"
                   Assert.Equal(212.9, MomentAt(Domain(s), 1000, 1), 0)
                   s.TextBox_R_cs.Text = "40"
                   s.TextBox_R_ci.Text = "40"
                   ' λ 20: the compressed lower bars soften below fyd, so no point passes Nu
                   s.TextBox_snellezza.Text = "20"
                   Dim t = Domain(s)
                   ' The peak N must stay between 2620 and the Nu shown in TextBox_Nu, and every
                   ' non-null "sil" stress must keep its magnitude within fy plus a 1e-6 tolerance
                   ' for rounding.
                   Assert.InRange(t.Rows.Cast(Of DataRow).Max(Function(r) CDbl(r("N"))), 2620, CDbl(s.TextBox_Nu.Text))
                   Assert.All(t.Rows.Cast(Of DataRow).Where(Function(r) Not IsDBNull(r("sil"))), Sub(r) Assert.InRange(Math.Abs(CDbl(r("sil"))), 0, s.fy + 0.000001))
               End Sub)
    End Sub

    <Fact>
    Sub Draw_MN_of_a_T_section_mirrors_the_flange_and_closes_at_Nu()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Ui.FillT(s, "1005")
                   ' by hand at Nu: concrete at fcd 239,06 kNm about the pole, bars −61,35 kNm
                   For Each kappa In {"1", "0,999"}
                       ' Both k = 1 and k = 0,999 must give the same moment at Nu; for 0,999
                       ' approach C is picked through the Elasto_Softening window before drawing.
                       s.TextBox_k.Text = kappa
                       If kappa <> "1" Then
                           s.Button_approccio.PerformClick()
                           Forms.Elasto_Softening.Button_C.PerformClick()
                       End If
                       Dim t = Domain(s)
                       ' Only points beyond N = 4163,06 count as lying at Nu, and each must carry
                       ' 177,71 to one decimal, which is 239,06 − 61,35 from the hand check above.
                       Dim atNu = t.Rows.Cast(Of DataRow).Where(Function(r) CDbl(r("N")) > 4163.06).ToList()
                       Assert.NotEmpty(atNu)
                       Assert.All(atNu, Sub(r) Assert.Equal(177.71, CDbl(r("M")), 1))
                   Next
                   ' With k back to 1 the branches are pinned to −85 at N = 0 and 427,29 at N =
                   ' 907,5, both compared as whole numbers, and −85 must also hold with 201 in
                   ' TextBox_p.
                   s.TextBox_k.Text = "1"
                   Dim d = Domain(s)
                   Assert.Equal(-85.0, MomentAt(d, 0, -1), 0)
                   Assert.Equal(427.29, MomentAt(d, 907.5, 1), 0)
                   s.TextBox_p.Text = "201"
                   Assert.Equal(-85.0, MomentAt(Domain(s), 0, -1), 0)
                   s.Button_T_agg_sez.PerformClick()
                   Assert.Equal({800.0, 300.0, 150.0}, {s.Bg, s.Bp, s.Hp})
               End Sub)
    End Sub

    <Fact>
    Sub Draw_MN_with_missing_data_asks_for_it()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   ' With the width box emptied, drawing must yield exactly one "Inserire dati
                   ' mancanti" message and colour that box light pink.
                   s.TextBox_R_b.Text = ""
                   s.Button_mn.PerformClick()
                   s.Button_disegna_diagramma_mn.PerformClick()
                   Assert.Equal({"Inserire dati mancanti"}, Ui.Messages)
                   Assert.Equal(Color.LightPink, s.TextBox_R_b.BackColor)
                   s.TextBox_R_b.Text = "300"
                   ' A checked CheckBox_polo with an empty pole box also counts as missing data;
                   ' this time only the draw button is pressed, without Button_mn first.
                   s.CheckBox_polo.Checked = True
                   s.TextBox_polo.Text = ""
                   s.Button_disegna_diagramma_mn.PerformClick()
                   Assert.Equal(Color.LightPink, s.TextBox_polo.BackColor)
               End Sub)
    End Sub

    <Fact>
    Sub Export_MN_txt_writes_the_points()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Dim t = Domain(s)
                   Ui.SaveAs = Ui.TempFile(".txt")
                   Dim file = Ui.SaveAs
                   s.Button_esporta_punti_mn_txt.PerformClick()
                   Dim lines = IO.File.ReadAllLines(file)
                   Assert.Equal(t.Rows.Count + 2, lines.Length)
                   Assert.Equal(Math.Round(CDbl(t.Rows(5)("N")), 3) & "   " & Math.Round(CDbl(t.Rows(5)("M")), 3) & "   " & Math.Round(CDbl(t.Rows(5)("χ")), 10), lines(7))
               End Sub)
    End Sub

    <Fact>
    Sub Export_MN_Excel_writes_xlsx_and_xls_workbooks()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Dim t = Domain(s)
                   For Each kind In {1, 2}
                       ' Kind 1 asks for .xlsx with filter 1 and kind 2 for .xls with filter 2,
                       ' and each file is reopened with the NPOI reader of that format, XSSF or
                       ' HSSF, so a file in the other format fails to load.
                       Ui.SaveAs = Ui.TempFile(If(kind = 1, ".xlsx", ".xls"))
                       Ui.SaveFilter = kind
                       Dim file = Ui.SaveAs
                       s.Button_esporta_punti_mn_xls.PerformClick()
                       Using fs = IO.File.OpenRead(file)
                           Dim book As IWorkbook = If(kind = 1, CType(New XSSFWorkbook(fs), IWorkbook), New HSSFWorkbook(fs))
                           Dim sheet = book.GetSheetAt(0)
                           ' The sheet must be named Point_M-X even for the M-N export; a new
                           ' sheet of the Excel stub starts as Foglio1, so this passes only if the
                           ' export renames it.
                           Assert.Equal("Point_M-X", sheet.SheetName)
                           Assert.Equal({"id", "N", "M", "χ"}, Enumerable.Range(0, 4).Select(Function(c) sheet.GetRow(0).GetCell(c).StringCellValue))
                           Assert.Equal("[kN]", sheet.GetRow(1).GetCell(1).StringCellValue)
                           ' Header and unit rows come first: table row 5 sits at sheet row 7
                           ' (0-based), which is Excel's row 8 after the stub shifts its 1-based
                           ' keys down by one, and the last row index plus one equals the table
                           ' rows plus those two.
                           Assert.Equal(CDbl(t.Rows(5)("N")), sheet.GetRow(7).GetCell(1).NumericCellValue, 6)
                           Assert.Equal(CDbl(t.Rows(5)("M")), sheet.GetRow(7).GetCell(2).NumericCellValue, 6)
                           Assert.Equal(t.Rows.Count + 2, sheet.LastRowNum + 1)
                       End Using
                   Next
               End Sub)
    End Sub
    <Fact>
    Sub Save_image_and_view_points_of_the_domain()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Dim t = Domain(s)
                   Dim file = Ui.TempFile(".jpg")
                   Ui.SaveAs = file
                   ' The saved image must be a real JPEG, compared by format GUID, of exactly the
                   ' chart's size.
                   s.Button_salva_diagramma_mn.PerformClick()
                   Using img As New Bitmap(file)
                       Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, img.RawFormat.Guid)
                       Assert.Equal(s.Chart_M_N.Size, img.Size)
                   End Using
                   s.Button_view_mn.PerformClick()
                   Dim v = Forms.View_Point_MN
                   Assert.True(v.Visible)
                   ' The points window must bind the very same DataTable instance, not a copy,
                   ' show only id, N, M and χ, and head the N column in kN.
                   Assert.Same(t, v.DataGridView_dominio.DataSource)
                   Assert.Equal({"id", "N", "M", "χ"}, v.DataGridView_dominio.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name))
                   Assert.Equal("N [kN]", v.DataGridView_dominio.Columns("N").HeaderText)
               End Sub)
    End Sub
End Class
