Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Imports Infragistics.Shared
Imports Infragistics.Win

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the target path, rejects a locked file, asks before replacing an existing one, then
    ''' writes one sheet row per grid row with Excel automation, saves, quits Excel and opens the
    ''' saved file. If any radio button is checked, the work is handed to ProcesarMosNomExcelTipo2a
    ''' instead.
    ''' </summary>
    Private Sub ProcesarMosNomExcelTipo2()
        Dim pathUser As String = Udir & "\ExcelNominas\"
        If Not IO.Directory.Exists(pathUser) Then
            IO.Directory.CreateDirectory(pathUser)
        End If

        pathUser &= FilesDef.SysDatos.sNombrePat & "\" & AnoInUse & "\DedFija\"
        Fder = pathUser
        If Not IO.Directory.Exists(pathUser) Then
            IO.Directory.CreateDirectory(pathUser)
        End If

        ' The resulting path is Udir\ExcelNominas\<sNombrePat>\<AnoInUse>\DedFija\Nómina de
        ' <FechaEnUso>.<ExcelExt>.
        pathUser &= "Nómina de " & FechaEnUso & "." & ExcelExt
        If IO.File.Exists(pathUser) Then
            Try
                Dim fn As Short
                fn = FreeFile()
                ' Opening with an exclusive read/write lock fails while another process, such as
                ' Excel, holds the file. The open and close only probe for that lock.
                FileOpen(fn, pathUser, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fn)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo 410    ' para q no se siga ejecutando...
            End Try
        End If

        '   verificar si existe
        '   si existe, pregunta si quiere sobreescribirlo o no...
        If IO.File.Exists(pathUser) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()

            ' The dialog leaves the choice in answer. A value of 0 abandons the export, and 1
            ' deletes the old file. Any other value goes on with the file left in place.
            If answer = 0 Then GoTo 410
            If answer = 1 Then IO.File.Delete(pathUser)
            ' elimina el existente...
        End If

        FileToSave = pathUser

        ' Data starts on sheet row 2, so the last data row is the row count plus one. With 10 grid
        ' rows, the rows are 2 to 11, i2 is 11 and the bar maximum is 13.
        i2 = UltraGrid1.Rows.Count + 1

        Label8.Visible = True
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        Label6.Visible = False

        ' The Exit Sub skips the cleanup at 410, so the progress bar and Label8 are left visible
        ' for ProcesarMosNomExcelTipo2a to manage.
        If rb1.Checked Or rb2.Checked Or rb3.Checked Or rb4.Checked Or rb5.Checked Then
            ' ya dejo de ser provisional...
            ProcesarMosNomExcelTipo2a() ' html
            Exit Sub
        Else
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.workbooks.add

            oSheet = oExcel.worksheets(1)
            oSheet.Range("A1", "Q1").Cells.HorizontalAlignment = Excel.Constants.xlCenter 'ok
            ' These formatting ranges use i2 as the last row. They must run before the loop reuses
            ' i2 as a row index.
            oSheet.Range("B2", "C" & i2).Cells.HorizontalAlignment = Excel.Constants.xlCenter 'ok
            oSheet.Range("A" & 2, "A" & i2).Cells.ColumnWidth = 32 'OK
            oSheet.Range("B" & 2, "C" & i2).Cells.ColumnWidth = 11 'OK
            oSheet.Range("D" & 2, "Q" & i2).Cells.ColumnWidth = 11 'OK
            oSheet.Range("D2", "Q" & i2).Cells.NumberFormat = "##,###,###.00"

            oSheet.Name = "Nóminas2"

            oSheet.Range("A1").Value = "Código Empleado"
            oSheet.Range("B1").Value = "Num Ck"
            oSheet.Range("C1").Value = "Total Pagos"
            oSheet.Range("D1").Value = "Total Ret"
            oSheet.Range("E1").Value = "D.Fja 1"
            oSheet.Range("F1").Value = "D.Fja 2"
            oSheet.Range("G1").Value = "D.Fja 3"
            oSheet.Range("H1").Value = "D.Fja 4"
            oSheet.Range("I1").Value = "D.Adi 1"
            oSheet.Range("J1").Value = "D.Adi 2"
            oSheet.Range("K1").Value = "D.Adi 3"
            oSheet.Range("L1").Value = "Prést 1"
            oSheet.Range("M1").Value = "Prést 2"
            oSheet.Range("N1").Value = "D.Plans"
            oSheet.Range("O1").Value = "Tot Neto"
            oSheet.Range("P1").Value = "P.No trb"
            oSheet.Range("Q1").Value = "T.Net Nom"

            i3 = 2

            Application.DoEvents()

            Try
                With UltraGrid1
                    If .Rows.Count > -1 Then
                        For Each dr As UltraGridRow In .Rows
                            ' From here on, i2 holds the current grid row index and no longer the
                            ' last sheet row.
                            i2 = dr.Index

                            ' Cells 0 to 16 map to columns A to Q by position only. The grid
                            ' column order must match the headers written above.
                            oSheet.Range("A" & i3).Value = .Rows(i2).Cells(0).Value 'NumEmpl
                            oSheet.Range("B" & i3).Value = .Rows(i2).Cells(1).Value 'NumCk
                            oSheet.Range("C" & i3).Value = .Rows(i2).Cells(2).Value 'ImpPago
                            oSheet.Range("D" & i3).Value = .Rows(i2).Cells(3).Value 'ImpRet
                            oSheet.Range("E" & i3).Value = .Rows(i2).Cells(4).Value 'Ded1
                            oSheet.Range("F" & i3).Value = .Rows(i2).Cells(5).Value 'Ded2
                            oSheet.Range("G" & i3).Value = .Rows(i2).Cells(6).Value 'Ded3
                            oSheet.Range("H" & i3).Value = .Rows(i2).Cells(7).Value 'Ded4
                            oSheet.Range("I" & i3).Value = .Rows(i2).Cells(8).Value 'DedAdi1
                            oSheet.Range("J" & i3).Value = .Rows(i2).Cells(9).Value 'DedAdi2
                            oSheet.Range("K" & i3).Value = .Rows(i2).Cells(10).Value 'DedAdi3
                            oSheet.Range("L" & i3).Value = .Rows(i2).Cells(11).Value 'Pres1
                            oSheet.Range("M" & i3).Value = .Rows(i2).Cells(12).Value 'Pres2
                            oSheet.Range("N" & i3).Value = .Rows(i2).Cells(13).Value 'DedPlan
                            oSheet.Range("O" & i3).Value = .Rows(i2).Cells(14).Value 'NetoPag
                            oSheet.Range("P" & i3).Value = .Rows(i2).Cells(15).Value 'PdteReten
                            oSheet.Range("Q" & i3).Value = .Rows(i2).Cells(16).Value 'NetoNom
                            i3 = i3 + 1
                            ' Refreshing the form and stepping the bar keep the window painted
                            ' during the COM calls, one step per row.
                            Me.Refresh()
                            ProgressBar1.PerformStep()
                        Next
                        ' Forces a full bar, whatever the step count reached.
                        ProgressBar1.Value = ProgressBar1.Maximum
                        oBook.SaveAs(FileToSave)
                        oBook.Close()
                        oBook = Nothing

                        ' Quitting and dropping the reference end the Excel instance started here,
                        ' so the file can then be opened by Process.Start with its associated
                        ' program.
                        oExcel.quit()
                        oExcel = Nothing

                        ProgressBar1.Visible = False
                        Label8.Visible = False

                        Process.Start(FileToSave)
                    End If
                End With
            Catch ex As Exception
                ' On any error, answer is set to 5 and the method returns early, so neither the
                ' finish message nor the cleanup at 410 runs.
                ProgressBar1.Visible = False
                Label8.Visible = False

                CerrarExcelSinSalvar(oBook, oExcel)

                RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
                answer = 5
                Exit Sub
            End Try

            ' This runs only after a successful save and open.
            b = Fder
            MsgId = "FinExpExcel"
            ErrMsgDialog.ShowDialog()
        End If
410:
        ' Label 410 is reached from the locked-file and declined-overwrite exits as well as after
        ' the finish message, so the progress controls are always hidden there.
        ProgressBar1.Visible = False
        Label8.Visible = False

        Me.Refresh()

    End Sub
End Class
