Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports Infragistics
Imports Infragistics.Win.Printing
Imports Gnostice.PDFOne


Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

#Region "\\\\\\\  PROCESAR FICHERO EXCEL \\\\\\\"
    ''' <summary>
    ''' Builds the workbook, fills it and hands it off, all in one pass: header and formats first,
    ''' then one sheet row per grid row, then save, close, quit Excel, open the saved file and show
    ''' the completion dialog. i2, i3, FileToSave, answer, b and MsgId are read or set here but
    ''' declared elsewhere in the class.
    ''' </summary>
    Private Sub ProcesarMosNomExcelTipo3a()

        '*************************************************************************
        '*************************************************************************
        ' LLENADO DE LA HOJA DE EXCEL
        ' CAMBIO DE COLUMNAS PARA VISUALIZAR POR Departamento
        '*************************************************************************
        '*************************************************************************

        '*************************************************************************
        ' FORMATO DE LAS CELDAS DEL LIBRO
        ' CREACION DE LA CABECERA DE LOS DATOS DE LA HOJA
        '*************************************************************************
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add

        ' worksheets on the application object refers to the workbook just added, so this takes
        ' that new book's first sheet.
        oSheet = oExcel.worksheets(1)

        ' CENTRADO DE DATOS 
        oSheet.Range("A1", "M1").Cells.HorizontalAlignment = Excel.Constants.xlCenter
        ' These ranges use i2 as it stands on entry, before the loop below reassigns it, so they
        ' reach from row 2 down to whatever row that value names.
        oSheet.Range("B2", "C" & i2).Cells.HorizontalAlignment = Excel.Constants.xlCenter
        ' TAMAÑO DE LAS COLUMNAS
        oSheet.Range("A" & 2, "A" & i2).Cells.ColumnWidth = 32
        oSheet.Range("B" & 2, "C" & i2).Cells.ColumnWidth = 12
        oSheet.Range("D" & 2, "M" & i2).Cells.ColumnWidth = 12
        ' FORMATO DE LOS DATOS
        oSheet.Range("D2", "M" & i2).Cells.numberformat = "##,###,###.00"

        oSheet.Name = "Nóminas3"

        oSheet.Range("A1").value = "Código Empleado"
        oSheet.Range("B1").value = "Sorteo"
        If rb1.Checked = True Then oSheet.Range("B1").value = "Sin Sorteo"
        If rb2.Checked = True Then oSheet.Range("B1").value = "Departamento"
        If rb3.Checked = True Then oSheet.Range("B1").value = "Proyecto"
        If rb4.Checked = True Then oSheet.Range("B1").value = "Categoría"
        If rb5.Checked = True Then oSheet.Range("B1").value = "Entidad"
        oSheet.Range("C1").value = "Num Ck"
        oSheet.Range("D1").value = "Hrs Senc 0"
        oSheet.Range("E1").value = "Hrs Senc 1"
        oSheet.Range("F1").value = "Tot Senc"
        oSheet.Range("G1").value = "Hrs Dobles 0"
        oSheet.Range("H1").value = "Hrs Dobles 1"
        oSheet.Range("I1").value = "Tot Dobles"
        oSheet.Range("J1").value = "Hrs TMedio 0"
        oSheet.Range("K1").value = "Hrs TMedio 1"
        oSheet.Range("L1").value = "Tot Medio"
        oSheet.Range("M1").value = "Tot Salario"
        '*************************************************************************
        ' FIN CREACION DE LA CABECERA DE LOS DATOS DE LA HOJA
        '*************************************************************************

        '*************************************************************************
        ' RELLENO DE CELDAS DEL LIBRO
        '*************************************************************************
        i3 = 2

        Application.DoEvents()
        Try
            ' Grid cells 0 to 12 map in order to sheet columns A to M, matching the header row
            ' written above.
            With UltraGrid1
                If .Rows.Count > -1 Then
                    For Each rowItem As UltraGridRow In .Rows
                        ' i2 is the grid index used to read the row back, while i3 is the separate
                        ' sheet row counter, so grid row 0 lands on sheet row 2, row 1 on row 3,
                        ' and so on.
                        i2 = rowItem.Index
                        oSheet.Range("A" & i3).value = .Rows(i2).Cells(0).Value
                        oSheet.Range("B" & i3).value = .Rows(i2).Cells(1).Value
                        oSheet.Range("C" & i3).value = .Rows(i2).Cells(2).Value
                        oSheet.Range("D" & i3).value = .Rows(i2).Cells(3).Value
                        oSheet.Range("E" & i3).value = .Rows(i2).Cells(4).Value
                        oSheet.Range("F" & i3).value = .Rows(i2).Cells(5).Value
                        oSheet.Range("G" & i3).value = .Rows(i2).Cells(6).Value
                        oSheet.Range("H" & i3).value = .Rows(i2).Cells(7).Value
                        oSheet.Range("I" & i3).value = .Rows(i2).Cells(8).Value
                        oSheet.Range("J" & i3).value = .Rows(i2).Cells(9).Value
                        oSheet.Range("K" & i3).value = .Rows(i2).Cells(10).Value
                        oSheet.Range("L" & i3).value = .Rows(i2).Cells(11).Value
                        oSheet.Range("M" & i3).value = .Rows(i2).Cells(12).Value
                        i3 = i3 + 1
                        ' Repainting and stepping the bar once per row keeps visible progress
                        ' during a long export.
                        Me.Refresh()
                        ProgressBar1.PerformStep()
                    Next

                    ' Forces the bar full whatever number of steps was taken, just before the
                    ' save.
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' The book is saved to FileToSave, then closed and Excel quit and released,
                    ' and only after that is the file opened with its associated program.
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
        Catch ex As Exception
            ProgressBar1.Visible = False
            Label8.Visible = False
            CerrarExcelSinSalvar(oBook, oExcel)

            ' On any error the progress controls are hidden, the message shown, answer set to 5
            ' and the method left early, so the completion dialog below does not appear.
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 5
            Exit Sub
        End Try

        ' b and MsgId are set before ErrMsgDialog is shown modally, with MsgId chosen as
        ' FinExpExcel for the end of an export.
        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()
410:
        ' Runs only after the completion dialog has closed, hiding the progress controls and
        ' repainting the form.
        ProgressBar1.Visible = False
        Label8.Visible = False
        Me.Refresh()
    End Sub
#End Region
End Class
