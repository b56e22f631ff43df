Imports Microsoft.Office.Interop

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the target path
    ''' Udir\ExcelNominas\&lt;sNombrePat&gt;\&lt;AnoInUse&gt;\PagoDedGen\Nómina de
    ''' &lt;FechaEnUso&gt;.&lt;ExcelExt&gt;, stops if that file is locked or the user declines
    ''' replacing it, then writes one sheet row per grid row, saves, and opens the workbook.
    ''' </summary>
    Private Sub ProcesarMosNomExcelTipo5()
        Dim appDir As String

        'Directorio para guardar Pagos de Nomina
        appDir = Udir & "\ExcelNominas\"
        If Not IO.Directory.Exists(appDir) Then IO.Directory.CreateDirectory(appDir)

        appDir = appDir & SysDatos.sNombrePat & "\" & _
                 AnoInUse & "\" & _
                 "PagoDedGen\"
        Fder = appDir

        If Not IO.Directory.Exists(appDir) Then IO.Directory.CreateDirectory(appDir)

        ' From here on appDir holds the full workbook file name, not a folder.
        appDir = appDir & "Nómina de " & FechaEnUso & "." & ExcelExt
        'Revisar que no haya ya un archivo de Excel con el mismo nombre
        If IO.File.Exists(appDir) Then
            ' The file is opened with an exclusive read/write lock only as a probe; if another
            ' process such as Excel holds it, the open throws and the export is abandoned through
            ' Cont.
            Try
                Dim fnum As Short
                fnum = FreeFile()
                FileOpen(fnum, appDir, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fnum)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo Cont
            End Try
        End If

        ' Reached only when an existing file is not locked; the dialog leaves the user's choice in
        ' answer, 0 skips the export, 1 deletes the old file, and any other value goes on without
        ' deleting.
        If IO.File.Exists(appDir) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            'answer =  0 = No / Cancel
            'answer = 1 = Si borrar file
            If answer = 0 Then GoTo Cont
            If answer = 1 Then IO.File.Delete(appDir)
        End If

        FileToSave = appDir
        '------------------------------------------------
        i2 = UltraGrid1.Rows.Count + 1
        '------------------------------------------------
        Label8.Visible = True
        ' Sheet row 1 holds headers, so with 10 grid rows i2 is 11 and Maximum is 13; one step
        ' here, one per row, and the bar is forced to Maximum once the loop ends.
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        Label6.Visible = False

        'Excel STUFF
        If rb1.Checked Or rb2.Checked Or rb3.Checked Or rb4.Checked Or rb5.Checked Then
            ' Any checked option hands the whole export to ProcesarMosNomExcelTipo5a and returns
            ' at once, without the completion message or the cleanup at Cont.
            ProcesarMosNomExcelTipo5a()
            Exit Sub
        End If
        ' Late-bound Excel instance with a new workbook; everything goes on its first sheet.
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)

        oSheet.Range("A1", "S1").Cells.HorizontalAlignment = Excel.Constants.xlCenter

        ' Formats reach down to row i2, which at this point is the last data row.
        oSheet.Range("C2", "R" & i2).Cells.HorizontalAlignment = Excel.Constants.xlRight

        oSheet.Range("A" & CStr(2), "A" & CStr(i2)).Cells.ColumnWidth = 32
        oSheet.Range("B" & CStr(2), "Q" & CStr(i2)).Cells.ColumnWidth = 12
        oSheet.Range("R" & CStr(2), "R" & CStr(i2)).Cells.ColumnWidth = 14

        oSheet.Range("C2", "S" & i2).Cells.NumberFormat = "##,###,###.00"

        oSheet.Name = "Nóminas5"
        'Insertion Headers
        oSheet.Range("A1").Value = "Código Empleado"
        oSheet.Range("B1").Value = "Num Ck"
        oSheet.Range("C1").Value = "Pago Trib"
        oSheet.Range("D1").Value = "Sueldos"
        oSheet.Range("E1").Value = "Regular"
        oSheet.Range("F1").Value = "Extras"
        oSheet.Range("G1").Value = "Vac"
        oSheet.Range("H1").Value = "Enf"
        oSheet.Range("I1").Value = "Mat"
        oSheet.Range("J1").Value = "Bono"
        oSheet.Range("K1").Value = "Prop"
        oSheet.Range("L1").Value = "Otros"
        oSheet.Range("M1").Value = "T.Pagos"
        oSheet.Range("N1").Value = "S Soc"
        oSheet.Range("O1").Value = "Itax"
        oSheet.Range("P1").Value = "Sinot"
        oSheet.Range("Q1").Value = "SCho"
        oSheet.Range("R1").Value = "O Ded"
        oSheet.Range("S1").Value = "Neto"
        ' i3 is the sheet row being written; it starts below the headers and rises once per grid
        ' row.
        i3 = 2
        ' Lets the form repaint before the row loop starts.
        System.Windows.Forms.Application.DoEvents()

        Try
            With UltraGrid1
                If .Rows.Count > -1 Then
                    Dim rRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                    For Each rRow In .Rows
                        ' i2 is reused here as the grid row index, so the row count is no longer
                        ' held after this point.
                        i2 = rRow.Index

                        ' Cells are copied by position, grid cell 0 to column A through cell 18 to
                        ' column S, so the grid's column order must match the headers written
                        ' above.
                        oSheet.Range("A" & CStr(i3)).Value = .Rows(i2).Cells.Item(0).Value
                        oSheet.Range("B" & CStr(i3)).Value = .Rows(i2).Cells.Item(1).Value
                        oSheet.Range("C" & CStr(i3)).Value = .Rows(i2).Cells.Item(2).Value
                        oSheet.Range("D" & CStr(i3)).Value = .Rows(i2).Cells.Item(3).Value
                        oSheet.Range("E" & CStr(i3)).Value = .Rows(i2).Cells.Item(4).Value
                        oSheet.Range("F" & CStr(i3)).Value = .Rows(i2).Cells.Item(5).Value
                        oSheet.Range("G" & CStr(i3)).Value = .Rows(i2).Cells.Item(6).Value
                        oSheet.Range("H" & CStr(i3)).Value = .Rows(i2).Cells.Item(7).Value
                        oSheet.Range("I" & CStr(i3)).Value = .Rows(i2).Cells.Item(8).Value
                        oSheet.Range("J" & CStr(i3)).Value = .Rows(i2).Cells.Item(9).Value
                        oSheet.Range("K" & CStr(i3)).Value = .Rows(i2).Cells.Item(10).Value
                        oSheet.Range("L" & CStr(i3)).Value = .Rows(i2).Cells.Item(11).Value
                        oSheet.Range("M" & CStr(i3)).Value = .Rows(i2).Cells.Item(12).Value
                        oSheet.Range("N" & CStr(i3)).Value = .Rows(i2).Cells.Item(13).Value
                        oSheet.Range("O" & CStr(i3)).Value = .Rows(i2).Cells.Item(14).Value
                        oSheet.Range("P" & CStr(i3)).Value = .Rows(i2).Cells.Item(15).Value
                        oSheet.Range("Q" & CStr(i3)).Value = .Rows(i2).Cells.Item(16).Value
                        oSheet.Range("R" & CStr(i3)).Value = .Rows(i2).Cells.Item(17).Value
                        oSheet.Range("S" & CStr(i3)).Value = .Rows(i2).Cells.Item(18).Value
                        i3 += 1
                        ' Redraws the form on every row so the progress bar moves during a long
                        ' export.
                        Refresh()
                        ProgressBar1.PerformStep()
                    Next rRow
                    ' Make sure we're at 100% done
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' Saves to the path checked above, then closes the workbook, quits Excel and
                    ' releases both references before the saved file is opened with its associated
                    ' program.
                    oBook.SaveAs(FileToSave)
                    oBook.Close()
                    oBook = Nothing
                    oExcel.quit()
                    oExcel = Nothing
                    ProgressBar1.Visible = False
                    Label8.Visible = False
                    Process.Start(FileToSave)
                End If
            End With
        Catch proc As Exception
            ' Any failure while exporting hides the progress display, shows the exception text,
            ' sets answer to 5 and returns without the completion message.
            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar1.Visible = False
            Label8.Visible = False
            RenvoDor.Show(proc.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 5
            Exit Sub
        End Try
        '----------------------------------------------------------
        b = Fder

        ' Completion message, shown only after the file was saved and opened.
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()
' Common exit for a locked file, a declined overwrite and a finished export; it hides the progress
' display and redraws the form.
Cont:
        ProgressBar1.Visible = False
        Label8.Visible = False
        Refresh()
    End Sub
End Class
