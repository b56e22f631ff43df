Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Ionic.Zip
Imports System.Data.Common
Imports Newtonsoft.Json
Imports System.Globalization
Imports Gnostice.PDFOne


Partial Public Class EmpleadosVacBono
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out one employee's bonus from hire date Nbre(5) (yyyyMMdd text), salary valCal1, hours
    ''' valcal, Temp and valCal9. It sets answer = 1 to mark the employee as not eligible, or leaves
    ''' the bonus in Amt and adds it to the running totals. Example, hire before 20170126 with Temp
    ''' 16: salary 12000 × 6% = 720, capped at 600.
    ''' </summary>
    Private Sub GetCalBonoVigente()
        ' Cleared first so values from the previous employee never carry into this one.
        answer = 0
        Amt = 0
        valCal2 = 0

        ' Text comparison works because both sides are fixed-width digit strings. With AnoInUse
        ' "2018" the cutoff is "20180930"; a hire date of "20181001" sorts higher, so the employee
        ' is excluded.
        If AnoInUse & "0930" < Nbre(5) Then
            answer = 1
            Exit Sub
        End If

        Dim ingresoFecha As Date
        ' An unparsable hire date also excludes the employee; the parsed date is needed for the
        ' first-year halving further down.
        If Not Date.TryParseExact(Nbre(5), "yyyyMMdd", _
                                  System.Globalization.CultureInfo.InvariantCulture,
                                  System.Globalization.DateTimeStyles.None,
                                  ingresoFecha) Then
            answer = 1
            Exit Sub
        End If

        ' Cutoff date of September 30 in the selected year. CInt throws if AnoInUse is not
        ' numeric.
        Dim f2 As New Date(CInt(AnoInUse), 9, 30)

        ' Older rule set, for hires before 2017-01-26 (lexical comparison on yyyyMMdd).
        If Nbre(5) < "20170126" Then
            CHras = 700 'hours required to qualify

            If Tip = 0 Then
                ' With ck1 on and ck2 off, a zero salary or fewer hours than CHras excludes the
                ' employee.
                If ck1.Checked AndAlso Not ck2.Checked Then
                    If valCal1 = 0 OrElse valcal < CHras Then 'New from 2015
                        answer = 1
                        Exit Sub
                    End If
                End If
            End If

            'From 2015 >
            If Tip = 0 Then
                ' With ck2 on, a zero valCal9 excludes the employee.
                If ck2.Checked AndAlso valCal9 = 0 Then
                    answer = 1
                    Exit Sub
                End If
            End If

            ' Temp 16 or more gives 6% capped at 600; less gives 3% capped at 300.
            If Temp >= 16 Then
                Porc = 6
                bMax = 600
            Else
                Porc = 3
                bMax = 300
            End If


            ' ck2 skips the hours requirement. Example: salary 8000 × 3% = 240, under the 300 cap,
            ' so Amt = 240.
            If valcal >= CHras OrElse ck2.Checked Then
                valCal2 = valCal1 * Porc / 100
                Amt = Math.Round(valCal2, 2, MidpointRounding.AwayFromZero)
                If Amt > bMax Then Amt = bMax
            End If

        Else

            ' Newer hires need 1350 hours and always get 2%; Temp only picks the cap.
            CHras = 1350 'hours required to qualify

            If Tip = 0 Then
                If ck1.Checked AndAlso Not ck2.Checked Then
                    If valCal1 = 0 OrElse valcal < CHras Then 'New from 2015
                        answer = 1
                        Exit Sub
                    End If
                End If
            End If

            'From 2015 >
            If Tip = 0 Then
                If ck2.Checked AndAlso valCal9 = 0 Then
                    answer = 1
                    Exit Sub
                End If
            End If


            Porc = 2
            If Temp >= 21 Then
                bMax = 600
            Else
                bMax = 300
            End If


            If valcal >= CHras OrElse ck2.Checked Then
                valCal2 = valCal1 * Porc / 100
                Amt = Math.Round(valCal2, 2, MidpointRounding.AwayFromZero)
                If Amt > bMax Then Amt = bMax

                ' Halves the bonus when the first anniversary of hire falls after the cutoff.
                ' Hired 2018-03-01, year 2018: 2019-03-01 is after 2018-09-30, so 20000 × 2% = 400
                ' is capped to 300 (Temp < 21) and then halved to 150.
                If f2 < ingresoFecha.AddYears(1) Then Amt = Math.Round(Amt * 0.5D, 2, MidpointRounding.AwayFromZero)

            End If


        End If

        ' Nothing to accumulate; the totals stay unchanged.
        If valCal1 = 0 AndAlso Amt = 0 Then
            Exit Sub
        End If

        ' Running totals across all employees processed: valCal6 sums salaries and valCal5 sums
        ' bonuses. Employees excluded earlier via answer = 1 never reach here.
        valCal6 = valCal6 + valCal1
        valCal5 = valCal5 + Amt

    End Sub


    ''' <summary>
    ''' Alternative bonus rule set. It splits hire dates at 20170101, picks caps with Temp &gt; 20 /
    ''' Temp &lt; 21, and lowers the cap when PullYearMonth yields a leading "00". It adds only to
    ''' valCal5, not valCal6, and its Math.Round calls use the default midpoint-to-even rounding.
    ''' </summary>
    Private Sub GetCalBono()
        answer = 0

        ' Same lexical cutoff test as in GetCalBonoVigente.
        If AnoInUse & "0930" < Nbre(5) Then
            answer = 1
            Exit Sub
        End If

        'un año completo desde 30 de sept al 30 de sept del año siguiente
        'Bonificación únicamente aplicarán a los empleados que continúen en sus trabajos hasta el treinta ( 30
        'de septiembre +1 año) y hubiesen laborado ininterrumpidamente con el mismo patrono o empresa
        'durante el periodo comprendido del 30 de septiembre de un año, al 30 de septiembre del año siguiente

        If Nbre(5) < "20170101" Then
            CHras = 700
        End If

        If Nbre(5) >= "20170101" Then
            CHras = 1350
        End If

        If Tip = 0 Then 'I need to add this because tbCodigo_KeyDown pass here too
            If ck1.Checked And Not ck2.Checked Then 'New from 2016
                If valCal1 = 0 Then 'answer = 1 was dropped from 2015 since Vac and Bono rules changed for 2015
                    answer = 1
                    Exit Sub
                End If
                'If HOUR limit is less than CHras, no BONO cant be assigned
                If Nbre(5) < "20170101" And valcal < CHras Then 'New from 2015
                    answer = 1
                    Exit Sub
                End If
                If Nbre(5) >= "20170101" And valcal < CHras Then
                    answer = 1
                    Exit Sub
                End If
            End If
        End If

        ' Hires before 2017 with Temp over 20 get 6% capped at 600; with Temp under 21 they get 3%
        ' capped at 300. Hires from 2017 get 2% in both cases.
        If Nbre(5) < "20170101" And Temp > 20 Then
            Porc = 6
            bMax = 600
        ElseIf Nbre(5) < "20170101" And Temp < 21 Then
            Porc = 3
            bMax = 300
        ElseIf Nbre(5) >= "20170101" And Temp > 20 Then
            Porc = 2
            bMax = 600

            'Pullout Year / Month from Nbre(5)
            ib = FechaInvertEp(Nbre(5))
            ' The hire date passes through FechaInvertEp and PullYearMonth; when the first two
            ' characters of the result evaluate to 0, the cap drops from 600 to 300.
            c = PullYearMonth(ib)

            If Val(c.Substring(0, 2)) = 0 Then
                Porc = 2
                bMax = 300
            End If
        ElseIf Nbre(5) >= "20170101" And Temp < 21 Then
            Porc = 2
            bMax = 300

            'Pullout Year / Month from Nbre(5)
            ib = FechaInvertEp(Nbre(5))
            c = PullYearMonth(ib)

            ' Same check for the lower tier; here the cap drops from 300 to 150.
            If Val(c.Substring(0, 2)) = 0 Then
                Porc = 2
                bMax = 150
            End If
        Else

        End If

        ' Reset so an employee short of hours without ck2 ends with a zero bonus.
        Amt = 0

        'New from 2016
        If valcal >= CHras Then
            valCal2 = valCal1 * Porc / 100
            ' Two-argument Math.Round rounds midpoints to even (0.125 becomes 0.12), unlike the
            ' away-from-zero rounding in GetCalBonoVigente.
            Amt = Math.Round(valCal2, 2)
            If Amt > bMax Then Amt = bMax
        Else
            'New from 2016
            If ck2.Checked Then
                valCal2 = valCal1 * Porc / 100
                Amt = Math.Round(valCal2, 2)
                If Amt > bMax Then Amt = bMax
            End If
        End If

        ' Zero salary and zero computed amount add nothing; otherwise Amt joins the valCal5 total.
        If valCal1 = 0 And valCal2 = 0 Then
            Exit Sub
        End If

        valCal5 = valCal5 + Amt
    End Sub

    ''' <summary>
    ''' Turns the current employee (Nbre, valCal1, valcal, Amt) into one table row, so it must run
    ''' after the bonus routine for that same employee. It then scrolls the grid to row index valy,
    ''' which is advanced after each add.
    ''' </summary>
    Private Sub ShowCantidades()
        Dim RowGrid As DataRow

        RowGrid = dataTable.NewRow()

        RowGrid("Código Empleado") = CodigoEnUso
        c = SetWholeName(Nbre)
        RowGrid("Nombre Empleado") = c
        RowGrid("Puesto") = Nbre(4)
        f = FechaInvertBackE(Nbre(5))
        RowGrid("Fecha Ingreso") = f
        RowGrid("Departamento") = Nbre(6)
        RowGrid("Proyecto") = CleanTextOrEmpty(Nbre(7), _
                                               "&SNP", "&NSP", "&NBSP", "&NBSP;")

        RowGrid("Categoría") = CleanTextOrEmpty(Nbre(8), _
                                               "&SNC", "&NBSP", "&NBSP;")

        ' FormatNumber stores salary and bonus as two-decimal text; the Excel export copies that
        ' text unchanged.
        RowGrid("Salario/Sueldo") = FormatNumber(valCal1, 2)

        'Show Hours Accumulated
        RowGrid("Hrs Acum") = valcal
        RowGrid("Bono") = FormatNumber(Amt, 2)

        dataTable.Rows.Add(RowGrid)
        UltraGrid1.DisplayLayout.RowScrollRegions(0).FirstRow = UltraGrid1.DisplayLayout.Rows(valy)
        valy += 1
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Ignored during startup (FlagStart) or while answer holds 156.
        If FlagStart Or answer = 156 Then Exit Sub
        ' Set before the searches run, because the bonus routines read AnoInUse for the September
        ' 30 cutoff.
        AnoInUse = ComboBox1.SelectedItem
        If Wk = 0 Then
            Wk = 1
            ub2.Visible = 1 'PRINT

            ub3.Visible = 0 'CHECK_ALL
            ub5.Visible = 0 'CLEAR ALL
            ub7.Visible = 0 'GUARDA
            ub6.Visible = 0 'PrintPdf

            ' FlagM picks the search: 1 runs the vacation and sickness search, 2 runs the bonus
            ' search.
            If FlagM = 1 Then 'Vacaciones y Enfermedad
                ProcesarBusquedaVacEnfTodos()
            End If

            If FlagM = 2 Then 'Bono
                ' Must run before ProcesarBusquedaBonoTodos.
                SetValor10SegunAno()
                ProcesarBusquedaBonoTodos()
            End If
        End If

        ' Cleared unconditionally, so the guard only covers the span of one handler call.
        Wk = 0
    End Sub


    ''' <summary>
    ''' Exports the grid to Udir\ExcelBonoVac\&lt;sNombrePat&gt;\&lt;year&gt;\Bono.&lt;ExcelExt&gt;.
    ''' It stops if the file is locked, asks before overwriting, writes every row through Excel COM
    ''' automation, saves the file and opens it.
    ''' </summary>
    Private Sub ProcesarMosBonoExcel()
        Dim excelPath As String

        excelPath = Udir & "\ExcelBonoVac\"
        If (Not System.IO.Directory.Exists(excelPath)) Then
            System.IO.Directory.CreateDirectory(excelPath)
        End If

        excelPath = excelPath & SysDatos.sNombrePat & "\" & AnoInUse & "\"
        Fder = excelPath

        If (Not System.IO.Directory.Exists(excelPath)) Then
            System.IO.Directory.CreateDirectory(excelPath)
        End If

        excelPath = excelPath & "Bono" & "." & ExcelExt

        If System.IO.File.Exists(excelPath) Then
            Try
                ' An exclusive read/write open fails while another process holds the file, and
                ' that failure is how an open workbook is detected.
                Dim fn As Short = FreeFile()
                FileOpen(fn, excelPath, OpenMode.Binary, _
                OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fn)
            Catch 'ARCH_ABIERTO
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo seguir
            End Try
        End If

        If System.IO.File.Exists(excelPath) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            ' The dialog leaves the choice in answer: 0 cancels the export, 1 deletes the existing
            ' file.
            If answer = 0 Then
                GoTo seguir
            ElseIf answer = 1 Then
                '"DELETE"
                System.IO.File.Delete(excelPath)
            End If
        End If

        FileToSave = excelPath

        ' Last sheet row, since row 1 holds headers: 10 grid rows fill sheet rows 2 to 11.
        i2 = ((Me.UltraGrid1.Rows.Count + 1))

        Me.Label8.Visible = 1
        ' Two spare steps cover the step made before the loop, and the bar is forced to Maximum
        ' once the loop ends.
        Me.ProgressBar1.Maximum = i2 + 2
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Visible = 1
        Me.ProgressBar1.PerformStep()
        Me.tbCodigo.Visible = False
        Me.lbExplic.Visible = False

        'EXCEL MANIPULATION
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)

        oSheet.Range("A1", "J1").Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

        oSheet.Range("H" & 2, "J" & i2).Cells.NumberFormat = "##,###,###.00"

        oSheet.Range("D" & 2, "J" & i2).Cells.ColumnWidth = 15
        oSheet.Name = "Bono Navidad"

        oSheet.Range("A1").value = "Código Empleado"
        oSheet.Range("A1").EntireColumn.ColumnWidth = 30

        oSheet.Range("B1").value = "Nombre Empleado"
        oSheet.Range("B1").EntireColumn.ColumnWidth = 30

        oSheet.Range("C1").value = "Fecha Ingreso"
        oSheet.Range("C1").EntireColumn.ColumnWidth = 14
        oSheet.Range("C2", "C" & i2 & "").Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

        oSheet.Range("D1").value = "Puesto"
        oSheet.Range("E1").value = "Departamento"
        oSheet.Range("F1").value = "Proyecto"
        oSheet.Range("G1").value = "Categoria"
        oSheet.Range("H1").value = "Salario/Sueldo"
        oSheet.Range("I1").value = "Hras Acum"
        oSheet.Range("J1").value = "Bono"

        i3 = 2

        Windows.Forms.Application.DoEvents()
        'RETRIEVES DATA
        Try
            With UltraGrid1
                Dim Row As UltraGridRow
                If .Rows.Count > -1 Then
                    For Each Row In .Rows
                        ' i2 is reused here as the row index, replacing the earlier row count.
                        i2 = Row.Index
                        ' Cells 0–9 go to columns A–J by position, so the grid's column order
                        ' decides which value lands under each header.
                        oSheet.Range("A" & i3).value = (.Rows(i2).Cells(0).Value)
                        oSheet.Range("B" & i3).value = (.Rows(i2).Cells(1).Value)
                        oSheet.Range("C" & i3).value = (.Rows(i2).Cells(2).Value)
                        oSheet.Range("D" & i3).value = (.Rows(i2).Cells(3).Value)
                        oSheet.Range("E" & i3).value = (.Rows(i2).Cells(4).Value)
                        oSheet.Range("F" & i3).value = (.Rows(i2).Cells(5).Value)
                        oSheet.Range("G" & i3).value = (.Rows(i2).Cells(6).Value)
                        oSheet.Range("H" & i3).value = (.Rows(i2).Cells(7).Value)
                        oSheet.Range("I" & i3).value = (.Rows(i2).Cells(8).Value)
                        oSheet.Range("J" & i3).value = (.Rows(i2).Cells(9).Value)
                        i3 = i3 + 1
                        Me.ProgressBar1.PerformStep()
                        Refresh()
                    Next

                    ' Saves, closes and quits Excel, dropping the references so the automation
                    ' instance is not left running.
                    Me.ProgressBar1.Value = ProgressBar1.Maximum
                    oBook.SaveAs(FileToSave)
                    oBook.Close()
                    oBook = Nothing
                    oExcel.quit()
                    oExcel = Nothing
                    Me.ProgressBar1.Visible = 0
                    Me.Label8.Visible = 0

                    Process.Start(FileToSave)
                End If
            End With
        Catch ex As Exception
            CerrarExcelSinSalvar(oBook, oExcel)
            ' On any export error the progress UI is hidden and answer = 5 marks the failure
            ' before leaving.
            Me.ProgressBar1.Visible = 0
            Me.Label8.Visible = 0
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 5
            Exit Sub
        End Try

        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()
' Reached both from the cancel paths and after a successful export; it hides the progress UI
' either way.
seguir:

        Me.ProgressBar1.Visible = 0
        Me.Label8.Visible = 0
        Refresh()
    End Sub

End Class
'**********************************************************************************************
