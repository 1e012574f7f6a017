' Exports the M-X curve points (the χ and M columns of the "M-X" table in `database`) either to an
' Excel workbook through Office interop or to a plain text file, toggles the form to the M-N
' panel, and checks the M-N inputs for empty fields. Both export handlers share the same steps:
' they return early when TextBox_mcr is empty, and they write the cracking (Xcr/Mcr) and yield
' (Xy/My) points only when those text boxes don't hold the "Non Disponibile" or "Unavailable"
' marker. In the Excel export, the version number of a first, throw-away Excel instance decides
' both the save-dialog filters and how the workbook is saved. verify_mn paints every empty
' required field pink and reports any missing field through p.
Imports System.IO
Imports System.IO.File
Imports Microsoft.Office.Interop

Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    'esporta lista punti xls
    Private Sub Button_esporta_punti_mx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_esporta_punti_mx_xls.Click
        'controllo esistenza soluzione
        If TextBox_mcr.Text = "" Then
            ' An empty TextBox_mcr is treated as "no solution computed yet", so the handler
            ' exports nothing and shows no message.
            Exit Sub
        End If
        'dichiaro la variabile del percorso del file
        Dim percorso As String 'maledetto oracolo di Excel
        ' This late-bound instance exists only to read the installed version and is quit at once;
        ' if the version is never read, vers stays 0.
        Dim xlapp As Object = CreateObject("Excel.Application")
        Dim vers As Integer
        If Not xlapp Is Nothing Then
            'permette di capire dove cercare il file txt
            vers = Val(xlapp.Version) 'numero versione
            xlapp.Quit()
            xlapp = Nothing
        Else
            Stop
        End If

        'definisco impostazioni finestra salvataggio
        Dim sfd As New SaveFileDialog()
        sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' A version from 11 to 19 offers three filters (1 = xlsx, 2 = xls, 3 = all files), and the
        ' save step below relies on these index values; any other version, including 0, offers
        ' only xls and all files.
        If vers > 10 And vers < 20 Then
            'se la versione di excel è 2007 o successive
            sfd.Filter = "File xlsx_Excel 2007-2013 (*.xlsx)|*.xlsx|File xls_Excel 2000-2007 (*.xls)|*.xls|All files (*.*)|*.*"
        Else
            'se la versione di excel è 2000 o 2003
            sfd.Filter = "File xls_Excel (*.xls)|*.xls|All files (*.*)|*.*"
        End If
        sfd.FilterIndex = 1
        sfd.RestoreDirectory = True
        sfd.Title = "Salva con nome..."
        sfd.FileName = "Punti M-X"
        ' Everything below runs only when the user confirms the dialog; Cancel leaves no file and
        ' starts no Excel process.
        If sfd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            'definisco la variabile percorso
            percorso = sfd.FileName
            Dim fileExcel As String = sfd.FileName

            'Start Excel and get Application object
            Dim ogg_applic_excel As New Excel.Application
            Dim wb_excel As Excel.Workbook
            Dim ws_excel As Excel.Worksheet
            Dim i As Integer
            Dim colonna_temp As Double

            ' The instance is hidden, and alerts are off so that SaveAs over an existing file does
            ' not stop on an overwrite prompt.
            ogg_applic_excel.Visible = False
            ogg_applic_excel.DisplayAlerts = False
            wb_excel = ogg_applic_excel.Workbooks.Add
            ws_excel = wb_excel.ActiveSheet
            ws_excel.Name = "Point_M-X"

            ' son condito...
            Cursor.Current = Cursors.WaitCursor

            'scrittura
            'intestazione
            i = 1

            For Each row As DataRow In database.Tables("M-X").Rows
                i += 1
                If i = 2 Then
                    ws_excel.Cells(1, 1) = database.Tables("M-X").Columns("id").ColumnName
                ElseIf i = 3 Then
                    ws_excel.Cells(2, 1) = "[-]"
                End If
                ws_excel.Cells(i + 1, 1) = row("id")
                If i = 2 Then
                    ws_excel.Cells(1, 2) = "X"
                ElseIf i = 3 Then
                    ws_excel.Cells(2, 2) = "[1/mm]"
                End If
                ' Column 2 holds the χ column under the header "X", so the sheet header differs
                ' from the table's column name.
                ws_excel.Cells(i + 1, 2) = row("χ")
                If i = 2 Then
                    ws_excel.Cells(1, 3) = database.Tables("M-X").Columns("M").ColumnName
                ElseIf i = 3 Then
                    ws_excel.Cells(2, 3) = "[kNm]"
                End If
                ws_excel.Cells(i + 1, 3) = row("M")
            Next

            'xcr
            ws_excel.Cells(1, 5) = "Xcr"
            ws_excel.Cells(2, 5) = "[1/mm]"
            ws_excel.Cells(1, 6) = "Mcr"
            ws_excel.Cells(2, 6) = "[kNm]"
            ' CDbl parses with the current culture, so the Xcr and Mcr boxes must hold numbers in
            ' that format, or the export stops with a conversion exception.
            If Not (TextBox_mcr.Text = "Non Disponibile" Or TextBox_mcr.Text = "Unavailable") Then
                colonna_temp = CDbl(TextBox_xcr.Text)
                ws_excel.Cells(3, 5) = colonna_temp
                colonna_temp = CDbl(TextBox_mcr.Text)
                ws_excel.Cells(3, 6) = colonna_temp
            End If

            'xy
            ws_excel.Cells(1, 8) = "Xy"
            ws_excel.Cells(2, 8) = "[1/mm]"
            ws_excel.Cells(1, 9) = "My"
            ws_excel.Cells(2, 9) = "[kNm]"
            If Not (TextBox_my.Text = "Non Disponibile" Or TextBox_my.Text = "Unavailable") Then
                colonna_temp = CDbl(TextBox_xy.Text)
                ws_excel.Cells(3, 8) = colonna_temp
                colonna_temp = CDbl(TextBox_my.Text)
                ws_excel.Cells(3, 9) = colonna_temp
            End If

            'Then change the range font to bold.
            ws_excel.Range(ws_excel.Cells(1, 1), ws_excel.Cells(1, 9)).Font.Bold = True
            ws_excel.Range(ws_excel.Cells(1, 1), ws_excel.Cells(1, 9)).Font.Size = 12

            'formatto formati numerici
            ws_excel.Range(ws_excel.Cells(1, 2), ws_excel.Cells(i + 1, 2)).NumberFormat = "0.000E-00"
            ws_excel.Range(ws_excel.Cells(3, 5), ws_excel.Cells(3, 5)).NumberFormat = "0.000E-00"
            ws_excel.Range(ws_excel.Cells(3, 8), ws_excel.Cells(3, 8)).NumberFormat = "0.000E-00"
            ws_excel.Range(ws_excel.Cells(1, 3), ws_excel.Cells(i + 1, 3)).NumberFormat = "0.000"
            ws_excel.Range(ws_excel.Cells(3, 6), ws_excel.Cells(3, 6)).NumberFormat = "0.000"
            ws_excel.Range(ws_excel.Cells(3, 9), ws_excel.Cells(3, 9)).NumberFormat = "0.000"

            'setto la larghezza delle colonne
            ws_excel.Columns(1).ColumnWidth = 5 'id
            ws_excel.Columns(2).ColumnWidth = 15
            ws_excel.Columns(3).ColumnWidth = 15
            ws_excel.Columns(5).ColumnWidth = 15
            ws_excel.Columns(6).ColumnWidth = 15
            ws_excel.Columns(8).ColumnWidth = 15
            ws_excel.Columns(9).ColumnWidth = 15

            'faccio l'allineamento a centro
            ws_excel.Columns(1).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            ws_excel.Columns(2).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            ws_excel.Columns(3).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            ws_excel.Columns(5).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            ws_excel.Columns(6).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            ws_excel.Columns(8).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            ws_excel.Columns(9).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

            'chiudo worksheet
            ws_excel = Nothing


            ' ***************** salvo file
            If vers > 10 And vers < 20 Then
                If sfd.FilterIndex = 1 Or sfd.FilterIndex = 3 Then
                    ' SaveAs(NomeFile,Formato(xlOpenXMLWorkbook,xlWorkbookNormal),Password de proteggere,Scrivi riserva un altro(False),xlNoChange,xlLocalSessionChanges)
                    wb_excel.SaveAs(percorso, Excel.XlFileFormat.xlOpenXMLWorkbook, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, _
                                       Excel.XlSaveAsAccessMode.xlNoChange, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value)
                Else
                    wb_excel.SaveAs(percorso, Excel.XlFileFormat.xlExcel8, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, _
                                       Excel.XlSaveAsAccessMode.xlNoChange, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value, Reflection.Missing.Value)

                End If

            Else
                wb_excel.SaveCopyAs(percorso)


            End If

            'chiudo e libero la memoria
            wb_excel.Close()
            wb_excel = Nothing
            ogg_applic_excel.Quit()


            ' Normalcursor
            Cursor.Current = Cursors.Default
            GC.WaitForPendingFinalizers()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
            ' The confirmation appears only after cleanup, so the Excel process is already quit
            ' when the user sees it.
            MessageBox.Show("Salvataggio Completato", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.None)


        End If   'chiudo primo if

    End Sub

    'esporta lista punti txt
    Private Sub Button_esporta_punti_mx_txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_esporta_punti_mx_txt.Click

        'controllo esistenza soluzione
        If TextBox_mcr.Text = "" Then
            ' This is the same "no solution" guard as in the Excel export.
            Exit Sub
        End If
        'dichiaro la variabile del percorso del file
        Dim percorso As String
        'definisco impostazioni finestra salvataggio
        Dim sfd As New SaveFileDialog()
        sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        sfd.Filter = "File di testo (*.txt)|*.txt|All files (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.RestoreDirectory = True
        sfd.Title = "Salva con nome..."
        sfd.FileName = "Punti M-X"
        If sfd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            'definisco la variabile percorso
            percorso = sfd.FileName
            Dim fileExcel As String = sfd.FileName

            Dim i As Integer
            Dim colonna_temp As Double

            'Apertura File
            Dim fs As System.IO.StreamWriter
            ' Creating the StreamWriter on the chosen path replaces any existing file with that
            ' name.
            fs = New System.IO.StreamWriter(percorso)

            'scrittura
            'intestazione
            fs.WriteLine("  X        M")
            fs.WriteLine("[1/mm]   [kNm]")
            i = 1
            ' Each line is χ rounded to 10 decimals, three spaces, then M rounded to 3 decimals,
            ' matching the precision of the Excel number formats.
            For Each row As DataRow In database.Tables("M-X").Rows
                i += 1
                fs.Write(Math.Round(row("χ"), 10))
                fs.Write("   ")
                fs.Write(Math.Round(row("M"), 3))
                fs.WriteLine("")
            Next

            'xcr
            fs.WriteLine("")
            If Not (TextBox_mcr.Text = "Non Disponibile" Or TextBox_mcr.Text = "Unavailable") Then
                fs.WriteLine(" Xcr      Mcr")
                fs.WriteLine("[1/mm]   [kNm]")
                colonna_temp = CDbl(TextBox_xcr.Text)
                fs.Write(Math.Round(colonna_temp, 10))
                fs.Write("   ")
                colonna_temp = CDbl(TextBox_mcr.Text)
                fs.Write(Math.Round(colonna_temp, 3))
                fs.WriteLine("")
                fs.WriteLine("")
            End If

            'xy
            If Not (TextBox_my.Text = "Non Disponibile" Or TextBox_my.Text = "Unavailable") Then
                fs.WriteLine("  Xy      My")
                fs.WriteLine("[1/mm]   [kNm]")
                colonna_temp = CDbl(TextBox_xy.Text)
                fs.Write(Math.Round(colonna_temp, 10))
                fs.Write("   ")
                colonna_temp = CDbl(TextBox_my.Text)
                fs.Write(Math.Round(colonna_temp, 3))
                fs.WriteLine("")
            End If

            ' ***************** salvo file
            fs.Close()
            GC.WaitForPendingFinalizers()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
            MessageBox.Show("Salvataggio Completato", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.None)

        End If   'chiudo primo if

    End Sub

    ''' <summary>
    ''' Switches the form to M-N mode: the M-N button is shown as selected, the M-X button returns
    ''' to WhiteSmoke, and only the M-N panel stays visible.
    ''' </summary>
    Private Sub Button_mn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_mn.Click
        Button_mx.BackColor = Color.WhiteSmoke
        Button_mn.BackColor = Color.DarkGray
        Panel_mx.Visible = False
        Panel_mn.Visible = True
    End Sub

    ''' <summary>
    ''' p is reset to 0, and each empty required field sets it to 1 and turns its box pink. Every
    ''' field is checked instead of stopping at the first gap, so all missing inputs are highlighted
    ''' together. The result comes back both through ByRef p and as the return value. The colors are
    ''' never reset here, so a field fixed since the last call stays pink unless other code changes
    ''' it. Text made only of spaces counts as filled.
    ''' </summary>
    Public Function verify_mn(ByRef p As Integer)
        p = 0
        'verifica dati sezione
        If sez_rettangolare = 1 Then
            If TextBox_R_b.Text = "" Then
                p = 1
                TextBox_R_b.BackColor = Color.LightPink
            End If
            If TextBox_R_H.Text = "" Then
                p = 1
                TextBox_R_H.BackColor = Color.LightPink
            End If
            If TextBox_R_cs.Text = "" Then
                p = 1
                TextBox_R_cs.BackColor = Color.LightPink
            End If
            If TextBox_R_ci.Text = "" Then
                p = 1
                TextBox_R_ci.BackColor = Color.LightPink
            End If
            If TextBox_R_Asl.Text = "" Then
                p = 1
                TextBox_R_Asl.BackColor = Color.LightPink
            End If
            If TextBox_R_Ail.Text = "" Then
                p = 1
                TextBox_R_Ail.BackColor = Color.LightPink
            End If
        End If
        ' The rectangular and T-section groups are checked on independent flags, so both groups
        ' are checked when both flags are 1.
        If sez_T = 1 Then
            If TextBox_T_Bg.Text = "" Then
                p = 1
                TextBox_T_Bg.BackColor = Color.LightPink
            End If
            If TextBox_T_Bp.Text = "" Then
                p = 1
                TextBox_T_Bp.BackColor = Color.LightPink
            End If
            If TextBox_T_Hg.Text = "" Then
                p = 1
                TextBox_T_Hg.BackColor = Color.LightPink
            End If
            If TextBox_T_Hp.Text = "" Then
                p = 1
                TextBox_T_Hp.BackColor = Color.LightPink
            End If
            If TextBox_T_cs.Text = "" Then
                p = 1
                TextBox_T_cs.BackColor = Color.LightPink
            End If
            If TextBox_T_ci.Text = "" Then
                p = 1
                TextBox_T_ci.BackColor = Color.LightPink
            End If
            If TextBox_T_Asl.Text = "" Then
                p = 1
                TextBox_T_Asl.BackColor = Color.LightPink
            End If
            If TextBox_T_Ail.Text = "" Then
                p = 1
                TextBox_T_Ail.BackColor = Color.LightPink
            End If
        End If
        'verifica dati materiali
        If TextBox_fck.Text = "" Then
            p = 1
            TextBox_fck.BackColor = Color.LightPink
        End If
        If TextBox_k.Text = "" Then
            p = 1
            TextBox_k.BackColor = Color.LightPink
        End If
        ' Each of these four fields is required only while its checkbox is ticked; an unticked box
        ' skips the check.
        If CheckBox_ec0.Checked = True Then
            If TextBox_ec0.Text = "" Then
                p = 1
                TextBox_ec0.BackColor = Color.LightPink
            End If
        End If
        If CheckBox_ecu.Checked = True Then
            If TextBox_ecu.Text = "" Then
                p = 1
                TextBox_ecu.BackColor = Color.LightPink
            End If
        End If
        If CheckBox_epsm.Checked = True Then
            If TextBox_epsm.Text = "" Then
                p = 1
                TextBox_epsm.BackColor = Color.LightPink
            End If
        End If
        If CheckBox_polo.Checked = True Then
            If TextBox_polo.Text = "" Then
                p = 1
                TextBox_polo.BackColor = Color.LightPink
            End If
        End If
        If TextBox_dmax.Text = "" Then
            p = 1
            TextBox_dmax.BackColor = Color.LightPink
        End If
        If TextBox_fyk.Text = "" Then
            p = 1
            TextBox_fyk.BackColor = Color.LightPink
        End If
        If TextBox_Es.Text = "" Then
            p = 1
            TextBox_Es.BackColor = Color.LightPink
        End If
        If TextBox_euk.Text = "" Then
            p = 1
            TextBox_euk.BackColor = Color.LightPink
        End If
        If TextBox_snellezza.Text = "" Then
            p = 1
            TextBox_snellezza.BackColor = Color.LightPink
        End If

        ' TextBox_p is checked last; any earlier failure has already set p to 1, so this check can
        ' only confirm it.
        If TextBox_p.Text = "" Then
            p = 1
            TextBox_p.BackColor = Color.LightPink
        End If
        Return p
    End Function

End Class
