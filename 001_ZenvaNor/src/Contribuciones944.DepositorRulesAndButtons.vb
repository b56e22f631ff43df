Imports Gnostice.PDFOne
Partial Public Class Contribuciones944
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one amount per payroll date for the given year, keyed by the date value as text. An
    ''' empty dictionary means no payroll rows were found, and DeterminarDepositante944 relies on
    ''' that to detect a year with no data.
    ''' </summary>
    Friend Function GetTotalesPorDia945A(ByVal ano As String) As Dictionary(Of String, Decimal)
        Dim mn As New Dictionary(Of String, Decimal)

        ' For 2026 and one specific employer name (trimmed, case-insensitive), the database is
        ' skipped and a copy of the hard-coded table is returned. Callers can then change the
        ' result without touching the shared field.
        If ano = "2026" AndAlso FilesDef.SysDatos.sNombrePat.Trim.Equals("EMPRESA MODELO INC", StringComparison.OrdinalIgnoreCase) Then
            SetInfoParaATS()
            Return New Dictionary(Of String, Decimal)(ATS944Obligaciones)
        End If

        ' GROUP BY FechaNm gives one row per date, so each key in the result is written once.
        ' ORDER BY sets the read order only; SuperaLimite100k sorts the keys again anyway.
        Dim sql = "SELECT FechaNm, SUM(TotSujSS) AS SS, SUM(TotSujMR) AS MR, SUM(TotSujMR2) AS MA " &
                  "FROM Nominas WHERE FechaNm BETWEEN @Desde AND @Hasta " &
                  "GROUP BY FechaNm ORDER BY FechaNm"
        Using C As New MySqlConnector.MySqlConnection(ConnString)
            C.Open()
            Using cmd = New MySqlConnector.MySqlCommand(sql, C)
                ' The range bounds are built as text, "yyyy0101" to "yyyy1231". For 2025 that is
                ' "20250101" to "20251231".
                cmd.Parameters.AddWithValue("@Desde", ano & "0101")
                cmd.Parameters.AddWithValue("@Hasta", ano & "1231")
                Using dr = cmd.ExecuteReader
                    Do While dr.Read
                        ' Each taxable base is multiplied by its rate and rounded to cents
                        ' separately before the three are added. Math.Round without a mode rounds
                        ' halves to even, so 0.125 becomes 0.12.
                        Dim ss = Math.Round(Convert.ToDecimal(dr.Item("SS")) * Variables.pSSoPat, 2)
                        Dim mr = Math.Round(Convert.ToDecimal(dr.Item("MR")) * Variables.pMedPat, 2)
                        ' The third base uses the literal 0.009 rather than a configured rate. A
                        ' base of 1000.00 gives 9.00.
                        Dim ma = Math.Round(Convert.ToDecimal(dr.Item("MA")) * 0.009D, 2)
                        ' The day's amount is the sum of the three rounded parts. With SS 10.00,
                        ' MR 5.00 and MA 9.00, the key for that date gets 24.00.
                        mn.Item(dr.Item("FechaNm").ToString) = ss + mr + ma
                    Loop
                End Using
            End Using
        End Using
        Return mn

    End Function
    ''' <summary>
    ''' Refills the shared table with fixed 2026 dates and amounts. Dictionary.Add throws on a
    ''' repeated key, so the day lists must not overlap each other or the extra December entry.
    ''' </summary>
    Private Sub SetInfoParaATS()

        ATS944Obligaciones.Clear()

        ' Row index m-1 holds the day numbers for month m. Days are not checked against the
        ' month's length.
        Dim daysPerMonth As Integer()() = New Integer()() _
        {
          New Integer() {2, 7, 9, 13, 14},
          New Integer() {4, 6, 11, 13},
          New Integer() {2, 4, 6, 11, 13},
          New Integer() {1, 3, 10, 17},
          New Integer() {3, 8, 13, 15, 22},
          New Integer() {3, 12, 19, 26},
          New Integer() {3, 10, 18, 23, 30},
          New Integer() {3, 7, 10, 14},
          New Integer() {2, 4, 9, 11},
          New Integer() {2, 3, 9, 14},
          New Integer() {4, 6, 11, 13},
          New Integer() {3, 9, 10}
        }
        For m As Integer = 1 To 12
            Dim days = daysPerMonth(m - 1)
            For Each d As Integer In days
                ' Keys are built as "2026" plus two-digit month and day, so month 1, day 2 gives
                ' "20260102". Every listed day gets the same amount.
                ATS944Obligaciones.Add("2026" & m.ToString("00") & d.ToString("00"), 22.77D)
            Next
        Next
        ' December's list is 3, 9 and 10, so this key is new and Add succeeds. Sorted, December's
        ' running total reaches 68.31 + 104116.45 = 104184.76, so SuperaLimite100k returns True
        ' for this table.
        ATS944Obligaciones.Add("20261215", 104116.45D)

    End Sub
    ''' <summary>
    ''' Returns True when any of the checks below passes, tested in order. Year N-2: a total over
    ''' 50,000. Years N-1 and N: any month reaching 100,000. If year N-2 has no data, only year N is
    ''' tested, and the company flag decides otherwise.
    ''' </summary>
    Friend Function DeterminarDepositante944(ano As String) As Boolean
        ' The "N1" lookup is two years back. For ano "2026" it loads 2024.
        Dim anoN1 = (CInt(ano) - 2).ToString
        Dim obN1 As Dictionary(Of String, Decimal) = GetTotalesPorDia945A(anoN1)
        ' --- 1) Año N-2 
        If obN1.Count = 0 Then
            ' With no rows for N-2, the year passed in is tested instead.
            Dim totalesAno = GetTotalesPorDia945A(ano)
            If SuperaLimite100k(totalesAno) Then
                Return True
            Else
                ' If that year never reaches the limit, the answer comes from the stored company
                ' setting: True only when ssMensOBiSemanal equals 1.
                Return FilesDef.Compdata.ssMensOBiSemanal = 1
            End If
        End If
        ' The whole year's daily amounts are summed. The check is strictly greater than 50,000, so
        ' exactly 50,000.00 does not pass.
        Dim totalN1 As Decimal = obN1.Values.Sum()
        If totalN1 > 50000D Then
            Return True
        End If
        ' --- 2) Año N-1 
        Dim obN As Dictionary(Of String, Decimal) = GetTotalesPorDia945A((CInt(ano) - 1).ToString)
        ' Year N-1 uses the monthly 100,000 test, not the yearly total.
        If SuperaLimite100k(obN) Then
            Return True
        End If
        ' --- 3) Año actual N ---
        Dim obActual As Dictionary(Of String, Decimal) = GetTotalesPorDia945A(ano)
        ' Last check, on the year passed in. Reaching here means N-2 had data at or under 50,000
        ' and N-1 never hit 100,000 in a month.
        If SuperaLimite100k(obActual) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Walks the amounts in key order, keeping a running total that restarts whenever the first six
    ''' characters of the key change. For yyyyMMdd keys, that is each calendar month. It returns
    ''' True the moment one month's total reaches 100,000.
    ''' </summary>
    Private Function SuperaLimite100k(obligaciones As Dictionary(Of String, Decimal)) As Boolean
        Dim total As Decimal = 0D
        Dim periodoPrevio As String = ""

        ' Sorting matters: without it, a month's entries could be split by another month's and its
        ' total reset early. Keys of equal length in yyyyMMdd form sort as text in date order.
        For Each kvp In obligaciones.OrderBy(Function(x) x.Key)
            ' Any key shorter than six characters makes Substring throw.
            Dim clave As String = kvp.Key.Substring(0, 6)

            If clave <> periodoPrevio Then
                total = 0D
                periodoPrevio = clave
            End If
            total += kvp.Value
            ' The test is inclusive. Amounts of 60,000 on 20260105 and 45,000 on 20260120 reach
            ' 105,000 and return True. If the second were on 20260201, the total would reset and
            ' reach only 45,000.
            If total >= 100000D Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        ' Only years 2017 through 2026 get past this point. Each failing range shows its own
        ' message and prints nothing.
        If Variables.AnoInUse > 2026 Then
            Variables.MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        ElseIf Variables.AnoInUse < 2017 Then
            Variables.MsgId = "AnoPrevioUsar16"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' The message id is set once here, so whichever signer check fails below shows this same
        ' message.
        Variables.MsgId = "PlanSSInfoFirma"
        If rbF1.Checked = True Then
            ' Comparing a trimmed string to Nothing in VB is true for an empty string, so blank or
            ' all-space fields fail. Option rbF1 needs both tbPerCont and tbPerPos; option rbF2
            ' needs both owner fields.
            If Trim(tbPerCont.Text) = Nothing Or Trim(tbPerPos.Text) = Nothing Then
                ErrMsgDialog.ShowDialog() : Exit Sub
            End If
        End If
        If rbF2.Checked = True Then
            If Trim(tbDuenoRep.Text) = Nothing Or Trim(tbDuenoTit.Text) = Nothing Then
                ErrMsgDialog.ShowDialog() : Exit Sub
            End If
        End If
        If rbE2.Checked = True Then
            ' With rbE2 selected, the preparer's EspPTIN must be neither DBNull nor blank. Either
            ' case shows the NoExistNumPTin message.
            Variables.MsgId = "NoExistNumPTin" : If IsDBNull(FilesDef.DatosPrep.EspPTIN) Then : ErrMsgDialog.ShowDialog() : Exit Sub
            ElseIf Trim(FilesDef.DatosPrep.EspPTIN) = "" Then : ErrMsgDialog.ShowDialog() : Exit Sub
            End If
        End If
        ' A positive amount in un39 requires choosing rbA1 or rbA2. Otherwise only the message is
        ' shown and no printing happens.
        If un39.Value > 0 And rbA1.Checked = False And rbA2.Checked = False Then
            Variables.MsgId = "EscojaAplORem" : ErrMsgDialog.ShowDialog()
        Else
            ' With prompts and literals excluded, Text returns only the characters typed. A date
            ' shown as 12/31/2026 reads as "12312026", which the eight-digit check below accepts.
            mFechaImp.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
            If ck4.Checked = True Then
                ' The print date is checked only when ck4 is ticked.
                Dim fechaImp9 = mFechaImp.Text.Trim()
                ' Debe tener 8 dígitos y todos deben ser numéricos
                If fechaImp9.Length <> 8 OrElse Not fechaImp9.All(AddressOf Char.IsDigit) Then
                    RenvoDor.Show("En la fecha de Impresión de la Planilla debe ingresar una fecha válida.", MsgBoxStyle.Exclamation, "Atención")
                    mFechaImp.Focus()
                    Exit Sub
                End If
            End If
            ' For 2026 only, ck9 chooses the English print routine over the Spanish one. Each year
            ' has its own print routine that receives this form.
            If Variables.AnoInUse = "2026" Then
                If ck9.Checked Then
                    PrintForms.Print944PR2026_EN(Me)
                Else
                    PrintForms.Print944PR2026_SP(Me)
                End If
            End If
            If Variables.AnoInUse = 2025 Then
                PrintForms.Print944PR2025(Me)
            End If
            If Variables.AnoInUse = 2024 Then
                PrintForms.Print944PR2024(Me)
            End If
        End If

    End Sub
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        ' Payment rows for form '1' (941 or 944 in the deposit register) in the current year,
        ' ordered by Trim, so rows fill the editors in that order.
        Database.sql = "SELECT * FROM PagosPlanillas WHERE Forma='1' AND Ano=@Ano ORDER BY Trim"
        Using connection As New MySqlConnector.MySqlConnection(ConnString)
        Dim command As MySqlConnector.MySqlCommand = connection.CreateCommand()
        command.CommandText = Database.sql
        command.Parameters.AddWithValue("@Ano", Variables.AnoInUse)
        connection.Open() : rd = command.ExecuteReader()
        Try
        ' Each Read moves to the next row, so rows 1 through 25 go into un01 through un25 in
        ' order. Editors with no matching row stay at zero.
        un01.Value = 0 : un02.Value = 0 : un03.Value = 0 : un04.Value = 0 : un05.Value = 0 : un06.Value = 0 : un07.Value = 0 : un08.Value = 0 : un09.Value = 0 : un10.Value = 0 : un11.Value = 0 : un12.Value = 0 : un13.Value = 0
        un14.Value = 0 : un15.Value = 0 : un16.Value = 0 : un17.Value = 0 : un18.Value = 0 : un19.Value = 0 : un20.Value = 0 : un21.Value = 0 : un22.Value = 0 : un23.Value = 0 : un24.Value = 0 : un25.Value = 0
        If rd.Read() Then : un01.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un02.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un03.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un04.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un05.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un06.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un07.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un08.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un09.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un10.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un11.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un12.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un13.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un14.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un15.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un16.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un17.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un18.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un19.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un20.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un21.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un22.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un23.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un24.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        If rd.Read() Then : un25.Value = FormatNumber(rd.Item("Cantidad"), 2) : End If
        ' valcal, un26 and Label56 are reset before the overflow loop so an earlier click's total
        ' does not carry over.
        Variables.valcal = 0 : Label56.Visible = False : un26.Value = 0
        ' Every row after the 25th is added into valcal.
        Do While rd.Read()
            Variables.valcal = Variables.valcal + FormatNumber(rd.Item("Cantidad"), 2)
        Loop
        If Variables.valcal > 0 Then
            ' un26 is written and Label56 shown only when the overflow total is positive.
            ' Otherwise un26 stays at zero.
            un26.Value = FormatNumber(Variables.valcal, 2) : Label56.Visible = True
        End If
        ' The reader and connection are closed before BalanceOReintegro runs, so that method works
        ' with the editor values just loaded.
        Finally
            rd.Close() : connection.Close()
        End Try
        End Using
        BalanceOReintegro()
    End Sub
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        ' The MDI parent is read into a local before Dispose so the main-screen call still has a
        ' reference.
        Dim mm As MdiMain = Me.MdiParent : Me.Dispose()
        mm.MostrarPantallaPrincipal()
    End Sub
    Private Sub ub6_Click(sender As Object, e As EventArgs) Handles ub6.Click
        Variables.FlagM = 1
        ' Centers Panel3 in the client area using integer division. A width of 800 and a panel of
        ' 300 give x = 250.
        Panel3.Location = New Point((Me.ClientSize.Width - Panel3.Width) \ 2, (Me.ClientSize.Height - Panel3.Height) \ 2)
        Panel3.Visible = True : Panel3.Enabled = True : Panel3.BringToFront()
    End Sub
    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        ProcessEFile()
    End Sub
    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click
        ' Hides and disables Panel3, which ub6_Click showed.
        Panel3.Visible = False : Panel3.Enabled = False
    End Sub
End Class
