Imports MySqlConnector
Imports Infragistics.Win.UltraWinEditors

Partial Public Class ContribucionesDesInc
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Reads the newest and oldest payroll dates from Nominas and takes the first four characters of
  ''' each as a year. It then fills ComboBox1 from the newest year down to the oldest. Example:
  ''' dates from 2019 through 2024 give the items 2024, 2023 and so on down to 2019, with 2019 added
  ''' last.
  ''' </summary>
  Private Sub GetAnoMasReciente()
    Dim ano As String
    sql = "SELECT Max(FechaNM) AS FechaMayor, Min(FechaNM) AS FechaMenor FROM Nominas"
    Dim cnn As New MySqlConnection(ConnString)
    Dim cmd As MySqlCommand = cnn.CreateCommand
    cmd.CommandText = sql
    cnn.Open()
    rd = cmd.ExecuteReader
    ' If the read fails, for example when there are no payroll rows and the maximum comes back
    ' empty, the message is shown, answer is set to 255, and the method returns before the combo
    ' is touched.
    Try
      rd.Read()
      FechaMasReciente = rd!FechaMayor
      AnoInUse = Mid(FechaMasReciente, 1, 4)
      FechaMasVieja = rd!FechaMenor
      rd.Close()
      cnn.Close()
    Catch ex As Exception
      RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
      answer = 255
      rd.Close()
      cnn.Close()
      Return
    End Try

    valor1 = Mid(FechaMasReciente, 1, 4)
    valor2 = Mid(FechaMasVieja, 1, 4)
    ComboBox1.Items.Clear()
    ano = AnoInUse
    ' ano and valor2 are strings, so VB converts them to numbers for the comparison and the
    ' subtraction. With valor2 = "2019" the loop runs while ano > 2018, so the oldest year is
    ' still included.
    Do While ano > valor2 - 1
      ComboBox1.Items.Add(ano)
      ano = ano - 1
    Loop
    ' A saved AnoDefault wins over the newest year. Otherwise the first item, which is the newest
    ' year, is selected and stored in AnoDefault, so later loads reopen on the same year.
    If AnoDefault <> "" Then
      ComboBox1.Text = AnoDefault
      AnoInUse = AnoDefault
    Else
      ComboBox1.SelectedIndex = 0
      AnoDefault = ComboBox1.Text
    End If
11:
    FontDef = New Drawing.Font(Compdata.CkFuentes, Compdata.CkPitchs)

  End Sub


  ''' <summary>
  ''' Selects all the text of a numeric or currency editor when it gets focus, so typing replaces
  ''' the old value. Nothing happens while FlagStart is True.
  ''' </summary>
  Private Sub Generic_Enter(sender As Object, e As EventArgs) Handles un02.Enter, un01.Enter, un05.Enter, un06.Enter, un10.Enter, un13.Enter, un14.Enter, mNum1.Enter, mNum2.Enter, mNum3.Enter
    If FlagStart Then Exit Sub

    If TypeOf (sender) Is UltraNumericEditor Then

      Dim NE = TryCast(sender, UltraNumericEditor)

      If NE IsNot Nothing Then
        NE.Editor.SelectAll()
        Exit Sub
      End If

    End If

    ' Handles currency editors, which are checked separately from the numeric editors above. Each
    ' branch exits as soon as the text is selected.
    If TypeOf (sender) Is Infragistics.Win.UltraWinEditors.UltraCurrencyEditor Then

      Dim NE = TryCast(sender, UltraCurrencyEditor)

      If NE IsNot Nothing Then
        NE.Editor.SelectAll()
        Exit Sub
      End If

    End If

  End Sub

  ''' <summary>
  ''' Delete sets the editor to zero and moves on, and Return acts as Tab. sender is late-bound, so
  ''' any control that lacks value ends up in the Catch, which blanks the control and gives focus
  ''' back to it.
  ''' </summary>
  Private Sub Return_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles un01.KeyDown, un02.KeyDown, mNum1.KeyDown, mNum2.KeyDown, mNum3.KeyDown, un05.KeyDown, un06.KeyDown, un10.KeyDown, un13.KeyDown, un14.KeyDown, un09.KeyDown, un08.KeyDown
    Try
      If e.KeyCode = Keys.Delete Then
        sender.value = "0"
        SendKeys.Send("{TAB}")
        Exit Sub
      End If

      If e.KeyCode = Keys.Return Then
        SendKeys.Send("{TAB}")
      End If

    Catch ex As Exception
      sender.text = ""
      sender.focus()
    End Try
  End Sub

  ''' <summary>
  ''' Runs on every key release in un08 or un09, not only on Return. Delete and Return behave as in
  ''' Return_KeyDown. Otherwise both rates are written to SysData. Val takes the leading number from
  ''' the text, so a blank field stores 0.
  ''' </summary>
  Private Sub SavePorcDesempleo(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles un08.KeyUp, un09.KeyUp
    Try
      If e.KeyCode = Keys.Delete Then
        sender.value = "0"
        SendKeys.Send("{TAB}")
        Exit Sub
      End If

      If e.KeyCode = Keys.Return Then
        SendKeys.Send("{TAB}")
      End If

      valCal1 = Val(un08.Text)
      valCal2 = Val(un09.Text)

      sql = "UPDATE SysData SET DsDese='" & valCal1 & "'"
      ExecuteSQLCmd(sql)
      ' The in-memory SysDatos copy is updated only when answer is not 137 after the update. This
      ' keeps the cached rate matched to what ExecuteSQLCmd reported.
      If answer <> 137 Then
        SysDatos.sDesPor = valCal1
      End If

      sql = "UPDATE SysData SET DsApor='" & valCal2 & "'"
      ExecuteSQLCmd(sql)
      If answer <> 137 Then
        SysDatos.sDesApo = valCal2
      End If

    Catch ex As Exception
      sender.text = ""
      sender.focus()
    End Try
  End Sub

  ''' <summary>
  ''' Resets only the computed amounts and the mNum fields. The rate editors un08, un09 and un10
  ''' keep their values across quarters.
  ''' </summary>
  Private Sub ClearScreen()

    un01.Value = 0
    un02.Value = 0
    un03.Value = 0
    un04.Value = 0
    un05.Value = 0
    un06.Value = 0
    un07.Value = 0
    un11.Value = 0
    un12.Value = 0
    un13.Value = 0
    un14.Value = 0

    unb1.Value = 0
    unb2.Value = 0
    unb3.Value = 0

    mNum1.Text = ""
    mNum2.Text = ""
    mNum3.Text = ""
    mNum4.Text = ""
    mNum5.Text = ""

  End Sub

  ''' <summary>
  ''' Writes the fixed-width quarterly wage file from the rows of UltraGrid1. The quarter buttons
  ''' set valor1 and valor2 to a yyyyMMdd range. They also set FMes to the two-digit year plus the
  ''' quarter digit, so 2024 Q3 gives "243".
  ''' </summary>
  Private Sub ProcesarMagnetico2017M()

    valor1 = ""
    valor2 = ""

    If rbT1.Checked Then
      valor1 = AnoInUse & "0101"
      valor2 = AnoInUse & "0331"
      FMes = Mid(AnoInUse, 3, 2) & "1"
    End If

    If rbT2.Checked Then
      valor1 = AnoInUse & "0401"
      valor2 = AnoInUse & "0630"
      FMes = Mid(AnoInUse, 3, 2) & "2"
    End If

    If rbT3.Checked Then
      valor1 = AnoInUse & "0701"
      valor2 = AnoInUse & "0930"
      FMes = Mid(AnoInUse, 3, 2) & "3"
    End If

    If rbT4.Checked Then
      valor1 = AnoInUse & "1001"
      valor2 = AnoInUse & "1231"
      FMes = Mid(AnoInUse, 3, 2) & "4"
    End If

    ' From 2023 on, the name has no underscore after Wages. 2024 Q3 gives Wages243_<name>.txt, and
    ' 2022 Q3 gives Wages_223_<name>.txt.
    If AnoInUse >= 2023 Then
      b = "Wages" & FMes & "_" & SysDatos.sNombrePat & ".txt"
    Else
      b = "Wages_" & FMes & "_" & SysDatos.sNombrePat & ".txt"
    End If

    ' Output goes under Udir, in one folder per employer and per year. The folder is created if it
    ' does not exist.
    Dim path As String = Udir & "\DesempleoPlanElectronica\" & SysDatos.sNombrePat & "\" & AnoInUse & "\"

    If Not IO.Directory.Exists(path) Then
      IO.Directory.CreateDirectory(path)
    End If

    path = path & b

    ' If the file already exists, the dialog's answer decides what happens. Answer 0 stops the
    ' export, answer 1 deletes the file first, and every other answer goes on to write, with
    ' Output mode replacing the contents. A failed delete also stops the export.
    If IO.File.Exists(path) Then
      MsgId = "W2ExcelFileExiste"
      ErrMsgDialog.ShowDialog()
      If answer = 0 Then
        Return
      Else
        Try
          If answer = 1 Then
            IO.File.Delete(path)
          End If
        Catch ex As Exception
          MsgId = "ArchivoEnUso"
          ErrMsgDialog.ShowDialog()
          Return
        End Try
      End If
    End If

Continue1:
410:
    ' Closes anything still open on the handle Fi before taking a fresh one. The new file stays
    ' locked against other readers and writers until FileClose.
    FileClose(Fi)

    Fi = FreeFile()
    FileOpen(Fi, path, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite)

    ProcessDialog.ShowProcess()

    ' Captured once before the loop, so they hold the same value for the whole run.
    FToday = Format(Today, "ddMMyy")
    FHora = Format(Now, "HHmmss")

    Dim cat As String = ""

    flagg = 0
    ' valz is the index of the last grid row, and the loop exits when it reaches it, so the last
    ' row is never written.
    valz = UltraGrid1.Rows.Count - 1

    For Each row2 As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Rows
      i2 = row2.Index
      If i2 = valz Then
        Exit For
      End If
      Try
        ' Cell 0 is the Social Security number, cells 1 and 2 are the surnames, cell 3 is the
        ' first name, cell 4 is the initial and cell 5 is the wages. The progress label shows the
        ' first name, the optional initial, then both surnames.
        nb(0) = UltraGrid1.Rows(i2).Cells(0).Text
        nb(1) = UltraGrid1.Rows(i2).Cells(1).Text
        nb(2) = UltraGrid1.Rows(i2).Cells(2).Text
        nb(3) = UltraGrid1.Rows(i2).Cells(3).Text
        nb(4) = UltraGrid1.Rows(i2).Cells(4).Text
        nb(5) = UltraGrid1.Rows(i2).Cells(5).Text

        If Trim(nb(4)) = "" Then
          cat = nb(3) + " " + nb(1) + " " + nb(2)
        Else
          cat = nb(3) + " " + nb(4) + " " + nb(1) + " " + nb(2)
        End If

        ProcessDialog.Label1.Text = cat
        ProcessDialog.Refresh()
        Application.DoEvents()

        ' flagg = 1 jumps to FinishedUit, which closes the file without the completion message.
        ' When i2 + 1 equals i5 and flagi is True, the method sets answer to 92 and also jumps to
        ' FinishedUit.
        If flagg = 1 Then GoTo FinishedUit
        i2 = i2 + 1
        If i2 = i5 Then
          i2 = 0
          Application.DoEvents()
          If flagi = True Then
            answer = 92
            GoTo FinishedUit
          End If
        End If

        ' Each name field is padded with spaces and then cut to a fixed width: 16 for the first
        ' name, 1 for the initial, and 16 for each surname. "Ana" becomes "Ana" followed by 13
        ' spaces, and a 20-character name loses its last four characters.
        Em1 = nb(3) & Space(16)
        Em1 = Mid(Em1, 1, 16)

        Em2 = nb(4) & Space(1)
        Em2 = Mid(Em2, 1, 1)

        Em3 = nb(1) & Space(16)
        Em3 = Mid(Em3, 1, 16)

        Em4 = nb(2) & Space(16)
        Em4 = Mid(Em4, 1, 16)

        ESs = nb(0)
        ESs = ParseChar(ESs, "-")
        TPagos = nb(5)
      Catch

        ' Any error while reading a row skips that employee, and nothing is written for that row.
        GoTo PassThis
      End Try

      ' Builds one record from the shared fields Em1–Em4, ESs and TPagos, so they must be set for
      ' this row before the call.
      SaveEmpForDesElec2017()

PassThis:
120:
    Next


    FileClose(Fi)

    ProcessDialog.HideProcess()

    ' b is set to the finished file's full path before the completion message is shown.
    b = path

    MsgId = "FinExpRegular"
    ErrMsgDialog.ShowDialog()

    Exit Sub

FinishedUit:
160:
    FileClose(Fi)
    ProcessDialog.HideProcess()

  End Sub

  ''' <summary>
  ''' Builds the CSV upload for the chosen quarter. The dates are an inclusive yyyyMMdd range. Here
  ''' FMes is the four-digit year plus the quarter, so 2024 Q3 gives "20243", unlike the two-digit
  ''' form in the fixed-width file.
  ''' </summary>
  Private Sub ProcesarCSVDesempleo()

    Dim FMesDes As String = ""
    Dim desde   As String = ""
    Dim hasta   As String = ""
    If rbT1.Checked Then
      FMesDes = "1" : desde = AnoInUse & "0101" : hasta = AnoInUse & "0331"
    End If
    If rbT2.Checked Then
      FMesDes = "2" : desde = AnoInUse & "0401" : hasta = AnoInUse & "0630"
    End If
    If rbT3.Checked Then
      FMesDes = "3" : desde = AnoInUse & "0701" : hasta = AnoInUse & "0930"
    End If
    If rbT4.Checked Then
      FMesDes = "4" : desde = AnoInUse & "1001" : hasta = AnoInUse & "1231"
    End If
    If FMesDes = "" Then
      RenvoDor.Show("Escoja el Trimestre primero", MsgBoxStyle.OkOnly, "Atención")
      Exit Sub
    End If

    Dim FMes      As String = AnoInUse & FMesDes
    ' Keeps only the digits of the employer number, so "12-34567-8" becomes "12345678". If no
    ' digits remain, the export stops.
    Dim NumPatron As String = System.Text.RegularExpressions.Regex.Replace(SysDatos.sNumPatDes, "\D", "")
    If NumPatron = "" Then
      RenvoDor.Show("Falta el número patronal de desempleo.", MsgBoxStyle.OkOnly, "Atención")
      Exit Sub
    End If
    Dim carpeta  As String = System.IO.Path.Combine(My.Settings.ZenvorioPath("DocumentsNm27"), "DesempleoElectronica", SysDatos.sNombrePat, AnoInUse)
    ' Uses the same underscore rule as the fixed-width file with a .csv extension: 2024 Q3 gives
    ' Wages243_<name>.csv.
    Dim prefijo  As String = If(Val(AnoInUse) >= 2023, "Wages", "Wages_")
    Dim filePath As String = System.IO.Path.Combine(carpeta, prefijo & Mid(AnoInUse, 3, 2) & FMesDes & "_" & FilesDef.SysDatos.sNombrePat & ".csv")

    ' ================================================================
    ' 1. Obtener empleados con salario
    ' ================================================================
    Dim empleados As New System.Collections.Generic.List(Of String())

    Try
      ' Collects the Social Security numbers of employees who had a positive DedSegChof in the
      ' quarter, and those rows get "1" in the last column. Numbers are reduced to digits and
      ' left-padded to 9. Any number longer than 9 digits is left out of the set.
      Dim segSocExcluidos As New System.Collections.Generic.HashSet(Of String)(StringComparer.Ordinal)
      Using cnnLocal As New MySqlConnector.MySqlConnection(GetMariaDBConnString())
        cnnLocal.Open()
        Dim sqlFW As String = "SELECT DISTINCT E.SegSoc " &
                    "FROM Empleados E " &
                    "INNER JOIN Nominas N ON E.Codigo=N.CodigoNM " &
                    "WHERE N.FechaNm BETWEEN @Desde AND @Hasta " &
                    "AND COALESCE(N.DedSegChof,0)>0"
        Using cmdFW As New MySqlConnector.MySqlCommand(sqlFW, cnnLocal)
          cmdFW.Parameters.AddWithValue("@Desde", desde)
          cmdFW.Parameters.AddWithValue("@Hasta", hasta)
          Using readerFW As MySqlConnector.MySqlDataReader = cmdFW.ExecuteReader()
            Do While readerFW.Read()
              Dim ssTemp As String = System.Text.RegularExpressions.Regex.Replace(readerFW("SegSoc").ToString(), "\D", "").PadLeft(9, "0"c)
              If ssTemp.Length = 9 Then segSocExcluidos.Add(ssTemp)
            Loop
          End Using
        End Using
      End Using

      ' ck9 chooses the data source: the loaded grid or a fresh database sum. Grid rows are
      ' skipped when they are the totals label row, when the Social Security number is all zeros,
      ' or when the wage is empty or not positive.
      If ck9.Checked Then
        ' Usar grid cargado, excluyendo totales
        For Each row2 As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Rows
          If row2.Cells(1).Text.Trim() = "Total de Salarios/Sueldos" Then Continue For

          Dim ssRaw As String = System.Text.RegularExpressions.Regex.Replace(row2.Cells(0).Text, "\D", "").PadLeft(9, "0"c)
          If ssRaw = "000000000" Then Continue For

          If row2.Cells(5).Value Is Nothing OrElse IsDBNull(row2.Cells(5).Value) Then Continue For
          Dim salarioVal As Decimal = Convert.ToDecimal(row2.Cells(5).Value)
          If salarioVal <= 0 Then Continue For

          ' The array holds, in order: the Social Security number, the first name, the initial,
          ' both surnames, and the wage with two invariant decimals. For example, 1234.5 becomes
          ' "1234.50".
          empleados.Add(New String() {
            ssRaw,
            row2.Cells(3).Text.Trim(),
            row2.Cells(4).Text.Trim(),
            (row2.Cells(1).Text & " " & row2.Cells(2).Text).Trim(),
            salarioVal.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
          })
        Next
      Else
        ' Query a la BD
        Using cnnLocal As New MySqlConnector.MySqlConnection(GetMariaDBConnString())
          cnnLocal.Open()
          ' Sums TotalPagos per employee within the quarter and keeps only positive totals. Unlike
          ' the grid path, this one does not skip an all-zero Social Security number.
          Dim sqlEmp As String =
              "SELECT E.Codigo, E.Nombre, E.Inicial, E.ApellidoPat, E.ApellidoMat, E.SegSoc, " &
              "SUM(N.TotalPagos) AS TPagos " &
              "FROM Empleados E " &
              "INNER JOIN Nominas N ON E.Codigo=N.CodigoNM " &
              "WHERE N.FechaNm BETWEEN @Desde AND @Hasta " &
              "GROUP BY E.Codigo, E.Nombre, E.Inicial, E.ApellidoPat, E.ApellidoMat, E.SegSoc " &
              "HAVING SUM(N.TotalPagos)>0"
          Using cmdEmp As New MySqlConnector.MySqlCommand(sqlEmp, cnnLocal)
            cmdEmp.Parameters.AddWithValue("@Desde", desde)
            cmdEmp.Parameters.AddWithValue("@Hasta", hasta)
            Using readerEmp As MySqlConnector.MySqlDataReader = cmdEmp.ExecuteReader()
              Do While readerEmp.Read()
                Dim ssEmp As String = System.Text.RegularExpressions.Regex.Replace(readerEmp("SegSoc").ToString(), "\D", "").PadLeft(9, "0"c)
                Dim nombre As String = readerEmp("Nombre").ToString().Trim()
                Dim inicial As String = readerEmp("Inicial").ToString().Trim()
                Dim apellido As String = (readerEmp("ApellidoPat").ToString() & " " & readerEmp("ApellidoMat").ToString()).Trim()
                Dim tpagos As Decimal = Convert.ToDecimal(readerEmp("TPagos"))
                empleados.Add(New String() {ssEmp, nombre, inicial, apellido, tpagos.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)})
              Loop
            End Using
          End Using
        End Using
      End If

      ' ================================================================
      ' 2. Validar antes de generar
      ' ================================================================
      If empleados.Count = 0 Then
        RenvoDor.Show("No hay empleados con salarios para generar el CSV.", MsgBoxStyle.OkOnly, "Atención")
        Exit Sub
      End If

      ' Validar SS=9 dígitos
      For Each emp As String() In empleados
        ' PadLeft never shortens a value, so a number with more than 9 digits fails this check.
        ' The throw lands in the outer Catch, and one bad number stops the whole export before any
        ' file is written.
        If emp(0).Length <> 9 Then
          Throw New Exception("Número de Seguro Social inválido: " & emp(0))
        End If
      Next

      ' ================================================================
      ' 3. Verificar sobreescritura
      ' ================================================================
      If Not System.IO.Directory.Exists(carpeta) Then
        System.IO.Directory.CreateDirectory(carpeta)
      End If

      ' If the file exists and the answer is 0, the export stops. Any other answer goes on, and
      ' the Copy below overwrites the file.
      If System.IO.File.Exists(filePath) Then
        MsgId = "W2ExcelFileExiste"
        ErrMsgDialog.ShowDialog()
        If answer = 0 Then Exit Sub
      End If

      ' ================================================================
      ' 4. Campos opcionales (contador y trabajadores cubiertos)
      ' ================================================================
      Dim NumContador As Integer  = CInt(Val(mNum1.Text))
      ' Val and then CInt turn a blank field into "0" and round "12.6" to "13". The same three
      ' values are repeated on every line.
      Dim ciaCubiertos As String  = CInt(Val(mNum2.Text)).ToString()   ' CompanyCoveredWorkers
      Dim indCubiertos As String  = CInt(Val(mNum3.Text)).ToString()   ' IndCoveredWorkers

      ' ================================================================
      ' 5. Generar CSV con archivo temporal
      ' ================================================================
      Dim tmpPath As String = filePath & ".tmp"

      Try
        ' Writes to a .tmp file as UTF-8 without a byte-order mark, then copies it over the
        ' target. If a write fails, an existing CSV is left as it was.
        Using writer As New System.IO.StreamWriter(tmpPath, False, New System.Text.UTF8Encoding(False))

          For Each emp As String() In empleados
            ' "1" when the employee is in the DedSegChof set, "0" otherwise.
            Dim ssReportado As String = If(segSocExcluidos.Contains(emp(0)), "1", "0")
            Dim linea As String() = New String() {
              NumPatron,               ' 0 - UIFEmployerAccountNumber
              FMes,                    ' 1 - ReportYear + ReportQuarter
              emp(0),                  ' 2 - EmployeeSSAN
              CampoCSVDesempleo(emp(1)),   ' 3 - EmployeeFirstName
              CampoCSVDesempleo(emp(2)),   ' 4 - EmployeeMiddleInitial
              CampoCSVDesempleo(emp(3)),   ' 5 - EmployeeLastName
              emp(4),                      ' 6 - TotalEmployeeWage
              "",                          ' 7 - EmployeeSSTaxesWithheld
              "",                          ' 8 - ReespUnemploymentDueFromEmployee
              NumContador.ToString(),      ' 9 - CIAAccountantName
              ciaCubiertos,                ' 10 - CIACoveredWorkersReported
              indCubiertos,                ' 11 - IndividualCoveredWorkersReported
              "",                          ' 12 - ForeignWorkers (vacío por diseño)
              ssReportado                  ' 13 - SCortaPlusWorkers
            }
            ' Each line has 14 columns and there is no header row. Only the name fields go through
            ' CampoCSVDesempleo, because the other fields are digits, amounts or empty.
            writer.WriteLine(String.Join(",", linea))
          Next

        End Using

        ' Mover temporal al destino
        System.IO.File.Copy(tmpPath, filePath, True)

      Finally
        ' Runs even when the write or the Copy throws. The exception then reaches the outer Catch,
        ' which shows it.
        If System.IO.File.Exists(tmpPath) Then System.IO.File.Delete(tmpPath)
      End Try

      b = filePath
      MsgId = "FinExpRegular"
      ErrMsgDialog.ShowDialog()

    Catch ex As Exception
      RenvoDor.Show("Error al generar CSV: " & ex.Message, MsgBoxStyle.Critical, "Atención")
    End Try

  End Sub

  ''' <summary>
  ''' Quotes a field the way CSV requires. Embedded quotes are doubled, and the field is wrapped in
  ''' quotes when it holds a comma, a quote, CR or LF. Ruiz, Jr becomes "Ruiz, Jr", and Nothing
  ''' becomes an empty field.
  ''' </summary>
  Private Function CampoCSVDesempleo(texto As String) As String
    If texto Is Nothing Then Return ""
    texto = texto.Replace("""", """""")
    If texto.Contains(",") OrElse texto.Contains("""") OrElse texto.Contains(vbCr) OrElse texto.Contains(vbLf) Then
      Return """" & texto & """"
    End If
    Return texto
  End Function

  Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click

    ' Printing is allowed only for years 2017 through 2026. In database mode (ck9 off), un01 must
    ' also be positive.
    If AnoInUse > 2026 Then
      MsgId = "NoReadyEseAno"
      ErrMsgDialog.ShowDialog()
      Exit Sub
    End If
    If AnoInUse < 2017 Then
      MsgId = "AnoPrevioUsar16"
      ErrMsgDialog.ShowDialog()
      Exit Sub
    End If

    If ck9.Checked = False Then
      If Val(un01.Text) < 0.005 Then
        MsgId = "EscojaTrimPrimero"
        ErrMsgDialog.ShowDialog()
        Exit Sub
      End If
    End If

    MsgId = "PlanSSInfoFirma"

    '' verificar que esten llenos los datos seleccionados
    If rbF1.Checked Then
      ' In VB string comparison Nothing equals "", so a blank field matches. Or evaluates both
      ' sides.
      If Trim(tbPerCont.Text) = Nothing Or Trim(tbPerPos.Text) = Nothing Then
        ErrMsgDialog.ShowDialog()
        Exit Sub
      End If
    End If

    If rbF2.Checked Then
      If Trim(tbDuenoRep.Text) = Nothing Or Trim(tbDuenoTit.Text) = Nothing Then
        ErrMsgDialog.ShowDialog()
        Exit Sub
      End If
    End If

    If rbE2.Checked Then
      MsgId = "NoExistNumPTin"
      ' DBNull is checked separately, before Trim is applied to the value.
      If IsDBNull(DatosPrep.EspPTIN) Then
        ErrMsgDialog.ShowDialog()
        Exit Sub
      End If
      If Trim(DatosPrep.EspPTIN) = "" Then
        ErrMsgDialog.ShowDialog()
        Exit Sub
      End If
    End If

    If ck9.Checked = True And ck1.Checked = False Then
      ' The grid's last row is never a data row, so grid mode needs at least two rows.
      If Me.UltraGrid1.Rows.Count - 1 < 1 Then
        MsgId = "DebePresionarLlenar"
        ErrMsgDialog.ShowDialog()
        Exit Sub
      End If
    End If

    ' With both ck7 and ck1 checked, nothing prints. ck7 alone prints the B form, in its BM grid
    ' variant when ck9 is on. ck1 alone prints P1. With neither checked, P1 prints with Flg(1)
    ' False, then B or BM prints with Flg(1) True.
    If ck7.Checked = True And ck1.Checked = True Then
      Exit Sub
    End If

    If ck7.Checked = True And ck1.Checked = False Then
      Flg(1) = False
      If ck9.Checked = True Then
        PrintForms.PrintDesInc2017BM(Me)
      Else
        PrintForms.PrintDesInc2017B(Me)
      End If
      Exit Sub
    End If

    If ck7.Checked = False And ck1.Checked = True Then
      Flg(1) = False
      PrintForms.PrintDesIncP1(Me)
      Exit Sub
    End If

    Flg(1) = False
    PrintForms.PrintDesIncP1(Me)
    Flg(1) = True
    If ck9.Checked = True Then
      PrintForms.PrintDesInc2017BM(Me)
    Else
      PrintForms.PrintDesInc2017B(Me)
    End If
    Exit Sub

  End Sub

  Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click

    ' un01 must be positive before any export. ck9 picks the export that reads the grid.
    If Val(un01.Text) < 0.005 Then
      MsgId = "EscojaTrimPrimero"
      ErrMsgDialog.ShowDialog()
      Exit Sub
    End If

    If ck9.Checked = True Then
      ProcesarMagnetico2017M()
    Else
      ProcesarMagnetico2017()
    End If

  End Sub

  Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
    Dim F As MdiMain
    ' The MDI parent is taken before Dispose, and then it is asked to show the main screen.
    F = DirectCast(Me.MdiParent, MdiMain)
    MyBase.Dispose()
    F.MostrarPantallaPrincipal()

  End Sub

  Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click
    ' The CSV export does its own checks and does not use the un01 check.
    ProcesarCSVDesempleo()
  End Sub

  Private Sub rbF1_Click(sender As Object, e As EventArgs) Handles rbF1.Click
    ' Each signer, preparer and address option is saved to Compdata as soon as it is clicked: rbF1
    ' = 0 and rbF2 = 1.
    Compdata.ssImpPersCont = 0
    CompdataXmlSaveNormal()
  End Sub

  Private Sub rbF2_Click(sender As Object, e As EventArgs) Handles rbF2.Click
    Compdata.ssImpPersCont = 1
    CompdataXmlSaveNormal()
  End Sub

  Private Sub rbE1_Click(sender As Object, e As EventArgs) Handles rbE1.Click
    ' rbE1 stores 1, rbE2 stores 2 and rbE3 stores 0, so the stored value does not follow the
    ' button order.
    Compdata.ssImpDatosEspSS = 1
    CompdataXmlSaveNormal()
  End Sub

  Private Sub rbE2_Click(sender As Object, e As EventArgs) Handles rbE2.Click
    Compdata.ssImpDatosEspSS = 2
    CompdataXmlSaveNormal()
  End Sub

  Private Sub rbE3_Click(sender As Object, e As EventArgs) Handles rbE3.Click
    Compdata.ssImpDatosEspSS = 0
    CompdataXmlSaveNormal()
  End Sub

  Private Sub rbA1_Click(sender As Object, e As EventArgs) Handles rbA1.Click
    ' rbA1 stores 0 and rbA2 stores 1 in DICambDir.
    Compdata.DICambDir = 0
    CompdataXmlSaveNormal()
  End Sub

  Private Sub rbA2_Click(sender As Object, e As EventArgs) Handles rbA2.Click
    Compdata.DICambDir = 1
    CompdataXmlSaveNormal()
  End Sub

End Class
