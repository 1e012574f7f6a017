Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel
Imports NPOI.HSSF.UserModel

Public Class DomainTests
    Private Shared Function Domain(s As RC_ABC.Solutore) As DataTable
        s.Button_mn.PerformClick()
        s.Button_disegna_diagramma_mn.PerformClick()
        Return s.dominio.Tables("M-N")
    End Function

    <Fact>
    Sub Draw_MN_computes_the_closed_domain_from_pure_tension_to_Nu()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   Dim t = Domain(s)
                   Dim nTension = -(402 + 1005) * 450 / 1.15 / 1000
                   Assert.Equal(nTension, CDbl(t.Rows(0)("N")), 3)
                   Assert.Equal(nTension, CDbl(t.Rows(t.Rows.Count - 1)("N")), 3)
                   Dim nMax = t.Rows.Cast(Of DataRow).Max(Function(r) CDbl(r("N")))
                   Assert.InRange(nMax, 2675.57 * 0.98, 2675.57 * 1.001)
                   Assert.Contains(t.Rows.Cast(Of DataRow), Function(r) CDbl(r("M")) > 100)
                   Assert.Contains(t.Rows.Cast(Of DataRow), Function(r) CDbl(r("M")) < -40)
                   Assert.Empty(Ui.Messages)
                   s.TextBox_m.Text = "500" ' the box labelled N
                   s.TextBox_n.Text = "120,5" ' the box labelled M
                   s.Button_visualizza_mn.PerformClick()
                   Dim p = s.Chart_M_N.Series("Series_M_N").Points.Single()
                   Assert.Equal({500, 120.5}, {p.XValue, p.YValues(0)})
               End Sub)
    End Sub

    <Fact>
    Sub Draw_MN_with_missing_data_asks_for_it()
        Ui.Run(Sub()
                   Dim s = Ui.Fresh()
                   Ui.FillRectangle(s)
                   s.TextBox_R_b.Text = ""
                   s.Button_mn.PerformClick()
                   s.Button_disegna_diagramma_mn.PerformClick()
                   Assert.Equal({"Inserire dati mancanti"}, Ui.Messages)
                   Assert.Equal(Color.LightPink, s.TextBox_R_b.BackColor)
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
                       Ui.SaveAs = Ui.TempFile(If(kind = 1, ".xlsx", ".xls"))
                       Ui.SaveFilter = kind
                       Dim file = Ui.SaveAs
                       s.Button_esporta_punti_mn_xls.PerformClick()
                       Using fs = IO.File.OpenRead(file)
                           Dim book As IWorkbook = If(kind = 1, CType(New XSSFWorkbook(fs), IWorkbook), New HSSFWorkbook(fs))
                           Dim sheet = book.GetSheetAt(0)
                           Assert.Equal("Point_M-X", sheet.SheetName)
                           Assert.Equal({"id", "N", "M", "χ"}, Enumerable.Range(0, 4).Select(Function(c) sheet.GetRow(0).GetCell(c).StringCellValue))
                           Assert.Equal("[kN]", sheet.GetRow(1).GetCell(1).StringCellValue)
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
                   s.Button_salva_diagramma_mn.PerformClick()
                   Using img As New Bitmap(file)
                       Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, img.RawFormat.Guid)
                       Assert.Equal(s.Chart_M_N.Size, img.Size)
                   End Using
                   s.Button_view_mn.PerformClick()
                   Dim v = Forms.View_Point_MN
                   Assert.True(v.Visible)
                   Assert.Same(t, v.DataGridView_dominio.DataSource)
                   Assert.Equal({"id", "N", "M", "χ"}, v.DataGridView_dominio.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name))
                   Assert.Equal("N [kN]", v.DataGridView_dominio.Columns("N").HeaderText)
               End Sub)
    End Sub
End Class
