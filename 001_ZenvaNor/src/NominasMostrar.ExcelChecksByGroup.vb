Imports gCursor.mdl1
Imports ConvertUtility
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Imports System.Windows.Forms
Imports LarcomAndYoung.Windows.Forms

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Starts an Excel instance and formats and heads the first sheet, then copies each grid row's
    ''' first ten cells into sheet rows from 2 down, saves to FileToSave, quits Excel, opens the
    ''' file and shows the FinExpExcel message; any exception instead hides the progress controls,
    ''' shows the error, sets answer to 5 and returns.
    ''' </summary>
    Private Sub ProcesarMosNomExcelTipo4a()
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)

        'Formato
        oSheet.Range("A1", "J1").Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        ' These ranges end at the row held in i2 when the method starts, so i2 = 40 formats rows 2
        ' to 40.
        oSheet.Range("B2", "C" & i2).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.Range("A" & 2, "A" & i2).Cells.ColumnWidth = 32
        oSheet.Range("B" & 2, "C" & i2).Cells.ColumnWidth = 12
        oSheet.Range("D" & 2, "I" & i2).Cells.ColumnWidth = 12
        oSheet.Range("J" & 2, "J" & i2).Cells.ColumnWidth = 36
        oSheet.Range("D2", "I" & i2).Cells.NumberFormat = "##,###,###.00"

        'Cambio el nombre a la página
        oSheet.Name = "Nóminas4"

        'Creo las cabeceras de las columnas 
        oSheet.Range("A1").Value = "Código Empleado"
        ' Only a checked button writes B1, so with none checked the heading stays empty.
        If rb1.Checked = True Then oSheet.Range("B1").Value = "Sin Sorteo"
        If rb2.Checked = True Then oSheet.Range("B1").Value = "Departamento"
        If rb3.Checked = True Then oSheet.Range("B1").Value = "Proyecto"
        If rb4.Checked = True Then oSheet.Range("B1").Value = "Categoría"
        If rb5.Checked = True Then oSheet.Range("B1").Value = "Entidad"

        oSheet.Range("C1").Value = "Num Ck"
        oSheet.Range("D1").Value = "Total Pagos"
        oSheet.Range("E1").Value = "Total Ret"
        oSheet.Range("F1").Value = "Tot Ded"
        oSheet.Range("G1").Value = "T.Neto Nom"
        oSheet.Range("H1").Value = "P.No trb"
        oSheet.Range("I1").Value = "Total Neto"
        oSheet.Range("J1").Value = "Firma Empleado"


        'Cargo la matriz con los datos. Suelo hacer un bucle
        i3 = 2
        ' Lets the form repaint before the long row-by-row Excel writes.
        Application.DoEvents()

        Try
            'rellenando datos 
            With UltraGrid1
                If .Rows.Count > -1 Then
                    For Each row As UltraGridRow In .Rows
                        ' i2 is reused here as the grid row index.
                        i2 = row.Index

                        ' Cells are read by position, so grid columns 0 to 9 must stay in the same
                        ' order as headings A to J.
                        oSheet.Range("A" & i3).Value = .Rows(i2).Cells(0).Value
                        oSheet.Range("B" & i3).Value = .Rows(i2).Cells(1).Value
                        oSheet.Range("C" & i3).Value = .Rows(i2).Cells(2).Value
                        oSheet.Range("D" & i3).Value = .Rows(i2).Cells(3).Value
                        oSheet.Range("E" & i3).Value = .Rows(i2).Cells(4).Value
                        oSheet.Range("F" & i3).Value = .Rows(i2).Cells(5).Value
                        oSheet.Range("G" & i3).Value = .Rows(i2).Cells(6).Value
                        oSheet.Range("H" & i3).Value = .Rows(i2).Cells(7).Value
                        oSheet.Range("I" & i3).Value = .Rows(i2).Cells(8).Value
                        oSheet.Range("J" & i3).Value = .Rows(i2).Cells(9).Value


                        ' i3 counts sheet rows separately from the grid, so grid row 0 lands on
                        ' sheet row 2 under the headers.
                        i3 = i3 + 1
                        Refresh()
                        ProgressBar1.PerformStep()

                    Next

                    ' Fills the bar even if the per-row steps did not reach the maximum.
                    ProgressBar1.Value = ProgressBar1.Maximum

                    'salvo el documeto 
                    oBook.SaveAs(FileToSave)


                    'cierro el seet 
                    oBook.Close()

                    'libera ldiaspacios de memoria y dejar Excel 
                    oBook = Nothing

                    'salgo de la aplicacion 
                    oExcel.Quit()

                    'libera ldiaspacios de memoria y dejar Excel 
                    oExcel = Nothing

                    ProgressBar1.Visible = False
                    Label8.Visible = False

                    ' Opens the saved workbook with its associated application once Excel has been
                    ' quit.
                    System.Diagnostics.Process.Start(FileToSave)

                End If

            End With


        Catch ex As Exception
            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar1.Visible = False
            Label8.Visible = False
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' The early return skips the completion message below.
            answer = 5
            Return
        End Try

        ' b and MsgId feed the dialog's completion message.
        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()
410:
        ProgressBar1.Visible = False
        Label8.Visible = False
        Refresh()

    End Sub


End Class
