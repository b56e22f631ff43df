Imports System.Data.SqlClient


Imports System.Drawing.Printing

Imports Infragistics.Win.UltraWinGrid
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new Excel instance and writes a header row. It then writes one sheet row per grid
    ''' row, copying grid cells 0 through 19 into columns A through T. Finally it saves to
    ''' FileToSave and opens the saved file.
    ''' </summary>
    Private Sub ProcesarMosNomExcelTipo5a()
        oExcel = CreateObject("Excel.Application")

        oBook = oExcel.workbooks.add

        oSheet = oExcel.worksheets(1)

        oSheet.Range("A1", "T1").Cells.HorizontalAlignment = Excel.Constants.xlCenter

        ' These ranges end at row i2 as it stands on entry; the loop below then overwrites i2 with
        ' each grid row index.
        oSheet.Range("C2", "R" & i2).Cells.HorizontalAlignment = Excel.Constants.xlRight

        oSheet.Range("A" & 2, "A" & i2).Cells.ColumnWidth = 32
        oSheet.Range("B" & 2, "Q" & i2).Cells.ColumnWidth = 12
        oSheet.Range("R" & 2, "R" & i2).Cells.ColumnWidth = 14


        oSheet.Range("C2", "T" & i2).Cells.NumberFormat = "##,###,###.00"

        oSheet.Name = "Nóminas5"

        oSheet.Range("A1").Value = "Código Empleado"
        ' Column B's heading names the grouping criterion of the checked radio button; if several
        ' tests passed, the later one would overwrite B1.
        If rb1.Checked = True Then oSheet.Range("B1").Value = "Sin Sorteo"
        If rb2.Checked = True Then oSheet.Range("B1").Value = "Departamento"
        If rb3.Checked = True Then oSheet.Range("B1").Value = "Proyecto"
        If rb4.Checked = True Then oSheet.Range("B1").Value = "Categoría"
        If rb5.Checked = True Then oSheet.Range("B1").Value = "Entidad"

        oSheet.Range("C1").Value = "Num Ck"
        oSheet.Range("D1").Value = "Pago Trib"

        oSheet.Range("E1").Value = "Sueldos"
        oSheet.Range("F1").Value = "Regular"
        oSheet.Range("G1").Value = "Extras"
        oSheet.Range("H1").Value = "Vac"
        oSheet.Range("I1").Value = "Enf"
        oSheet.Range("J1").Value = "Mat"
        oSheet.Range("K1").Value = "Bono"
        oSheet.Range("L1").Value = "Prop"
        oSheet.Range("M1").Value = "Otros"
        oSheet.Range("N1").Value = "T.Pagos"
        oSheet.Range("O1").Value = "S Soc"
        oSheet.Range("P1").Value = "Itax"
        oSheet.Range("Q1").Value = "Sinot"
        oSheet.Range("R1").Value = "SCho"
        oSheet.Range("S1").Value = "O Ded"
        oSheet.Range("T1").Value = "Neto"
        ' i3 is the sheet row cursor and starts at 2, directly under the header row.
        i3 = 2
        ' DoEvents lets the form process pending messages before the long copy loop starts.
        System.Windows.Forms.Application.DoEvents()

        Try

            With UltraGrid1
                If .Rows.Count > -1 Then
                    For Each row As UltraGridRow In .Rows
                        ' Sheet rows run two ahead of grid rows: grid row 0 goes to sheet row 2,
                        ' and grid row 2 goes to sheet row 4.
                        i2 = row.Index

                        ' Cells are copied by position, so cell n lands in the (n+1)th column
                        ' letter, with cell 0 in A and cell 19 in T; changing the grid's column
                        ' order changes the sheet's layout.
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
                        oSheet.Range("K" & i3).Value = .Rows(i2).Cells(10).Value
                        oSheet.Range("L" & i3).Value = .Rows(i2).Cells(11).Value
                        oSheet.Range("M" & i3).Value = .Rows(i2).Cells(12).Value
                        oSheet.Range("N" & i3).Value = .Rows(i2).Cells(13).Value
                        oSheet.Range("O" & i3).Value = .Rows(i2).Cells(14).Value
                        oSheet.Range("P" & i3).Value = .Rows(i2).Cells(15).Value
                        oSheet.Range("Q" & i3).Value = .Rows(i2).Cells(16).Value
                        oSheet.Range("R" & i3).Value = .Rows(i2).Cells(17).Value
                        oSheet.Range("S" & i3).Value = .Rows(i2).Cells(18).Value
                        oSheet.Range("T" & i3).Value = .Rows(i2).Cells(19).Value

                        'T - Neto

                        i3 = i3 + 1

                        ' The form repaints and the progress bar advances by one step per row;
                        ' after the loop the bar is set to Maximum whatever number of steps was
                        ' taken.
                        Me.Refresh()

                        ProgressBar1.PerformStep()
                    Next

                    ProgressBar1.Value = ProgressBar1.Maximum

                    ' The workbook is saved and closed, and Excel is quit with its references
                    ' dropped, before the file is opened through Process.Start with its associated
                    ' application.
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
            ' Any exception while copying or saving hides the progress display, shows the message,
            ' sets answer to 5 and returns without the completion dialog.
            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar1.Visible = False
            Label8.Visible = False
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 5
            Exit Sub
        End Try

        ' On success, Fder goes into b and MsgId selects FinExpExcel before the modal ErrMsgDialog
        ' opens.
        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()

410:
        ' Reached after the completion dialog closes; it hides the progress display and repaints
        ' the form.
        ProgressBar1.Visible = False
        Label8.Visible = False
        Me.Refresh()

    End Sub

    Private Sub tbCodigo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tbCodigo.KeyPress
        ' Any key typed into the code box shows the suggestion list.
        lbCodigos.Visible = True
    End Sub

    Private Sub tbCodigo_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tbCodigo.KeyUp
        If lbCodigos.Items.Count - 1 > -1 Then
            lbCodigos.SetSelected(0, False)
        End If

        If tbCodigo.Text <> "" Then
            ' Enter or Tab with a pending match writes the full code into CodigoEnUso and the text
            ' box, then calls SetCodigoToShow; without a match it only clears the list selection.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If cog <> "" Then
                    CodigoEnUso = cog

                    tbCodigo.Text = cog
                    SetCodigoToShow()
                Else
                    lbCodigos.SelectedIndex = -1
                End If
            Else
                If lbCodigos.Items.Count > 0 Then lbCodigos.SetSelected(0, False)

                ' valx is the typed length, and Mid(c, 1, valx) takes that many leading characters
                ' of each item. For example, typed "ab" against items "XA01" then "AB12": "XA"
                ' fails, "AB" equals UCase("ab"), so AB12 is selected and cog becomes "AB12".
                valx = Len(tbCodigo.Text)

                If lbCodigos.Items.Count - 1 > -1 Then
                    For i = 0 To lbCodigos.Items.Count - 1
                        ' Each item is deselected before it is tested and the loop exits on the
                        ' first hit, so at most the first matching item stays selected.
                        lbCodigos.SetSelected(i, False)
                        c = lbCodigos.Items(i).ToString

                        If UCase(Mid(c, 1, valx)) = UCase(tbCodigo.Text) Then
                            lbCodigos.SetSelected(i, True)

                            cog = c

                            Exit Sub
                        End If
                    Next

                    ' No item starts with the typed text, so cog is cleared and a following Enter
                    ' or Tab commits nothing.
                    cog = ""
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Overwrites the saved display preferences with fixed defaults, persists them and then
    ''' confirms with the ResetHecho message.
    ''' </summary>
    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click
        FilesDef.Compdata.MosPorARA = 1
        FilesDef.Compdata.MosPorQue = 6
        FilesDef.Compdata.MosTipoRep = 1
        FilesDef.Compdata.MosTotales = False
        FilesDef.Compdata.MosNumCks = False
        FilesDef.Compdata.MosUltDPC = "TODOS"

        ' The save runs after all six fields are assigned, so the stored file gets the complete
        ' default set.
        Call FilesDef.CompdataXmlSaveNormal()

        MsgId = "ResetHecho"
        ErrMsgDialog.ShowDialog()

    End Sub


End Class
