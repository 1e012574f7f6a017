' Handles the form's buttons for the M-N results: saving the chart as a JPEG picture, plotting one
' point typed by the user, showing the domain table in a separate grid window, and exporting that
' table to an Excel workbook or a text file. The grid window and both exports read the "M-N" table
' of the shared dominio data set, which has to be filled before they run. The grid picks its
' columns by name, while the exports take the first four columns by position. Every save starts
' from a SaveFileDialog opened in the user's documents folder and ends with a confirmation
' message.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D

Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the chart as it is currently drawn to the chosen path. The encoding is JPEG whichever
    ''' filter or extension the user picked, so a name chosen under All files still gets JPEG data.
    ''' </summary>
    Private Sub Button_salva_diagramma_mn_Click(sender As System.Object, e As System.EventArgs) Handles Button_salva_diagramma_mn.Click
        Dim percorso_file As String

        Dim Salva_dialog As New SaveFileDialog
        With Salva_dialog
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            .Filter = "File jpg (*.jpg)|*.jpg|All files (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            .Title = "Salva con nome..."

            If Salva_dialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim nomefile As String = .FileName
                percorso_file = .FileName
                Chart_M_N.SaveImage(percorso_file, Imaging.ImageFormat.Jpeg)

                MessageBox.Show("Salvataggio completato", _
                            "Informazione", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If

        End With

    End Sub


    Private Sub Button_visualizza_mn_Click(sender As System.Object, e As System.EventArgs) Handles Button_visualizza_mn.Click
        Dim N As Double
        Dim M As Double

        ' Both boxes must hold numbers. The text is converted implicitly with the current culture.
        If IsNumeric(TextBox_m.Text) And IsNumeric(TextBox_n.Text) Then
            ' M goes on the X axis and N on the Y axis. Clearing the series first keeps only the
            ' latest point, so M = 120, N = -500 replaces any earlier marker with the single point
            ' (120, -500).
            N = TextBox_n.Text
            M = TextBox_m.Text
            Chart_M_N.Series("Series_M_N").Points.Clear()
            Chart_M_N.Series("Series_M_N").Points.AddXY(M, N)
        End If

    End Sub

    Private Sub Button_view_mn_Click(sender As System.Object, e As System.EventArgs) Handles Button_view_mn.Click
        ' Does nothing when utilizzo_dominio is False.
        If utilizzo_dominio Then
            With View_Point_MN
                ' Shown before binding, as View_Point_MX is: Mono rebuilds the columns of a grid
                ' bound before its form is first shown, losing the settings below.
                .Show()
                .DataGridView_dominio.DataSource = dominio.Tables("M-N")
                ' Only id, N, M and χ stay visible. The other columns are hidden but still get
                ' formats below, which take effect if they are shown again.
                .DataGridView_dominio.Columns("id").Visible = True
                .DataGridView_dominio.Columns("N").Visible = True
                .DataGridView_dominio.Columns("M").Visible = True
                .DataGridView_dominio.Columns("χ").Visible = True
                .DataGridView_dominio.Columns("x").Visible = False

                .DataGridView_dominio.Columns("esl").Visible = False
                .DataGridView_dominio.Columns("eil").Visible = False
                .DataGridView_dominio.Columns("ssl").Visible = False
                .DataGridView_dominio.Columns("sil").Visible = False
                .DataGridView_dominio.Columns("psi").Visible = False
                .DataGridView_dominio.Columns("lambda").Visible = False
                .DataGridView_dominio.Columns("Rcc").Visible = False
                .DataGridView_dominio.Columns("Rss").Visible = False
                .DataGridView_dominio.Columns("Rsi").Visible = False
                .DataGridView_dominio.Columns("bcc").Visible = False
                .DataGridView_dominio.Columns("bss").Visible = False
                .DataGridView_dominio.Columns("bsi").Visible = False

                .DataGridView_dominio.Columns("esl").DefaultCellStyle.Format = "0.000000"
                .DataGridView_dominio.Columns("eil").DefaultCellStyle.Format = "0.000000"
                .DataGridView_dominio.Columns("ssl").DefaultCellStyle.Format = "0.00"
                .DataGridView_dominio.Columns("sil").DefaultCellStyle.Format = "0.00"

                .DataGridView_dominio.Columns("psi").DefaultCellStyle.Format = "0.0000"
                .DataGridView_dominio.Columns("lambda").DefaultCellStyle.Format = "0.0000"

                .DataGridView_dominio.Columns("Rcc").DefaultCellStyle.Format = "0.00"
                .DataGridView_dominio.Columns("Rss").DefaultCellStyle.Format = "0.00"
                .DataGridView_dominio.Columns("Rsi").DefaultCellStyle.Format = "0.00"
                .DataGridView_dominio.Columns("bcc").DefaultCellStyle.Format = "0.00"
                .DataGridView_dominio.Columns("bss").DefaultCellStyle.Format = "0.00"
                .DataGridView_dominio.Columns("bsi").DefaultCellStyle.Format = "0.00"

                .DataGridView_dominio.Columns("N").HeaderText = "N [kN]"
                .DataGridView_dominio.Columns("M").HeaderText = "M [kN m]"
                ' The header uses a plain X for the χ column.
                .DataGridView_dominio.Columns("χ").HeaderText = "X [mm^(-1)]"

                .DataGridView_dominio.Columns("id").Width = 30
                .DataGridView_dominio.Columns("N").Width = 80
                .DataGridView_dominio.Columns("M").Width = 90
                .DataGridView_dominio.Columns("χ").Width = 110


                .DataGridView_dominio.Columns("N").DefaultCellStyle.Format = "0.00"
                .DataGridView_dominio.Columns("M").DefaultCellStyle.Format = "0.00"
                ' Scientific format suits the small curvature values, for example 0.0000123 shows
                ' as 1.230E-05.
                .DataGridView_dominio.Columns("χ").DefaultCellStyle.Format = "0.000E-00"
            End With
        End If
    End Sub


    ''' <summary>
    ''' A first late-bound Excel instance is started only to read its version number, which decides
    ''' both the file types offered and the save format. It is quit at once, and a second,
    ''' early-bound instance does the writing.
    ''' </summary>
    Private Sub Button_esporta_punti_mn_Click(sender As System.Object, e As System.EventArgs) Handles Button_esporta_punti_mn_xls.Click
        Dim xlapp As Object
        Dim xlversion As Integer

        'Richiede che sia abilitato Tools -> Reference -> Microsoft Excel 11.0(12.0) Object Library
        '*******************************************************************
        Try
            xlapp = CreateObject("Excel.Application")
            xlversion = xlapp.Version
            xlapp.Quit()
            xlapp = Nothing
        Catch
            Stop
        End Try

        '*******************************************************************
        Dim Salva_dialog As New SaveFileDialog

        With Salva_dialog
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            ' Versions 11 to 19 offer xlsx first and xls second. Any other value, including the
            ' default 0, offers xls only.
            If xlversion > 10 And xlversion < 20 Then
                .Filter = "File xlsx_Excel 2007-2013 (*.xlsx)|*.xlsx|File xls_Excel 2000-2007 (*.xls)|*.xls|All files (*.*)|*.*"
            Else
                .Filter = "File xls_Excel (*.xls)|*.xls|All files (*.*)|*.*"
            End If
            .FilterIndex = 1
            .RestoreDirectory = True
            .Title = "Salva con nome..."
            .FileName = "Punti M-N"

            If Salva_dialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim nomefile As String = .FileName
                Dim percorso_file As String = .FileName


                '... Ottenimento riferimenti agli oggetti server di Excel
                Dim objExcel As New Microsoft.Office.Interop.Excel.Application
                ' Hidden, and with alerts off, so SaveAs overwrites an existing file without
                ' asking.
                objExcel.Visible = False
                objExcel.DisplayAlerts = False

                Dim objWorkbook As Microsoft.Office.Interop.Excel.Workbook = objExcel.Workbooks.Add
                Dim objActiveSheet As Microsoft.Office.Interop.Excel.Worksheet = DirectCast(objWorkbook.ActiveSheet(), _
                Microsoft.Office.Interop.Excel.Worksheet)

                objActiveSheet.Name = "Point_M-X"

                Cursor.Current = Cursors.WaitCursor

                ' i is the sheet row minus one. The first DataRow makes i = 2 and goes to row 3,
                ' leaving row 1 for column names and row 2 for units. Names are written while
                ' handling the first DataRow and units while handling the second, so a one-row
                ' table gets no units row and an empty table gets neither.
                Dim i As Integer = 1

                For Each rig As DataRow In dominio.Tables("M-N").Rows
                    i += 1

                    If i = 2 Then
                        objActiveSheet.Cells(1, 1) = dominio.Tables("M-N").Columns(0).ColumnName
                    Else
                        If i = 3 Then
                            objActiveSheet.Cells(2, 1) = "[-]"
                        End If
                    End If
                    ' Each value is copied as it comes from the DataRow, with no rounding. Display
                    ' precision is set afterwards by the number formats.
                    objActiveSheet.Cells(i + 1, 1) = rig(0)

                    If i = 2 Then
                        objActiveSheet.Cells(1, 2) = dominio.Tables("M-N").Columns(1).ColumnName
                    Else
                        If i = 3 Then
                            objActiveSheet.Cells(2, 2) = "[kN]"
                        End If
                    End If
                    objActiveSheet.Cells(i + 1, 2) = rig(1)

                    If i = 2 Then
                        objActiveSheet.Cells(1, 3) = dominio.Tables("M-N").Columns(2).ColumnName
                    Else
                        If i = 3 Then
                            objActiveSheet.Cells(2, 3) = "[kNm]"
                        End If
                    End If
                    objActiveSheet.Cells(i + 1, 3) = rig(2)


                    If i = 2 Then
                        objActiveSheet.Cells(1, 4) = dominio.Tables("M-N").Columns(3).ColumnName
                    Else
                        If i = 3 Then
                            objActiveSheet.Cells(2, 4) = "[1/mm]"
                        End If
                    End If
                    objActiveSheet.Cells(i + 1, 4) = rig(3)
                Next

                ' Ranges run from row 1 to row i+1, the last data row. With 50 DataRows, i ends at
                ' 51 and the formats cover rows 1 to 52.
                With DirectCast(objActiveSheet, Microsoft.Office.Interop.Excel._Worksheet)
                    .Range(objActiveSheet.Cells(1, 1), objActiveSheet.Cells(1, 4)).Font.Bold = True
                    .Range(objActiveSheet.Cells(1, 1), objActiveSheet.Cells(1, 4)).Font.Size = 12

                    .Range(objActiveSheet.Cells(1, 2), objActiveSheet.Cells(i + 1, 2)).NumberFormat = "0.00"
                    .Range(objActiveSheet.Cells(1, 3), objActiveSheet.Cells(i + 1, 3)).NumberFormat = "0.00"
                    ' These number formats also cover the header cells. Those hold text, so their
                    ' display does not change.
                    .Range(objActiveSheet.Cells(1, 4), objActiveSheet.Cells(i + 1, 4)).NumberFormat = "0.000E-00"

                End With


                ' Narrow first column for the index, wider ones for the numeric values.
                objActiveSheet.Columns(1).ColumnWidth = 5
                objActiveSheet.Columns(2).ColumnWidth = 15
                objActiveSheet.Columns(3).ColumnWidth = 15
                objActiveSheet.Columns(4).ColumnWidth = 15

                objActiveSheet.Columns(1).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                objActiveSheet.Columns(2).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                objActiveSheet.Columns(3).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                objActiveSheet.Columns(4).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                objActiveSheet = Nothing

                ' FilterIndex is the one the user chose in the dialog. With the two-format list,
                ' index 1 (xlsx) and index 3 (All files) save as Open XML, and index 2 saves in
                ' the older xls format. Other versions save a copy to the path without naming a
                ' format.
                If xlversion > 10 And xlversion < 20 Then
                    If .FilterIndex = 1 Or .FilterIndex = 3 Then
                        objWorkbook.SaveAs(percorso_file, Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook)
                    Else
                        objWorkbook.SaveAs(percorso_file, Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8)
                    End If
                Else
                    objWorkbook.SaveCopyAs(percorso_file)

                End If


                ' The workbook is closed before Excel is quit, so Quit does not run while a
                ' workbook is still open.
                objWorkbook.Close()
                objWorkbook = Nothing

                objExcel.Quit()

                Cursor.Current = Cursors.Default

                ' Two rounds of waiting for finalizers and collecting let the COM wrappers
                ' released above be freed, so the hidden Excel process can end after Quit.
                GC.WaitForPendingFinalizers()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()


                MessageBox.Show("Salvataggio Completato", _
                            "Informazione", MessageBoxButtons.OK, MessageBoxIcon.None)

            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes two header lines, then one line per DataRow with the second, third and fourth columns
    ''' separated by three spaces. The first column is left out.
    ''' </summary>
    Private Sub Button_esporta_punti_mn_txt_Click(sender As System.Object, e As System.EventArgs) Handles Button_esporta_punti_mn_txt.Click
        Dim Salva_dialog As New SaveFileDialog
        Dim percorso_file As String

        With Salva_dialog
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            .Filter = "File di testo (*.txt)|*.txt|All files (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            .Title = "Salva con nome..."
            .FileName = "Punti M-N"

            If Salva_dialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim nomefile As String = .FileName
                percorso_file = .FileName

                '********************************
                Dim objWriter As New System.IO.StreamWriter(percorso_file)

                objWriter.WriteLine("  N      M        X")
                objWriter.WriteLine("[kN]   [kNm]   [1/mm]")

                Dim i As Integer = 1

                For Each rig As DataRow In dominio.Tables("M-N").Rows
                    i += 1
                    ' N and M are rounded to 3 decimals and curvature to 10, so 1234.56789 is
                    ' written as 1234.568. Numbers are written in the current culture's format.
                    objWriter.Write(Math.Round(rig(1), 3))
                    objWriter.Write("   ")
                    objWriter.Write(Math.Round(rig(2), 3))
                    objWriter.Write("   ")
                    objWriter.Write(Math.Round(rig(3), 10))
                    objWriter.WriteLine("")

                Next
                ' Closing flushes the buffered text to disk, so it must come before the
                ' confirmation message.
                objWriter.Close()
                '***************************

                GC.WaitForPendingFinalizers()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()

                MessageBox.Show("Salvataggio Completato", _
                            "Informazione", MessageBoxButtons.OK, MessageBoxIcon.None)

            End If
        End With
    End Sub
End Class
