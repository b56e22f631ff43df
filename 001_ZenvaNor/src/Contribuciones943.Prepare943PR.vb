Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports Infragistics.Win.UltraWinGrid

Partial Public Class Contribuciones943
    Inherits System.Windows.Forms.Form

    ' Set by CalcularObligacion when a month's query fails, so Preparar943PR stops before reconciling.
    Private MesFallido As Boolean

    Private Sub Preparar943PR()

        ' The year comes from the combo box and also becomes the default. A non-numeric entry,
        ' such as an empty box, makes the TryParse below exit silently before anything on the form
        ' is cleared.
        Variables.AnoInUse = Me.ComboBox1.Text.Trim
        Variables.AnoDefault = Variables.AnoInUse

        Dim anoTexto = Variables.AnoInUse
        Dim intVal As Integer = 0
        Dim isInt = Int32.TryParse(anoTexto, intVal)
        If isInt = False Then
            Exit Sub
        End If

        ' Only 2024 through 2026 are accepted. Any other year shows the NoReadyEseAno message and
        ' leaves the form untouched.
        If CInt(Variables.AnoInUse) < 2024 OrElse CInt(Variables.AnoInUse) > 2026 Then
            Variables.MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Me.Label64.ForeColor = Color.Black
        ClearScreen()

        ' The flag and the list are reset before both checks append to the same list, so entries
        ' from an earlier run never carry over. The first check covers the whole year as yyyyMMdd
        ' bounds, e.g. 20250101 to 20251231.
        HaySospechososAgricolas = False
        NominasAgricolasSospechosas.Clear()
        NomProcess.VerificarNominasAgricolasSospechosas(Variables.AnoInUse & "0101", Variables.AnoInUse & "1231", NominasAgricolasSospechosas)
        NomProcess.VerificarHistorialAgricola(Variables.AnoInUse, NominasAgricolasSospechosas)

        HaySospechososAgricolas = NominasAgricolasSospechosas.Count > 0
        If HaySospechososAgricolas = True Then
            With MensajeEmpAgricola
                .ListBox1.Items.Clear()
                For Each item As String In NominasAgricolasSospechosas
                    ' Each entry is pipe-separated with the date first, and entries with fewer
                    ' than four fields are skipped. An 8-character date is shown as
                    ' month/day/year, e.g. 20250315 becomes 03/15/2025; a date of any other length
                    ' is shown as it is.
                    Dim parts() As String = item.Split("|"c)
                    If parts.Length >= 4 Then
                        Dim fechaTexto As String = parts(0)
                        If fechaTexto.Length = 8 Then
                            fechaTexto = fechaTexto.Substring(4, 2) & "/" & fechaTexto.Substring(6, 2) & "/" & fechaTexto.Substring(0, 4)
                        End If
                        .ListBox1.Items.Add(fechaTexto & "   " & parts(1) & "   " & parts(2) & "   " & parts(3))
                    End If
                Next
            End With

            ' answer is zeroed before the dialog, so a value of 1 left over from earlier cannot
            ' trigger printing. On 1 the list is printed and preparation stops with a cleared
            ' screen; any other answer goes on with the return.
            Variables.answer = 0
            MensajeEmpAgricola.ShowDialog()
            If Variables.answer = 1 Then
                PrintForms.PrintEmpAgricolaSospechosos(NominasAgricolasSospechosas)
                ClearScreen()
                Exit Sub
            End If
        End If

        Variables.f = Variables.AnoInUse & "1201"

        NomProcess.ReadPorcientosSegunFecha()

        ' The annual totals are zeroed before the query so that a failed or empty read leaves
        ' zeros, not the previous year's wages. valor1 and valor2 hold year plus month, and
        ' GetCantidadPorAno appends day 01 and 31 to cover the whole year.
        Database.ClearTotales()
        Variables.TSegSocA = 0
        Variables.TMedicaA = 0
        Variables.TDma = 0
        Variables.valor1 = Variables.AnoInUse & "01"
        Variables.valor2 = Variables.AnoInUse & "12"
        GetCantidadPorAno()
        ' 255 is the error signal GetCantidadPorAno sets after showing its message. It is reset
        ' here so later checks of answer start clean.
        If Variables.answer = 255 Then
            Variables.answer = 0
            Exit Sub
        End If
        Me.un28.Value = FormatNumber(Variables.TSegSocA, 2)
        Me.un31.Value = FormatNumber(Variables.TMedicaA, 2)
        Me.un55.Value = FormatNumber(Variables.TDma, 2)

        ' Rates are held as fractions and shown as percentages by multiplying by 100. un56 shows
        ' the fixed 0.9, which matches the 0.009 factor used below.
        Me.un29.Value = Variables.pSSoPat * 100
        Me.un32.Value = Variables.pMedPat * 100

        Me.un56.Value = 0.9

        ' Each annual tax is rounded to cents before the three are added, e.g. un55 of 12345.67
        ' times 0.009 is 111.11103, kept as 111.11. The monthly figures are not rounded this way,
        ' which is why the month boxes may later need reconciling with un34.
        Variables.valcal = Me.un28.Value * Variables.pSSoPat
        Variables.Amt = Math.Round(Variables.valcal, 2)
        Me.un30.Value = Variables.Amt

        Variables.valcal = Me.un31.Value * Variables.pMedPat
        Variables.Amt = Math.Round(Variables.valcal, 2)
        Me.un33.Value = Variables.Amt

        Variables.valcal = Me.un55.Value * 0.009
        Variables.Amt = Math.Round(Variables.valcal, 2)
        Me.un57.Value = Variables.Amt

        Variables.valcal = Me.un30.Value + Me.un33.Value + Me.un57.Value
        Me.un34.Value = FormatNumber(Variables.valcal, 2)

        Variables.AnoInUse = Me.ComboBox1.Text.Trim
        ' The running monthly total starts at zero because CalcularObligacion adds each month to
        ' it.
        Variables.TSegSocA = 0
        Variables.TTSegSocA = 0
        MesFallido = False
        Variables.valor1 = Variables.AnoInUse & "01"
        ' Both bounds use the same year-month, so the query covers day 01 through 31 of that
        ' month, e.g. 20250201 to 20250231. f is set to the month before ReadPorcientosSegunFecha
        ' runs, and CalcularObligacion then multiplies by pSSoPat and pMedPat.
        Variables.valor2 = Variables.AnoInUse & "01"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "02"
        Variables.valor2 = Variables.AnoInUse & "02"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "03"
        Variables.valor2 = Variables.AnoInUse & "03"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "04"
        Variables.valor2 = Variables.AnoInUse & "04"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "05"
        Variables.valor2 = Variables.AnoInUse & "05"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "06"
        Variables.valor2 = Variables.AnoInUse & "06"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "07"
        Variables.valor2 = Variables.AnoInUse & "07"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "08"
        Variables.valor2 = Variables.AnoInUse & "08"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "09"
        Variables.valor2 = Variables.AnoInUse & "09"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "10"
        Variables.valor2 = Variables.AnoInUse & "10"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "11"
        Variables.valor2 = Variables.AnoInUse & "11"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        Variables.valor1 = Variables.AnoInUse & "12"
        Variables.valor2 = Variables.AnoInUse & "12"
        Variables.f = Variables.valor2
        NomProcess.ReadPorcientosSegunFecha()
        CalcularObligacion()

        ' A failed month is missing from the boxes, so nothing is summed or reconciled.
        If MesFallido Then Exit Sub

        ' un53 first shows the unadjusted sum of the twelve months. VerifyObligacionConTotalEnc34
        ' rewrites it only if it moves a difference into one month.
        Me.un53.Value = FormatNumber(Variables.TTSegSocA, 2)

        ' Reconciliation has to come after all twelve months so that the month boxes are complete.
        ' BalanceOReintegro runs after any adjustment.
        GetEmpleados12Marzo()
        VerifyObligacionConTotalEnc34()
        BalanceOReintegro()
    End Sub
    ''' <summary>
    ''' Fills the form with fixed amounts, zeroes every monthly box and un53, then runs
    ''' BalanceOReintegro on those values, with no database query or rate lookup.
    ''' </summary>
    Private Sub ATS943()
        un54.Value = 3
        un28.Value = 12000
        un30.Value = 1488
        un31.Value = 12000
        un33.Value = 348
        un55.Value = 0
        un57.Value = 0
        un35.Value = 0
        un34.Value = 1961
        un36.Value = 1961
        un65.Value = 1961
        un01.Value = 1161
        un41.Value = 0
        un42.Value = 0
        un43.Value = 0
        un44.Value = 0
        un45.Value = 0
        un46.Value = 0
        un47.Value = 0
        un48.Value = 0
        un49.Value = 0
        un50.Value = 0
        un51.Value = 0
        un52.Value = 0
        un53.Value = 0

        BalanceOReintegro()
    End Sub
    ''' <summary>
    ''' Makes the twelve monthly liabilities add up to the annual total in un34 by putting the whole
    ''' difference into the first month that had a positive amount.
    ''' </summary>
    Private Sub VerifyObligacionConTotalEnc34()
        ' bb is a snapshot taken before any change, so the month chosen below depends on the
        ' original values, not on adjusted ones.
        bb(1) = un41.Value
        bb(2) = un42.Value
        bb(3) = un43.Value
        bb(4) = un44.Value
        bb(5) = un45.Value
        bb(6) = un46.Value
        bb(7) = un47.Value
        bb(8) = un48.Value
        bb(9) = un49.Value
        bb(10) = un50.Value
        bb(11) = un51.Value
        bb(12) = un52.Value


        Variables.valcal = 0
        For Variables.i = 1 To 12
            Variables.valcal += Val(bb(Variables.i))
        Next
        ' The sum is rounded to cents before the comparison, so when it equals un34 nothing
        ' changes and un53 keeps the value the caller set.
        Variables.valcal = Math.Round(Variables.valcal, 2)
        If Variables.valcal <> un34.Value Then
            If Variables.valcal < un34.Value Then
                ' Example: un34 is 1000.00 and the months add to 999.98, so 0.02 goes to January
                ' if January was positive, otherwise to the first positive later month. If no
                ' month is positive, the method returns without changing anything.
                Variables.b = un34.Value - Variables.valcal
                Variables.b = Math.Round(Val(Variables.b), 2)
                If Val(bb(1)) > 0 Then
                    un41.Value = un41.Value + Val(Variables.b)
                ElseIf Val(bb(2)) > 0 Then
                    un42.Value = un42.Value + Val(Variables.b)
                ElseIf Val(bb(3)) > 0 Then
                    un43.Value = un43.Value + Val(Variables.b)
                ElseIf Val(bb(4)) > 0 Then
                    un44.Value = un44.Value + Val(Variables.b)
                ElseIf Val(bb(5)) > 0 Then
                    un45.Value = un45.Value + Val(Variables.b)
                ElseIf Val(bb(6)) > 0 Then
                    un46.Value = un46.Value + Val(Variables.b)
                ElseIf Val(bb(7)) > 0 Then
                    un47.Value = un47.Value + Val(Variables.b)
                ElseIf Val(bb(8)) > 0 Then
                    un48.Value = un48.Value + Val(Variables.b)
                ElseIf Val(bb(9)) > 0 Then
                    un49.Value = un49.Value + Val(Variables.b)
                ElseIf Val(bb(10)) > 0 Then
                    un50.Value = un50.Value + Val(Variables.b)
                ElseIf Val(bb(11)) > 0 Then
                    un51.Value = un51.Value + Val(Variables.b)
                ElseIf Val(bb(12)) > 0 Then
                    un52.Value = un52.Value + Val(Variables.b)
                Else
                    Exit Sub
                End If
                GoTo ReSum943PR
            End If

            If Variables.valcal > un34.Value Then
                ' In the reverse case the months sum to more than un34; with 1000.03 against
                ' 1000.00, 0.03 is subtracted from the first positive month.
                Variables.b = Variables.valcal - un34.Value
                Variables.b = Math.Round(Val(Variables.b), 2)
                If Val(bb(1)) > 0 Then
                    un41.Value = un41.Value - Val(Variables.b)
                ElseIf Val(bb(2)) > 0 Then
                    un42.Value = un42.Value - Val(Variables.b)
                ElseIf Val(bb(3)) > 0 Then
                    un43.Value = un43.Value - Val(Variables.b)
                ElseIf Val(bb(4)) > 0 Then
                    un44.Value = un44.Value - Val(Variables.b)
                ElseIf Val(bb(5)) > 0 Then
                    un45.Value = un45.Value - Val(Variables.b)
                ElseIf Val(bb(6)) > 0 Then
                    un46.Value = un46.Value - Val(Variables.b)
                ElseIf Val(bb(7)) > 0 Then
                    un47.Value = un47.Value - Val(Variables.b)
                ElseIf Val(bb(8)) > 0 Then
                    un48.Value = un48.Value - Val(Variables.b)
                ElseIf Val(bb(9)) > 0 Then
                    un49.Value = un49.Value - Val(Variables.b)
                ElseIf Val(bb(10)) > 0 Then
                    un50.Value = un50.Value - Val(Variables.b)
                ElseIf Val(bb(11)) > 0 Then
                    un51.Value = un51.Value - Val(Variables.b)
                ElseIf Val(bb(12)) > 0 Then
                    un52.Value = un52.Value - Val(Variables.b)
                Else
                    Exit Sub
                End If
                GoTo ReSum943PR
            End If

        End If

        Exit Sub

' Reached only after an adjustment. un53 is recomputed from the boxes, so it now matches un34.
ReSum943PR:
        Variables.valcal = un41.Value + un42.Value + un43.Value + un44.Value +
                           un45.Value + un46.Value + un47.Value + un48.Value +
                           un49.Value + un50.Value + un51.Value + un52.Value
        un53.Value = Variables.valcal

    End Sub
    ''' <summary>
    ''' Reads the year's total payments and the three taxable wage totals from Nominas for the range
    ''' in valor1 and valor2. If anything fails, it shows the error and sets answer to 255.
    ''' </summary>
    Private Sub GetCantidadPorAno()
        Variables.TPagos = 0
        Variables.TSegSocA = 0
        Variables.TMedicaA = 0
        Variables.TDma = 0

        Variables.answer = 0
        ' COALESCE makes an empty range return zeros rather than nulls, so the assignments below
        ' always receive numbers.
        sql = "SELECT COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(TotSujSA),0) AS TSegSocA, COALESCE(SUM(TotSujMA),0) AS TMedicaA, " &
              "COALESCE(SUM(TotSujMA2),0) AS TMedicaB " &
              "FROM Nominas WHERE FechaNM BETWEEN @Desde AND @Hasta"

        Try

            Using conn As New MySqlConnector.MySqlConnection(ConnString)
                conn.Open()
                Using command As New MySqlConnector.MySqlCommand(sql, conn)
                    ' The bounds are yyyyMMdd values built from year-month plus 01 and 31. Day 31
                    ' as the upper bound reaches the last day of every month.
                    command.Parameters.AddWithValue("@Desde", Variables.valor1 & "01")
                    command.Parameters.AddWithValue("@Hasta", Variables.valor2 & "31")
                    Using reader As MySqlConnector.MySqlDataReader = command.ExecuteReader
                        If reader.Read Then
                            Variables.TPagos = reader("TPagos")
                            Variables.TSegSocA = reader("TSegSocA")
                            Variables.TMedicaA = reader("TMedicaA")
                            Variables.TDma = reader("TMedicaB")
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
        End Try
    End Sub
    ''' <summary>
    ''' Queries one month's wages, turns them into that month's liability, writes it into the month
    ''' box that matches valor1 and adds it to TTSegSocA. The caller must set valor1, valor2 and the
    ''' rates first.
    ''' </summary>
    Private Sub CalcularObligacion()

        sql = "SELECT COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(TotSujSA),0) AS TSegSocA, COALESCE(SUM(TotSujMA),0) AS TMedicaA, " &
              "COALESCE(SUM(TotSujMA2),0) AS TMedicaB " &
              "FROM Nominas WHERE FechaNM BETWEEN @Desde AND @Hasta"

        Dim cn As New MySqlConnector.MySqlConnection(ConnString)
        Dim cm As MySqlConnector.MySqlCommand = cn.CreateCommand
        cm.CommandText = sql
        cm.Parameters.AddWithValue("@Desde", Variables.valor1 & "01")
        cm.Parameters.AddWithValue("@Hasta", Variables.valor2 & "31")
        cn.Open()

        Try
            rd = cm.ExecuteReader

            If rd.Read Then
                Variables.TPagos = rd("TPagos")
                Variables.TSegSocA = rd("TSegSocA")
                Variables.TMedicaA = rd("TMedicaA")
                Variables.TDma = rd("TMedicaB")

                ' The three products are added unrounded and only formatted to two decimals when
                ' shown, unlike the annual figures, which are rounded one by one. TDma is
                ' overwritten here with its tax amount.
                Variables.TDss = Variables.TSegSocA * Variables.pSSoPat
                Variables.TDsa = Variables.TMedicaA * Variables.pMedPat
                Variables.TDma = Variables.TDma * 0.009

                Variables.TSegSocR = Variables.TDss + Variables.TDsa + Variables.TDma
                ' valor1 is year plus month, so exactly one of these twelve checks matches, e.g.
                ' 202503 selects un43.
                If Variables.valor1 = Variables.AnoInUse & "01" Then
                    un41.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "02" Then
                    un42.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "03" Then
                    un43.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "04" Then
                    un44.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "05" Then
                    un45.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "06" Then
                    un46.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "07" Then
                    un47.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "08" Then
                    un48.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "09" Then
                    un49.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "10" Then
                    un50.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "11" Then
                    un51.Value = FormatNumber(Variables.TSegSocR, 2)
                End If
                If Variables.valor1 = Variables.AnoInUse & "12" Then
                    un52.Value = FormatNumber(Variables.TSegSocR, 2)
                End If

                ' The running total is rounded to cents after every month, so each addition starts
                ' from a two-decimal value.
                Variables.TTSegSocA = Math.Round(Variables.TTSegSocA + Variables.TSegSocR, 2)

            End If
            rd.Close()
            cn.Close()
        Catch ex As Exception
            ' On a failure the message is shown, and the reader and the connection are closed if
            ' they are still open. The month box keeps its previous value and nothing is added to
            ' TTSegSocA.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            MesFallido = True
            If rd IsNot Nothing AndAlso Not rd.IsClosed Then
                rd.Close()
            End If
            If cn.State <> ConnectionState.Closed Then
                cn.Close()
            End If
        End Try

    End Sub

End Class
