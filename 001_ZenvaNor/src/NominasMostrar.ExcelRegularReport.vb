Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices
Imports Excel = Microsoft.Office.Interop.Excel ' add .net (Microsoft Excel 14.0 Object Library) reference

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    'Hojas Excel

    ' ============================================================================
    ' SUBROUTINE: ProcesarMosNomExcelTipo1
    ' DESCRIPTION: Processes and exports payroll data to Excel (Type 1 format)
    ' PARAMETERS: 
    '   - None (uses global variables: Variables.Udir, FilesDef.SysDatos.sNombrePat, Variables.AnoInUse, etc.)
    ' ============================================================================
    Private Sub ProcesarMosNomExcelTipo1()
        Dim strDir As String
        Dim F5 As Short

        'Organizacion de carpetas
        strDir = Variables.Udir & "\ExcelNominas\"
        If Not Directory.Exists(strDir) Then
            Directory.CreateDirectory(strDir)
        End If
        ' The resulting folder is Udir\ExcelNominas\<employer name>\<year>\RegDed\.
        strDir = strDir & FilesDef.SysDatos.sNombrePat & "\" & Variables.AnoInUse & "\RegDed\"
        Fder = strDir
        If Not Directory.Exists(strDir) Then
            Directory.CreateDirectory(strDir)
        End If
        strDir = strDir & "Nómina de " & Variables.FechaEnUso & "." & Variables.ExcelExt

        'Carga la ruta del archivo a Guardar
        If File.Exists(strDir) Then
            'Verificacion de bloqueos
            Try
                ' Opening with LockReadWrite throws if another process already holds the file
                ' open. The handle is closed straight away, so the check itself writes nothing.
                F5 = FreeFile()
                FileOpen(F5, strDir, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(F5)
            Catch
                Variables.MsgId = "W2FileAbiertoEnExcel"
                Call ErrMsgDialog.ShowDialog()
                GoTo Salga
            End Try
        End If
        ' answer 0 cancels and answer 1 deletes the old file so SaveAs meets no existing file. Any
        ' other answer continues with the file still in place.
        If File.Exists(strDir) Then
            Variables.MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If Variables.answer = 0 Then
                GoTo Salga
            ElseIf Variables.answer = 1 Then
                File.Delete(strDir)
            End If
        End If

        Variables.FileToSave = strDir
        ' Data starts on sheet row 2, so i2 is the last data row. For example, 10 grid rows give
        ' i2 = 11 and Maximum = 13. The step below and one step per row bring Value to 11, and it
        ' is then forced to Maximum.
        Variables.i2 = UltraGrid1.Rows.Count + 1
        Label8.Visible = True
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Variables.i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        Label6.Visible = False


        ' This branch returns without reaching Salga, so the progress bar and Label8 shown above
        ' are not hidden here.
        If rb1.Checked = True Or rb2.Checked = True Or rb3.Checked = True Or rb4.Checked = True Or rb5.Checked = True Then
            ProcesarMosNomExcelTipo1a()
            Exit Sub
        Else
            'No se pueden utilizar los mismos objetos que se usaros antes, click-sort , Set obj = New object daba error.
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.workbooks.add
            ' worksheets on the application refers to the active workbook, which is the one just
            ' added.
            oSheet = oExcel.worksheets(1)
            oSheet.Range("A1", "N1").Cells.HorizontalAlignment = Excel.Constants.xlCenter
            ' These ranges depend on i2 still holding the last row number, because the loop later
            ' reuses i2 as a row index.
            oSheet.Range("B2", "B" & Variables.i2).Cells.HorizontalAlignment = Excel.Constants.xlCenter
            oSheet.Range("A" & 2, "A" & Variables.i2).Cells.ColumnWidth = 32
            oSheet.Range("B" & 2, "C" & Variables.i2).Cells.ColumnWidth = 11
            oSheet.Range("D" & 2, "L" & Variables.i2).Cells.ColumnWidth = 11
            oSheet.Range("M" & 2, "N" & Variables.i2).Cells.ColumnWidth = 15
            oSheet.Range("C2", "N" & Variables.i2).Cells.NumberFormat = "##,###,###.00"

            oSheet.Name = "Nóminas"

            oSheet.Range("A1").Value = "Código Empleado"
            oSheet.Range("B1").Value = "Num Ck"
            oSheet.Range("C1").Value = "Total Pagos"
            oSheet.Range("D1").Value = "S.Soc"
            oSheet.Range("E1").Value = "Inc Tx"
            oSheet.Range("F1").Value = "Incap"
            oSheet.Range("G1").Value = "SChof"
            oSheet.Range("H1").Value = "D Adic"
            oSheet.Range("I1").Value = "D Fijas"
            oSheet.Range("J1").Value = "D Otras"
            oSheet.Range("K1").Value = "Tot Ded"
            oSheet.Range("L1").Value = "Tot Neto"

            oSheet.Range("M1").Value = "Pag no trb"
            oSheet.Range("N1").Value = "T.Neto Nom"

            Variables.i3 = 2
            System.Windows.Forms.Application.DoEvents()
            Try
                With UltraGrid1
                    ' Count is never negative, so this block always runs. An empty grid produces a
                    ' file with only the header row.
                    If .Rows.Count > -1 Then
                        For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                            Variables.i2 = Row.Index
                            ' Columns A to N take cells 0 to 13 in order. A grid with fewer
                            ' columns throws here, and the Catch below handles it.
                            oSheet.Range("A" & Variables.i3).Value = .Rows(Variables.i2).Cells(0).Value
                            oSheet.Range("B" & Variables.i3).Value = .Rows(Variables.i2).Cells(1).Value
                            oSheet.Range("C" & Variables.i3).Value = .Rows(Variables.i2).Cells(2).Value
                            oSheet.Range("D" & Variables.i3).Value = .Rows(Variables.i2).Cells(3).Value
                            oSheet.Range("E" & Variables.i3).Value = .Rows(Variables.i2).Cells(4).Value
                            oSheet.Range("F" & Variables.i3).Value = .Rows(Variables.i2).Cells(5).Value
                            oSheet.Range("G" & Variables.i3).Value = .Rows(Variables.i2).Cells(6).Value
                            oSheet.Range("H" & Variables.i3).Value = .Rows(Variables.i2).Cells(7).Value
                            oSheet.Range("I" & Variables.i3).Value = .Rows(Variables.i2).Cells(8).Value
                            oSheet.Range("J" & Variables.i3).Value = .Rows(Variables.i2).Cells(9).Value
                            oSheet.Range("K" & Variables.i3).Value = .Rows(Variables.i2).Cells(10).Value
                            oSheet.Range("L" & Variables.i3).Value = .Rows(Variables.i2).Cells(11).Value
                            oSheet.Range("M" & Variables.i3).Value = .Rows(Variables.i2).Cells(12).Value
                            oSheet.Range("N" & Variables.i3).Value = .Rows(Variables.i2).Cells(13).Value
                            ' i3 advances with each row, so sheet row = position in the grid's row
                            ' collection + 2.
                            Variables.i3 = Variables.i3 + 1
                            Me.Refresh()
                            ProgressBar1.PerformStep()
                        Next Row
                        ProgressBar1.Value = ProgressBar1.Maximum
                        oBook.SaveAs(Variables.FileToSave)
                        oBook.Close()
                        oBook = Nothing
                        oExcel.quit()
                        oExcel = Nothing
                        ProgressBar1.Visible = False
                        Label8.Visible = False
                        ' Opens the saved file with whatever application the shell associates with
                        ' its extension.
                        Process.Start(Variables.FileToSave)
                    End If
                End With
            Catch ex As Exception
                ' Any failure from Excel or the grid ends the routine here. This skips both the
                ' final message and Salga.
                CerrarExcelSinSalvar(oBook, oExcel)
                ProgressBar1.Visible = False
                Label8.Visible = False
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                Variables.answer = 5    ' NO SE MUESTRA EL MENSAJE FINAL
                Exit Sub
            End Try
            ' The message FinExpExcel receives the folder path, not the full file name.
            Variables.b = Fder
            Variables.MsgId = "FinExpExcel"
            ErrMsgDialog.ShowDialog()
        End If
' Reached when the user cancels at the lock check or the overwrite prompt, and after a successful
' export. It hides the progress display in both cases.
Salga:

        ProgressBar1.Visible = False
        Label8.Visible = False
        Refresh()

    End Sub

End Class
