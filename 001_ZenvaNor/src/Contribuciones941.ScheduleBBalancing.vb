Imports MySqlConnector

Partial Public Class Contribuciones941
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after the entered date is accepted by validation, unless FlagStart is set. A value of
    ''' any length other than 6 or 8 characters, a value whose VerificarFechaEsp check leaves tr at
    ''' 255, or one VerifyFechaFutura returns 255 for, is replaced by CurValue and focus returns to
    ''' the box. An empty box is left as is.
    ''' </summary>
    Private Sub MImpPla_Validated(sender As Object, e As EventArgs) Handles mImpPla.Validated
        If FlagStart Then Exit Sub
        f = mImpPla.Text
        If f = "" Then Exit Sub
        If Len(f) <> 6 And Len(f) <> 8 Then
            mImpPla.Text = CurValue
            mImpPla.Focus()
        Else
            VerificarFechaEsp(f)
            If tr = 255 Then
                mImpPla.Text = CurValue
                mImpPla.Focus()
            Else
                tr = VerifyFechaFutura(f)
                If tr = 255 Then
                    mImpPla.Text = CurValue
                    mImpPla.Focus()
                Else
                    ' Only a value that passed both checks is written back from f into the box.
                    mImpPla.Text = f
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking enables the mFecImp date box and moves focus there. Unchecking disables it and
    ''' clears its text, so no stale date stays behind once the option is off.
    ''' </summary>
    Private Sub ck0_Click(sender As Object, e As EventArgs) Handles ck0.Click
        If ck0.Checked Then
            mFecImp.Enabled = True
            mFecImp.Focus()
        ElseIf Not ck0.Checked Then
            mFecImp.Enabled = False
            mFecImp.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Each of these print-option boxes stores 1 or 0 in a Compdata field and saves the settings at
    ''' once through CompdataXmlSaveNormal, so every click persists without a separate save step.
    ''' </summary>
    Private Sub ck3_Click(sender As Object, e As EventArgs) Handles ck3.Click
        If ck3.Checked Then
            Compdata.ssImpPerDiscutir = 1
        Else
            Compdata.ssImpPerDiscutir = 0
        End If
        CompdataXmlSaveNormal()
    End Sub

    Private Sub ck5_Click(sender As Object, e As EventArgs) Handles ck5.Click
        Compdata.ImpFecHoy = 0
        If ck5.Checked Then Compdata.ImpFecHoy = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub ck9_Click(sender As Object, e As EventArgs) Handles ck9.Click
        Compdata.ImpIng = 0
        If ck9.Checked Then Compdata.ImpIng = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub ub11_Click(sender As Object, e As EventArgs)
        ' FormToPrint is assigned before the modal Imprimir dialog opens, so the name is already
        ' set when the dialog starts.
        FormToPrint = "Print941PRHojaTrabajo"
        My.Forms.Imprimir.ShowDialog()
    End Sub


    Private Sub rbA1_Click(sender As Object, e As EventArgs) Handles rbA1.Click
        ' tv is reset to False before BalanceOReintegro runs. The two buttons then differ only in
        ' where focus goes afterwards: mImpPla or tbRutaRem.
        tv = False
        BalanceOReintegro()
        mImpPla.Focus()
    End Sub

    Private Sub rbA2_Click(sender As Object, e As EventArgs) Handles rbA2.Click
        tv = False
        BalanceOReintegro()
        tbRutaRem.Focus()
    End Sub

    Private Function GetDiaAnejoB(mesTrimestre As Integer, diaMes As Integer) As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        ' Builds the day control's name from the month within the quarter and a two-digit day. For
        ' example, month 2, day 5 gives "un2M05". Find searches nested containers too. Nothing is
        ' returned when no control has that name or when it is not an UltraNumericEditor.
        Dim nombreControl As String = "un" & mesTrimestre & "M" & diaMes.ToString("00")
        Dim encontrados = Me.Controls.Find(nombreControl, True)
        If encontrados.Length = 0 Then Return Nothing
        Return TryCast(encontrados(0), Infragistics.Win.UltraWinEditors.UltraNumericEditor)
    End Function

    Private Function SumarDiasAnejoB(mesTrimestre As Integer) As Decimal
        Dim total As Decimal = 0
        ' All 31 day slots are tried, and missing ones are skipped, so shorter months need no
        ' special case. The sum is rounded to cents away from zero only once, at the end.
        For d As Integer = 1 To 31
            Dim objeto = GetDiaAnejoB(mesTrimestre, d)
            If objeto IsNot Nothing Then total += Convert.ToDecimal(objeto.Value)
        Next
        Return Math.Round(total, 2, MidpointRounding.AwayFromZero)
    End Function

    Private Function CuadrarMesAnejoB(mesTrimestre As Integer, totalMes As Decimal) As Boolean
        Dim sumaDias As Decimal = SumarDiasAnejoB(mesTrimestre)
        ' A zero difference needs no change. A difference over 5 cents is reported, sets answer to
        ' 255 and returns False. Anything smaller is absorbed by one day, as in the next loop.
        Dim diferencia As Decimal = Math.Round(totalMes - sumaDias, 2, MidpointRounding.AwayFromZero)
        If diferencia = 0D Then Return True
        If Math.Abs(diferencia) > 0.05D Then
            RenvoDor.Show("El mes " & mesTrimestre & " del Anejo B difiere por $" & Math.Abs(diferencia).ToString("0.00") & ".", MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Return False
        End If
        ' Searches from day 31 backwards for the last day with a positive amount that stays
        ' non-negative after the adjustment. For example, a month total of 1,000.00 against days
        ' summing to 999.97 adds 0.03 to that day.
        For d As Integer = 31 To 1 Step -1
            Dim objeto = GetDiaAnejoB(mesTrimestre, d)
            If objeto IsNot Nothing AndAlso Convert.ToDecimal(objeto.Value) > 0D AndAlso Convert.ToDecimal(objeto.Value) + diferencia >= 0D Then
                objeto.Value = Math.Round(Convert.ToDecimal(objeto.Value) + diferencia, 2, MidpointRounding.AwayFromZero)
                Return True
            End If
        Next
        RenvoDor.Show("No se encontró un día para cuadrar el mes " & mesTrimestre & " del Anejo B.", MsgBoxStyle.OkOnly, "Atención")
        answer = 255
        Return False
    End Function

    ''' <summary>
    ''' Verifica que los totales del Anejo B cuadren con la Línea 12 del
    ''' Modelo 941 (total de pago) y aplica el ajuste sobre el Anejo B para
    ''' que coincidan al centavo.
    ''' La diferencia se aplica al último día (hacia atrás) con valor &gt; 0
    ''' que admita el ajuste, empezando por el último mes.
    ''' </summary>
    Friend Function CuadrarAnejoBConLinea12() As Boolean
        ' The schedule total is the three months' day sums plus un28, compared against un79 after
        ' both are rounded to cents.
        Dim meses As Decimal = SumarDiasAnejoB(1) + SumarDiasAnejoB(2) + SumarDiasAnejoB(3)
        Dim extras As Decimal = Math.Round(Convert.ToDecimal(un28.Value), 2, MidpointRounding.AwayFromZero)
        Dim totalEnAnejoB As Decimal = Math.Round(meses + extras, 2, MidpointRounding.AwayFromZero)
        Dim linea12 As Decimal = Math.Round(Convert.ToDecimal(un79.Value), 2, MidpointRounding.AwayFromZero)
        Dim diferencia As Decimal = Math.Round(linea12 - totalEnAnejoB, 2, MidpointRounding.AwayFromZero)
        If diferencia = 0D Then Return True
        If Math.Abs(diferencia) > 0.05D Then
            RenvoDor.Show("El Anejo B difiere de la Línea 12 por $" & Math.Abs(diferencia).ToString("0.00") & "." & vbCrLf &
                             "La planilla no será enviada hasta revisar esa diferencia.", MsgBoxStyle.OkOnly, "Atención")
            Return False
        End If
        ' El ajuste se aplica al último día con valor, del último mes que tenga días
        For mesAnejo As Integer = 3 To 1 Step -1
            For d As Integer = 31 To 1 Step -1
                Dim objeto = GetDiaAnejoB(mesAnejo, d)
                If objeto Is Nothing Then Continue For
                Dim actual As Decimal = Convert.ToDecimal(objeto.Value)
                ' A day qualifies only if it is positive and stays non-negative after the
                ' adjustment. For example, a day of 0.01 with a difference of -0.03 is skipped and
                ' the search moves to an earlier day or month.
                If actual > 0D AndAlso (actual + diferencia) >= 0D Then
                    objeto.Value = Math.Round(actual + diferencia, 2, MidpointRounding.AwayFromZero)
                    ' The monthly total for the adjusted month (un32, un33 or un34) gets the same
                    ' difference, so the month still matches its days. Then all three are copied
                    ' into un1MTot to un3MTot.
                    Select Case mesAnejo
                        Case 1 : un32.Value = Math.Round(Convert.ToDecimal(un32.Value) + diferencia, 2)
                        Case 2 : un33.Value = Math.Round(Convert.ToDecimal(un33.Value) + diferencia, 2)
                        Case 3 : un34.Value = Math.Round(Convert.ToDecimal(un34.Value) + diferencia, 2)
                    End Select
                    un1MTot.Value = un32.Value
                    un2MTot.Value = un33.Value
                    un3MTot.Value = un34.Value
                    Return True
                End If
            Next
        Next
        RenvoDor.Show("No se encontró un día del Anejo B donde aplicar el ajuste.", MsgBoxStyle.OkOnly, "Atención")
        Return False
    End Function

    Private Sub SearchFecha()
        ' Each quarter button sets AnoInUse from ComboBox1 and builds eight-character bounds by
        ' joining the year with a month-day suffix; rbT3, for example, gives the year plus 0701
        ' through the year plus 0930. If no button is checked, valor1 and valor2 keep their
        ' earlier values.
        If rbT1.Checked Then
            AnoInUse = ComboBox1.Text
            valor1 = AnoInUse & "0101"
            valor2 = AnoInUse & "0331"
        End If
        If rbT2.Checked Then
            AnoInUse = ComboBox1.Text
            valor1 = AnoInUse & "0401"
            valor2 = AnoInUse & "0630"
        End If
        If rbT3.Checked Then
            AnoInUse = ComboBox1.Text
            valor1 = AnoInUse & "0701"
            valor2 = AnoInUse & "0930"
        End If
        If rbT4.Checked Then
            AnoInUse = ComboBox1.Text
            valor1 = AnoInUse & "1001"
            valor2 = AnoInUse & "1231"
        End If
        Dim FechasList As New List(Of String)()
        ' The first pass only collects the distinct pay dates that have social-security-subject
        ' wages, in ascending order. A connection or query error is shown, sets answer to 255 and
        ' leaves before any totals are built.
        sql = "SELECT DISTINCT FechaNM FROM Nominas WHERE FechaNm>=@valor1 AND FechaNm<=@valor2 AND TotSujSS>0 ORDER BY FechaNm"
        Try
            Using con As New MySqlConnection(ConnString)
                con.Open()
                Using cmd As New MySqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@valor1", valor1)
                    cmd.Parameters.AddWithValue("@valor2", valor2)
                    Using dr As MySqlDataReader = cmd.ExecuteReader
                        Do While dr.Read
                            FechasList.Add(dr.Item("FechaNM"))
                            c = dr.Item("FechaNM")
                        Loop
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
        For i = 0 To FechasList.Count - 1
            c = FechasList(i)
            ' The accumulators are cleared for every pay date, so each date's totals cover only
            ' that date's rows.
            TDedFi1 = 0
            TDedFi2 = 0
            TDedFi3 = 0
            sql = "SELECT * FROM Nominas WHERE FechaNm=@fecha"
            Try
                Using con As New MySqlConnection(ConnString)
                    con.Open()
                    Using cmd As New MySqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@fecha", c)
                        Using dr As MySqlDataReader = cmd.ExecuteReader
                            Do While dr.Read
                                ' Only rows with positive TotSujSS count. They add TotSujSS to
                                ' TDedFi1 and TotalPagos to TDedFi2.
                                If Val(dr.Item("TotSujSS")) > 0 Then
                                    TDedFi1 = TDedFi1 + Val(dr.Item("TotSujSS"))
                                    TDedFi2 = TDedFi2 + Val(dr.Item("TotalPagos"))
                                End If
                            Loop
                        End Using 'dr
                    End Using 'cmd
                End Using
                ' Contributions are the accumulated bases times the pSSoPat and pMedPat rates.
                ' Math.Round without a mode rounds midpoints to even, unlike the away-from-zero
                ' rounding used by the schedule balancing.
                TTsSS = TDedFi1 * pSSoPat
                TTsSS = Math.Round(TTsSS, 2)
                TTDmr = TDedFi2 * pMedPat
                TTDmr = Math.Round(TTDmr, 2)
                TTDma = TDedFi3 * 0.009
                TTDma = Math.Round(TTDma, 2)
                TTNeto = TTsSS + TTDmr + TTDma
                ' Characters 5–6 and 7–8 of the pay date become Mes and Dia, the calendar month
                ' and day, for PutTheDataInLine.
                Mes = Mid(c, 5, 2)
                Dia = Mid(c, 7, 2)
                PutTheDataInLine()
            Catch ex As Exception
                ' An error on one date sets answer to 255 and stops the loop. Dates already passed
                ' to PutTheDataInLine keep their results.
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                answer = 255
                Exit For
            End Try
        Next
    End Sub
End Class
