Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        ' An empty print list leaves nothing to delete, so no confirmation is asked.
        If ug3.Rows.Count - 1 = -1 Then
            Exit Sub
        End If

        MsgId = "SeguroBorrarNumSerie"
        ErrMsgDialog.ShowDialog()
        ' The confirmation dialog leaves its result in answer; 1 abandons the delete, and any
        ' other value removes the serial numbers and then blanks the grid.
        If answer = 1 Then
            Exit Sub
        End If
        NumeroSerieDelete()
        ClearUg3()

    End Sub
    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click


        ' Demo copies may only export when SiWpd is set.
        If Demo = "Si" And Not SiWpd Then
            DemoMensaje()
            ListBox1.Focus()
            Exit Sub
        End If

        If AnoInUse < 2017 Then
            MsgId = "CorrerConNm2017"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' MsgId is set before the checks so that both confirmation-number failures share this
        ' message. The number must be 11 characters and start with an ASCII code from 65 to 90 (A
        ' to Z), so "A1234567890" passes while "a1234567890" fails because "a" is 97.
        MsgId = "FaltaNumeroConfRadElec"
        If Len(tbNumConf.Text) <> 11 Then GoTo msg
        c = Asc(Mid(tbNumConf.Text, 1, 1))
        If c < 65 Or c > 90 Then
            GoTo msg
        End If
        ' A print list with no rows and a starting serial that is not exactly 9 characters each
        ' replace the message; every failure then lands on msg, which returns focus to tbNumConf.
        If ug3.Rows.Count - 1 < 0 Then
            MsgId = "NadieEnPrintListW2"
            GoTo msg
        ElseIf Len(tbNumInic.Text) <> 9 Then
            MsgId = "FaltaNumeroSerie"
            GoTo msg
        End If

        ' Flgv(1) and valz1 are reset so that each print or export run starts from the same state.
        Flgv(1) = "0"

        valz1 = 0
        W2ImprimirExportar()
        Exit Sub
msg:
        ErrMsgDialog.ShowDialog()
        tbNumConf.Focus()

    End Sub

    Private Sub ClearUg3()

        With ug3
            If .Rows.Count > 0 Then
                ' Column 0 is always blanked, while column 1 is blanked only for years up to 2018,
                ' so later years keep their column 1 values in the grid.
                For i As Integer = 0 To ug3.Rows.Count - 1
                    .Rows(i).Cells(0).Value = ""
                    If AnoInUse <= 2018 Then .Rows(i).Cells(1).Value = ""
                Next
            End If
        End With
        ' Clearing the backing table after the cells are blanked empties the list; NSer then
        ' starts again from the serial typed in tbNumInic.
        dTable.Rows.Clear()
        tbTotEmpProc.Text = ""
        tbNombre.Focus()
        NSer = tbNumInic.Text

    End Sub

    Private Sub cb4_Click(sender As Object, e As EventArgs) Handles cb4.Click

        ' The total-sheet flag changes only in memory here; unlike cb5, no save call follows it.
        Compdata.W2ImpHojaTot = False
        If cb4.Checked = True Then
            Compdata.W2ImpHojaTot = True
        End If
        tbNombre.Focus()

    End Sub
    Private Sub cb5_Click(sender As Object, e As EventArgs) Handles cb5.Click

        ' The flag follows the box's state and is written at once through CompdataXmlSaveNormal,
        ' so the choice persists.
        Compdata.W2ImpTel = False
        If cb5.Checked = True Then
            Compdata.W2ImpTel = True
        End If

        CompdataXmlSaveNormal()
        tbNombre.Focus()

    End Sub

    Private Sub UltraGrid1_InitializePrintPreview(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs)
        ' Preview shows the grid at 92% zoom in landscape, with page margins in hundredths of an
        ' inch, and the dialog sized to the whole working area of the screen.
        e.PrintPreviewSettings.Zoom = 0.92
        e.PrintDocument.DefaultPageSettings.Landscape = True
        e.PrintDocument.DefaultPageSettings.Margins.Top = 40
        e.PrintDocument.DefaultPageSettings.Margins.Left = 25
        e.PrintDocument.DefaultPageSettings.Margins.Right = 40
        e.PrintDocument.DefaultPageSettings.Margins.Bottom = 40
        e.PrintPreviewSettings.DialogLeft = SystemInformation.WorkingArea.X
        e.PrintPreviewSettings.DialogTop = SystemInformation.WorkingArea.Y
        e.PrintPreviewSettings.DialogWidth = SystemInformation.WorkingArea.Width
        e.PrintPreviewSettings.DialogHeight = SystemInformation.WorkingArea.Height
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Totales"
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 25
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = HAlign.Center

        ' The <#> token in the footer is replaced by the page number, e.g. "Página 3.".
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Página <#>."
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.FontData.Italic = DefaultableBoolean.False
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.InsetSoft


        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor = System.Drawing.Color.Transparent
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor2 = System.Drawing.Color.Transparent
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes

        e.PrintDocument.DocumentName = "Totales"

    End Sub

    Private Sub UltraGrid1_InitializePrint(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs)

        e.PrintDocument.DocumentName = "Totales"
        e.PrintDocument.DefaultPageSettings.Landscape = True
        e.PrintDocument.DefaultPageSettings.Margins.Top = 25
        e.PrintDocument.DefaultPageSettings.Margins.Left = 25
        e.PrintDocument.DefaultPageSettings.Margins.Right = 40
        e.PrintDocument.DefaultPageSettings.Margins.Bottom = 40
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1

        e.DefaultLogicalPageLayoutInfo.PageHeader = "Totales"
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 25
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.InsetSoft

        e.DefaultLogicalPageLayoutInfo.PageFooter = "Página <#>."
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.FontData.Italic = DefaultableBoolean.True
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.InsetSoft
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes

        ' An answer of 112 selects a colored print (blue header, alternating row shading); any
        ' other value prints black headers on white cells.
        If answer <> 112 Then
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = System.Drawing.Color.Transparent
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = System.Drawing.Color.Black
            e.PrintLayout.Bands(0).Override.CellAppearance.BackColor = System.Drawing.Color.White

        Else
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = System.Drawing.Color.White
            e.PrintLayout.Override.RowAppearance.BackColor = System.Drawing.Color.WhiteSmoke
            e.PrintLayout.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.FromArgb(254, 228, 209)
        End If

    End Sub

    Private Sub mFecImp_Validated(sender As Object, e As EventArgs) Handles mFecImp.Validated

        ' Validation is skipped while the form is starting, and an empty date is accepted as is.
        If FlagStart Then Exit Sub
        If mFecImp.Focused Then
            f = mFecImp.Text
            If f = "" Then Exit Sub
            ' Only 6- or 8-character entries are accepted; any rejection restores CurValue and
            ' keeps the focus in the field so the user must correct it.
            If Len(f) <> 6 And Len(f) <> 8 Then
                mFecImp.Text = CurValue
                mFecImp.Focus()
                Exit Sub
            End If
            VerificarFechaEsp(f)
            ' VerificarFechaEsp reports through tr and VerifyFechaFutura returns into tr; 255 from
            ' either means the date is refused.
            If tr = 255 Then
                mFecImp.Text = CurValue
                mFecImp.Focus()
                Exit Sub
            End If
            tr = VerifyFechaFutura(f)
            If tr = 255 Then
                mFecImp.Text = CurValue
                mFecImp.Focus()
                Exit Sub
            End If
            mFecImp.Text = f
        End If
    End Sub

    Private Sub SaveDefault()

        ' The InfoX folder under AppDir is created before the contact defaults are saved.
        b = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Directory.CreateDirectory(AppDir & "\InfoX")

        ' Contact fields are trimmed and copied into W2PerCont, which W2PersonaDefaultSave then
        ' persists as the defaults.
        W2PerCont.wPerCon = Trim(tbPers.Text)
        W2PerCont.wTelPCont = Trim(mPerTel.Text)
        W2PerCont.wTelPExt = Trim(tbPerExt.Text)
        W2PerCont.wTelFaxPer = Trim(mPerFax.Text)
        W2PerCont.wEmailPer = Trim(tbEmail.Text)
        W2PerCont.wCnaFed = Trim(tbPin.Text)
        W2PerCont.wNumPat = Trim(mEinAgente.Text)

        W2PersonaDefaultSave()

    End Sub

    Private Sub W2MagneticoExcel2025()

        ' Register and total accumulators are cleared before any employee is written.
        ClearRegVar()
        ClearTotVar()

        ' An empty ExcelExt means no Excel was found, so the export stops before anything is
        ' touched.
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' The official template is never edited; it is copied to the output path and the copy is
        ' filled.
        Dim excelTemplate24 As String = AppDir & "AimPFiles\F499R-2W-2PR-2024.xlsx"

        MsgId = "NoExistenTemplate"
        If Not System.IO.File.Exists(excelTemplate24) Then
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Panel5.Visible = False

        ' Output goes to Udir\ExcelExport\<employer>\<year>\W2-<employer>-<year>.xlsx, e.g. for
        ' employer ABC and year 2025: ...\ExcelExport\ABC\2025\W2-ABC-2025.xlsx; each folder level
        ' is created if it is missing.
        v = Udir & "\ExcelExport\"
        If Not System.IO.Directory.Exists(v) Then
            System.IO.Directory.CreateDirectory(v)
        End If
        v = v & SysDatos.sNombrePat & "\" & AnoInUse & "\"
        Fder = v
        If Not Directory.Exists(v) Then
            System.IO.Directory.CreateDirectory(v)
        End If
        v = v & "W2-" & SysDatos.sNombrePat & "-" & AnoInUse & ".xlsx"

        ' Opening the existing file with an exclusive read/write lock fails while Excel holds it,
        ' and that failure becomes the "file open in Excel" message.
        If System.IO.File.Exists(v) Then
            Try
                Dim filenum As Short = FreeFile()
                FileOpen(filenum, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(filenum)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo salir
            End Try
        End If
        ' When the file already exists the user is asked; answer 0 keeps it and stops, while 1
        ' deletes it so the template can be copied in its place.
        If System.IO.File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                GoTo salir
            ElseIf answer = 1 Then
                System.IO.File.Delete(v)
            End If

        End If
        System.IO.File.Copy(excelTemplate24, v)

        Try
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.Workbooks.Open(v)
            ' Worksheet 3 receives the employee rows and worksheet 2 later receives the contact
            ' block.
            oSheet = oExcel.Worksheets(3)
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            GoTo salir
        End Try

        FileToSave = v

        i3 = 16
        System.Windows.Forms.Application.DoEvents()
        If flagi Then GoTo salir

        ProcessDialog.ShowProcess()

        ' f becomes December 31 of the working year in yyyyMMdd form, e.g. 2025 gives "20251231",
        ' before the rates are read.
        f = AnoInUse & "1231"

        ReadPorcientosSegunFecha()

        valy = 0
        CleanValcals()

        NSer = SNumSer

        Try
            With ug3
                If .Rows.Count > -1 Then

                    For Each cRow As UltraGridRow In .Rows

                        ' Each grid row's column 0 value is placed in v before SetEachW2EmpExcel24
                        ' writes that employee into the sheet.
                        i2 = cRow.Index
                        v = .Rows(i2).Cells(0).Value

                        SetEachW2EmpExcel24()
                        ' An answer of 255 from the row writer stops the loop; the rows written so
                        ' far are saved, answer is reset to 0, and the cleanup still runs.
                        If answer = 255 Then   ' Error
                            valor = Nn & " " & Np
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()
                            oBook.Save()
                            answer = 0
                            GoTo salir
                        End If
                    Next

                    oSheet = oExcel.Worksheets(2)

                    ' The contact block is stamped with the year-end date, e.g. "12/31/2025", and
                    ' the contact's name, phone, extension, fax and email from the form.
                    oSheet.Range("I" & 11).Value = "12/31/" & AnoInUse
                    oSheet.Range("E" & 16).Value = Trim(tbPers.Text)
                    oSheet.Range("E" & 18).Value = mPerTel.Text
                    oSheet.Range("H" & 18).Value = tbPerExt.Text
                    oSheet.Range("E" & 20).Value = mPerFax.Text
                    oSheet.Range("E" & 22).Value = tbEmail.Text

                    oBook.Save()
                    ' b takes the output folder so the completion message can report where the
                    ' file was saved.
                    b = Fder
                    MsgId = "FinExpExcel"
                    ErrMsgDialog.ShowDialog()
                    GoTo salir
                End If
            End With

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' An unexpected error sets answer to 5 and jumps to salir, so the Excel cleanup still runs.
            answer = 5
            GoTo salir
        End Try

salir:
410:
        ' Cleanup clears ck3, closes the progress dialog and releases Excel; errors here are
        ' swallowed so that a run that stopped before Excel opened still reaches the refresh.
        If ck3.Checked Then
            ck3.Checked = False
        End If
        Try

            ProcessDialog.Dispose()

            If oBook IsNot Nothing Then oBook.Close()
            oBook = Nothing
            oExcel.quit()
            Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing

        Catch
        End Try

        Me.Refresh()
salirSave:
    End Sub

End Class
