Imports MySqlConnector

Partial Public Class Contribuciones941
    Inherits Form

#Region " Click Events for CheckBoxes, SaveNow to Variable "

    ''' <summary>
    ''' Each rbE/rbF click stores its choice in FilesDef.Compdata and persists it immediately
    ''' through CompdataXmlSaveNormal, so a selection survives even if the screen is closed without
    ''' any other save.
    ''' </summary>
    Private Sub rbF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbF2.Click
        FilesDef.Compdata.ssImpPersCont = 1
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE1.Click
        FilesDef.Compdata.ssImpDatosEspSS = 1
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE2.Click
        FilesDef.Compdata.ssImpDatosEspSS = 2
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE3.Click
        FilesDef.Compdata.ssImpDatosEspSS = 0
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbD1.Click
        ' rC remembers the last accepted choice of this group (1, 2 or 3) so rbD3_Click can fall
        ' back to it; ssMensOBiSemanal stores the same choice as 0, 1 or 2.
        rC = 1
        FilesDef.Compdata.ssMensOBiSemanal = 0
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbD2.Click
        rC = 2
        FilesDef.Compdata.ssMensOBiSemanal = 1
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbD3.Click
        ' When un75 is above 2500, option 3 is refused: the previous choice 1 or 2 is checked
        ' again and the handler leaves without touching ssMensOBiSemanal or saving. If rC is
        ' neither 1 nor 2 (for example still 0 on a fresh form), the check falls through and
        ' option 3 is accepted anyway.
        If un75.Value > 2500 Then
            If rC = 1 Then
                rbD1.Checked = True
                Exit Sub
            ElseIf rC = 2 Then
                rbD2.Checked = True
                Exit Sub
            End If
        End If
        rC = 3
        FilesDef.Compdata.ssMensOBiSemanal = 2
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbR_Click(sender As Object, e As EventArgs) Handles rbR02.Click, rbR01.Click
        ' tv is cleared before BalanceOReintegro runs, the same reset Preparar941PR1Trim does, so
        ' switching between rbR01 and rbR02 recomputes the balance or refund from that starting
        ' state.
        tv = False
        BalanceOReintegro()
    End Sub

#End Region

#Region "Enter Leave Events Save to DB SysData Personal Contacto"


    Private Sub tbPerCont_Enter(sender As Object, e As EventArgs) Handles tbPerCont.Enter
        ' The Enter/Leave pairs below share one pattern: Enter remembers the trimmed text in its
        ' own ActualValor field and Leave calls SavePersonaContacto only when the text differs or
        ' the last save failed; a phone number is saved only when it is empty or complete.
        ' Because an empty box is not recorded on Enter, ActualValor keeps whatever it held from
        ' the previous visit, so typing into a box that was blank on Enter is compared against
        ' that older value.
        If Trim(tbPerCont.Text) <> "" Then  'wait for change on leave
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

    Private Sub tbPerCont_Leave(sender As Object, e As EventArgs) Handles tbPerCont.Leave
        ' Any one changed box writes all seven contact fields at once; ActualValor1 is refreshed
        ' afterwards, and a failed save is retried on the next Leave of a contact box.
        If Trim(tbPerCont.Text) <> ActualValor1 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

    Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
        If Trim(tbPerPos.Text) <> "" Then  'wait for change on leave
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave
        If Trim(tbPerPos.Text) <> ActualValor3 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
        If Trim(mTelPCont.Text) <> "" Then  'wait for change on leave
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
        If (Trim(mTelPCont.Text) <> ActualValor5 Or ContactoPendiente) And (mTelPCont.Text.Length = 0 Or mTelPCont.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
        If Trim(mPerPin.Text) <> "" Then  'wait for change on leave
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
        If Trim(mPerPin.Text) <> ActualValor8 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub


    'ptin
    Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
        ' Entering the PTIN box always replaces whatever is shown with the stored
        ' FilesDef.DatosPrep.EspPTIN value.
        tbNumPtin.Text = FilesDef.DatosPrep.EspPTIN
    End Sub

    Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave
        ' Only a non-blank PTIN is saved, so blanking the box leaves the stored PTIN unchanged and
        ' the next Enter brings it back.
        If Trim(tbNumPtin.Text) <> "" Then
            FilesDef.DatosPrep.EspPTIN = tbNumPtin.Text
            FilesDef.DatosPrepXmlSave()
        End If
    End Sub


    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        If Trim(tbDuenoRep.Text) <> "" Then  'wait for change on leave
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub
    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        If Trim(tbDuenoRep.Text) <> ActualValor2 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub


    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        If Trim(tbDuenoTit.Text) <> "" Then  'wait for change on leave
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        If Trim(tbDuenoTit.Text) <> ActualValor6 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        If Trim(mDuenoTel.Text) <> "" Then  'wait for change on leave
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub
    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        If (Trim(mDuenoTel.Text) <> ActualValor7 Or ContactoPendiente) And (mDuenoTel.Text.Length = 0 Or mDuenoTel.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub
    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes the owner and contact fields from the seven text boxes to SysData and then mirrors
    ''' them into SysDatos. The SysDatos copies are assigned only after ExecuteNonQuery returns; if
    ''' the connection or the update throws, the message is shown, SysDatos keeps its previous
    ''' values and the next Leave of a contact box saves again.
    ''' </summary>
    Private Sub SavePersonaContacto()

        Try
            Using Conn As New MySqlConnection(ConnString)
                Conn.Open()
                Using cmd As MySqlCommand = Conn.CreateCommand
                    ' The statement carries no WHERE clause, so every row of SysData receives the
                    ' same seven values.
                    sql = "UPDATE SysData Set DuenoNombre=@DuenoNombre, " &
                           "DuenoTitulo=@DuenoTitulo, " &
                           "DuenoTel=@DuenoTel, " &
                           "PerContacto=@PerContacto, " &
                           "PerPosicion=@PerPosicion, " &
                           "PerPin=@PerPin, " &
                           "PerContTel=@PerContTel"

                    cmd.CommandText = sql
                    cmd.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
                    cmd.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
                    cmd.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
                    cmd.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
                    cmd.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
                    cmd.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
                    cmd.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
                    cmd.ExecuteNonQuery()
                    SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
                    SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
                    SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
                    SysDatos.sPerCont = Trim(tbPerCont.Text)
                    SysDatos.sPerPosi = Trim(tbPerPos.Text)
                    SysDatos.sTelPCont = Trim(mTelPCont.Text)
                    SysDatos.sPerPin = Trim(mPerPin.Text)
                    ContactoPendiente = False

                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ContactoPendiente = True
            Exit Sub
        End Try
    End Sub

#End Region


#Region " Clic events for Buttons select trimestre for the laboratory "

    Private Sub rbT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT1.Click
        ' Each quarter button sets valor1 to the first month of the quarter and valor2 to the
        ' month after it ends, both as yyyyMM text; Preparar941PR1Trim reads these shared fields.
        ' For the first quarter of 2024 that is "202401" and "202404".
        AnoInUse = ComboBox1.Text
        valor1 = AnoInUse & "01"
        valor2 = AnoInUse & "04"
        Preparar941PR1Trim()
        ' answer is the shared status that Preparar941PR1Trim sets to 255 when NumeroEmpleados
        ' fails, when no payroll rows exist in the quarter, or when the query throws; in those
        ' cases the no-employees message is shown here.
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    Private Sub rbT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT2.Click
        AnoInUse = ComboBox1.Text
        valor1 = AnoInUse & "04"
        valor2 = AnoInUse & "07"
        Preparar941PR1Trim()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    Private Sub rbT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT3.Click
        AnoInUse = ComboBox1.Text
        valor1 = AnoInUse & "07"
        valor2 = AnoInUse & "10"
        Preparar941PR1Trim()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    Private Sub rbT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT4.Click
        AnoInUse = ComboBox1.Text
        valor1 = AnoInUse & "10"
        ' & binds more loosely than +, so the year is incremented first: for 2024 this gives
        ' "202501", the January after the fourth quarter.
        valor2 = AnoInUse + 1 & "01"
        Preparar941PR1Trim()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

#End Region


#Region "Telefon number verification"

    Private Sub mTelPCont_KeyUp(sender As Object, e As KeyEventArgs) Handles mTelPCont.KeyUp, mDuenoTel.KeyUp
        ' The numeric keypad plus key clears the whole number instead of being checked.
        If e.KeyCode = Keys.Add Then
            sender.text = ""
            Exit Sub
        End If
        ' The text is copied into the shared c because VerNumTelefono takes no arguments; answer
        ' 255 from it means the number was refused.
        c = sender.text
        VerNumTelefono()
        If answer = 255 Then
            sender.text = ""
            ' Focus goes back to the box whose number was refused.
            sender.Focus()
        End If
        Exit Sub

    End Sub
    Private Sub CheckTelComplete(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles mTelPCont.Validating, mDuenoTel.Validating
        c = sender.text
        ' An empty phone box is accepted; anything shorter than 10 characters is wiped and focus
        ' is asked back, but e.Cancel is left unset, so validation does not block leaving the box.
        If c.Length = 0 Then Exit Sub
        If c.Length < 10 Then
            sender.text = ""
            sender.Focus()
            Exit Sub
        End If
    End Sub

#End Region

#Region "Pandemic"


    ''' <summary>
    ''' Zeroes the un4x to un7x numeric editors so no figures from a previously prepared quarter
    ''' remain; it runs before ClearScreen in Preparar941PR1Trim.
    ''' </summary>
    Private Sub ClearVariablesDeLaPandemia()
        'pc1....pc8

        un43.Value = 0
        un44.Value = 0

        'pc9.....pc17
        un50.Value = 0
        un51.Value = 0
        un54.Value = 0

        un60.Value = 0
        un61.Value = 0
        un62.Value = 0
        un63.Value = 0
        un64.Value = 0
        un65.Value = 0
        un66.Value = 0
        un67.Value = 0
        un68.Value = 0
        un69.Value = 0
        un70.Value = 0
        un71.Value = 0
    End Sub

#End Region


#Region "Preparar941PR1Trim"
    ''' <summary>
    ''' Builds the whole quarterly return: clears the screen, loads rates, counts employees, screens
    ''' agricultural payrolls, sums Nominas per pay date, fills the line values and monthly
    ''' liabilities, then runs getAmounts and BalanceOReintegro. It depends on valor1, valor2 and
    ''' AnoInUse being set by the quarter buttons and on the checked rbT button, and reports failure
    ''' only through answer = 255.
    ''' </summary>
    Private Sub Preparar941PR1Trim()

        ResetTabStop()
        ClearVariablesDeLaPandemia()
        ClearScreen()
        SetOffOrOnInputControl()
        ec = False
        tv = False

        ' un54 stays enabled only for the first quarter; other quarters disable it after it was
        ' zeroed.
        If rbT1.Checked = False Then
            un54.Enabled = False
        End If

        ' ReadPorcientosSegunFecha takes no arguments, so f has to be set beforehand; with valor2
        ' "202404" it becomes "20240401".
        f = valor2 & "01"   'pedimos los porcientos el primer día del mes anterior a dejar los valores, no necesita mucha precision para este momento

        ReadPorcientosSegunFecha()

        Database.ClearTotales()
        ' Database.ClearTotales runs before NumeroEmpleados, and a 255 from NumeroEmpleados stops
        ' the preparation before any sums are read.
        NumeroEmpleados()

        If answer = 255 Then
            Exit Sub
        End If

        valcal = 0
        valCal1 = 0
        valCal2 = 0
        valCal3 = 0
        valCal4 = 0
        valCal5 = 0

        ValCalT1 = 0
        ValCalT2 = 0
        ValCalT3 = 0
        ValCalT4 = 0
        ValCalT5 = 0
        ValCalT6 = 0

        ' valor5 and valor6 are the inclusive yyyyMMdd bounds of the quarter, used both for the
        ' agricultural check and for the Nominas query; for the fourth quarter of 2024 they are
        ' "20241001" and "20241231".
        If rbT1.Checked = True Then
            valor5 = AnoInUse & "0101"
            valor6 = AnoInUse & "0331"
        End If

        If rbT2.Checked = True Then
            valor5 = AnoInUse & "0401"
            valor6 = AnoInUse & "0630"
        End If

        If rbT3.Checked = True Then
            valor5 = AnoInUse & "0701"
            valor6 = AnoInUse & "0930"
        End If

        If rbT4.Checked = True Then
            valor5 = AnoInUse & "1001"
            valor6 = AnoInUse & "1231"
        End If


        HaySospechososAgricolas = False
        NominasAgricolasSospechosas.Clear()

        ' Both checks add entries to the same list, and HaySospechososAgricolas is derived only
        ' after both have run.
        Call VerificarNominasAgricolasSospechosas(valor5, valor6, NominasAgricolasSospechosas)
        Call VerificarHistorialAgricola(AnoInUse, NominasAgricolasSospechosas)

        HaySospechososAgricolas = NominasAgricolasSospechosas.Count > 0
        If HaySospechososAgricolas Then
            MensajeEmpAgricola.ListBox1.Items.Clear()
            For Each item In NominasAgricolasSospechosas
                ' Each entry is pipe-separated with the date first; entries with fewer than four
                ' fields are skipped and fields after the fourth are not shown.
                Dim parts = item.Split("|"c)

                ' Safety check in case the string is malformed
                If parts.Length >= 4 Then

                    Dim fechaParaMostrar = parts(0)
                    ' Only an eight-character date is reformatted, so "20240315" is shown as
                    ' "03/15/2024"; any other length is shown unchanged.
                    If fechaParaMostrar.Length = 8 Then
                        ' Convert from "YYYYMMDD" to "MM/DD/YYYY"
                        fechaParaMostrar = fechaParaMostrar.Substring(4, 2) & "/"c &
                                           fechaParaMostrar.Substring(6, 2) & "/"c &
                                           fechaParaMostrar.Substring(0, 4)
                    End If

                    ' Now join the converted date with the rest of the fields
                    Dim listboxLine As String = fechaParaMostrar & "   " &
                                                parts(1) & "   " &
                                                parts(2) & "   " &
                                                parts(3)
                    MensajeEmpAgricola.ListBox1.Items.Add(listboxLine)
                End If
            Next
            ' answer is reset before the dialog so only an explicit 1 set by MensajeEmpAgricola
            ' prints the list, clears the screen and unchecks every quarter button, abandoning the
            ' preparation; any other answer carries on with the calculation.
            answer = 0
            MensajeEmpAgricola.ShowDialog()
            If answer = 1 Then
                Call PrintEmpAgricolaSospechosos(NominasAgricolasSospechosas)
                ClearScreen()
                rbT1.Checked = False
                rbT2.Checked = False
                rbT3.Checked = False
                rbT4.Checked = False
                Exit Sub
            End If
        End If

        TPagos = 0
        TPropinas = 0
        TsSS = 0
        TDmr = 0
        TDma = 0
        TotSujMr2 = 0

        b = 0
        ' One row per pay date, with each SUM wrapped in COALESCE so a date whose column is all
        ' NULL contributes 0 instead of a DBNull that CDec would reject.
        sql = "SELECT FechaNM, COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(Propinas),0) AS TPropinas, COALESCE(SUM(TotSujSS),0) AS TsSS, COALESCE(SUM(TotSujMR),0) AS TDmr, COALESCE(SUM(TotSujMA),0) AS TDma,COALESCE(SUM(TotSujMR2),0) AS TotSujMr2 FROM Nominas " &
           "WHERE FechaNM>=@Desde AND FechaNM<=@Hasta " &
           "GROUP BY FechaNM ORDER BY FechaNM"

        Try
            Using ConnDb1 As New MySqlConnection(GetMariaDBConnString)
                ConnDb1.Open()

                Using cmd As New MySqlCommand(sql, ConnDb1)
                    cmd.Parameters.AddWithValue("@Desde", valor5)
                    cmd.Parameters.AddWithValue("@Hasta", valor6)

                    Using reader As MySqlDataReader = cmd.ExecuteReader
                        ' An empty quarter sets answer to 255 and leaves; the Using blocks still
                        ' close the reader and connection.
                        If reader.HasRows = False Then
                            answer = 255
                            Exit Sub
                        End If

                        Do While reader.Read
                            b = b + 1

                            c = reader("FechaNM").ToString
                            ' TDedFi1, TDedFi2 and TDedFi3 hold this pay date's own sums, while
                            ' the T totals below accumulate across the whole quarter.
                            TDedFi1 = CDec(reader("TsSS"))
                            TDedFi2 = CDec(reader("TDmr"))
                            TDedFi3 = reader("TotSujMr2")

                            TPagos += CDec(reader("TPagos"))
                            TPropinas += CDec(reader("TPropinas"))
                            TsSS += CDec(reader("TsSS"))
                            TDmr += CDec(reader("TDmr"))
                            TDma += CDec(reader("TDma"))
                            TotSujMr2 += CDec(reader("TotSujMr2"))

                            ' Each pay date's tax is rounded separately, so for SS wages of
                            ' 1000.00 at a rate of 0.05 TTsSS is 50.00; the medicare part is taken
                            ' on TDmr, the Medicare-subject wages.
                            TTsSS = TDedFi1 * pSSoPat
                            TTsSS = Math.Round(TTsSS, 2)

                            TTDmr = TDedFi2 * pMedPat
                            TTDmr = Math.Round(TTDmr, 2)

                            TTDma = CDec(TDedFi3 * 0.009)
                            TTDma = Math.Round(TTDma, 2)

                            ' TTNeto is this pay date's combined contribution, available to
                            ' BuscarParaSumarPorDia together with Mes and Dia.
                            TTNeto = TTsSS + TTDmr + TTDma

                            ' Mid is 1-based, so for "20240315" Mes is 3 and Dia is 15.
                            Mes = CInt(Mid(c, 5, 2))
                            Dia = CInt(Mid(c, 7, 2))

                            BuscarParaSumarPorDia()

                        Loop
                    End Using

                End Using
            End Using
        Catch ex As Exception
            ' A database failure is shown and reported as answer 255, leaving the screen with
            ' whatever was filled before the error.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try

        ' TPagos is kept here and only placed on un77 after the monthly section.
        Dim valorCorrecto As Decimal = TPagos 'contiene el corecto para la linea 40 la 10 en la planilla

        Try


            TDss = TsSS
            TDsa = TPropinas
            TDsc = TDss

            ' un18 is SS-taxable wages without tips and un19 the tips, so the two lines add back
            ' to TsSS.
            un18.Value = TsSS - TPropinas
            un19.Value = TPropinas

            valcal = TsSS + TPropinas
            un20.Value = TDmr + TDma

            un37.Value = TotSujMr2


        Catch
            un37.Value = 0
        End Try
        ' For each month of the chosen quarter GetCantidadPorMes is called with that month's
        ' yyyyMM span, and the line keeps the larger of that month's ValCalT value and
        ' TSSMedAPagarR; month one uses ValCalT1, month two ValCalT2, month three ValCalT3.
        If rbT1.Checked = True Then
            valor1 = AnoInUse & "01"
            valor2 = AnoInUse & "02"
            GetCantidadPorMes()
            If ValCalT1 > TSSMedAPagarR Then
                un32.Value = ValCalT1
            Else
                un32.Value = TSSMedAPagarR
            End If

            valor1 = AnoInUse & "02"
            valor2 = AnoInUse & "03"
            GetCantidadPorMes()
            If ValCalT2 > TSSMedAPagarR Then
                un33.Value = ValCalT2
            Else
                un33.Value = TSSMedAPagarR
            End If

            valor1 = AnoInUse & "03"
            valor2 = AnoInUse & "04"
            GetCantidadPorMes()
            If ValCalT3 > TSSMedAPagarR Then
                un34.Value = ValCalT3
            Else
                un34.Value = TSSMedAPagarR
            End If

        End If

        If rbT2.Checked = True Then
            valor1 = AnoInUse & "04"
            valor2 = AnoInUse & "05"
            GetCantidadPorMes()
            If ValCalT1 > TSSMedAPagarR Then
                un32.Value = ValCalT1
            Else
                un32.Value = TSSMedAPagarR
            End If

            valor1 = AnoInUse & "05"
            valor2 = AnoInUse & "06"
            GetCantidadPorMes()
            If ValCalT2 > TSSMedAPagarR Then
                un33.Value = ValCalT2
            Else
                un33.Value = TSSMedAPagarR
            End If

            valor1 = AnoInUse & "06"
            valor2 = AnoInUse & "07"
            GetCantidadPorMes()
            If ValCalT3 > TSSMedAPagarR Then
                un34.Value = ValCalT3
            Else
                un34.Value = TSSMedAPagarR
            End If
        End If

        If rbT3.Checked = True Then
            valor1 = AnoInUse & "07"
            valor2 = AnoInUse & "08"
            GetCantidadPorMes()
            If ValCalT1 > TSSMedAPagarR Then
                un32.Value = ValCalT1
            Else
                un32.Value = TSSMedAPagarR
            End If

            valor1 = AnoInUse & "08"
            valor2 = AnoInUse & "09"
            GetCantidadPorMes()
            If ValCalT2 > TSSMedAPagarR Then
                un33.Value = ValCalT2
            Else
                un33.Value = TSSMedAPagarR
            End If

            valor1 = AnoInUse & "09"
            valor2 = AnoInUse & "10"
            GetCantidadPorMes()
            If ValCalT3 > TSSMedAPagarR Then
                un34.Value = ValCalT3
            Else
                un34.Value = TSSMedAPagarR
            End If
        End If

        If rbT4.Checked = True Then
            valor1 = AnoInUse & "10"
            valor2 = AnoInUse & "11"
            GetCantidadPorMes()
            If ValCalT1 > TSSMedAPagarR Then
                un32.Value = ValCalT1
            Else
                un32.Value = TSSMedAPagarR
            End If

            valor1 = AnoInUse & "11"
            valor2 = AnoInUse & "12"
            GetCantidadPorMes()
            If ValCalT2 > TSSMedAPagarR Then
                un33.Value = ValCalT2
            Else
                un33.Value = TSSMedAPagarR
            End If

            valor1 = AnoInUse & "12"
            ' December's span ends in January of the following year, built the same way as in
            ' rbT4_Click.
            valor2 = AnoInUse + 1 & "01"
            GetCantidadPorMes()
            If ValCalT3 > TSSMedAPagarR Then
                un34.Value = ValCalT3
            Else
                un34.Value = TSSMedAPagarR
            End If
        End If
        ' The rates are shown as percentages with two decimals, so a rate of 0.05 appears as 5.00;
        ' the tips rate is shown only when there are tips.
        un21.Value = FormatNumber((pSSoPat * 100), 2)
        If un19.Value > 0 Then un22.Value = FormatNumber((pSSoPat * 100), 2)
        un23.Value = FormatNumber((pMedPat * 100), 2)
        If Val(un37.Value) > 0 Then un38.Value = ".90"

        tbNumEmp.Text = DTemp
        un77.Value = valorCorrecto

        ' Social security is recomputed on the quarter totals: with TDss 10000, TDsa 2000 and a
        ' 0.05 rate, un24 is 400.00 on wages and un25 is 100.00 on tips. These amounts can differ
        ' by cents from the per-date rounding done in the read loop.
        TSegSocR = (TDss - TDsa) * pSSoPat
        un24.Value = Math.Round(TSegSocR, 2)
        TSegSocR = TDsa * pSSoPat
        un25.Value = Math.Round(TSegSocR, 2)
        TSegSocR = Val(un20.Value)
        TSegSocR = TSegSocR * pMedPat
        un26.Value = Math.Round(TSegSocR, 2)

        ' un37 is read back from the control, so the 0 set in the catch above yields no un39
        ' amount; when un37 is 0, un39 is not assigned here and keeps the value it already holds.
        TotSujMr2 = un37.Value
        If TotSujMr2 > 0 Then
            Amt = TotSujMr2 * 0.009
            un39.Value = Math.Round(Amt, 2)
        End If

        ' un27 is the total of the three contribution lines plus un39, and it is filled before
        ' getAmounts and BalanceOReintegro run.
        un27.Value = un24.Value + un25.Value + un26.Value + un39.Value

        getAmounts()
        BalanceOReintegro()

    End Sub

#End Region

End Class
