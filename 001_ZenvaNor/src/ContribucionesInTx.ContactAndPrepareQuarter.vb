Partial Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records the trimmed value on entry so that Leave can tell whether it changed. An empty box
    ''' keeps the last recorded value, so clearing a field that was filled earlier still counts as a
    ''' change on Leave.
    ''' </summary>
    Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
        If Trim(tbPerPos.Text) <> "" Then
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    ''' <summary>
    ''' Writes to the database when the trimmed text differs from the value recorded on entry, or
    ''' when an earlier save of these fields did not complete.
    ''' The recorded value is updated after the save so that a second Leave with no edit does not
    ''' save again. The other contact and owner fields below follow the same Enter/Leave pattern,
    ''' each with its own ActualValor variable.
    ''' </summary>
    Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave
        If Trim(tbPerPos.Text) <> ActualValor3 OrElse ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
        If Trim(mTelPCont.Text) <> "" Then
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
        If (Trim(mTelPCont.Text) <> ActualValor5 OrElse ContactoPendiente) AndAlso (mTelPCont.Text.Length = 0 OrElse mTelPCont.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
        If Trim(mPerPin.Text) <> "" Then
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
        If Trim(mPerPin.Text) <> ActualValor8 OrElse ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        If Trim(tbDuenoRep.Text) <> "" Then
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub

    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        If Trim(tbDuenoRep.Text) <> ActualValor2 OrElse ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub

    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        If Trim(tbDuenoTit.Text) <> "" Then
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        If Trim(tbDuenoTit.Text) <> ActualValor6 OrElse ContactoPendiente Then
            SavePersonaContacto()
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        If Trim(mDuenoTel.Text) <> "" Then
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub

    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        If (Trim(mDuenoTel.Text) <> ActualValor7 OrElse ContactoPendiente) AndAlso (mDuenoTel.Text.Length = 0 OrElse mDuenoTel.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub

    Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
        If Trim(tbNumPtin.Text) <> "" Then
            ActualValor4 = Trim(tbNumPtin.Text)
        End If
    End Sub

    ''' <summary>
    ''' The preparer's PTIN is not stored in SysData with the other fields. It is set on
    ''' FilesDef.DatosPrep and saved through DatosPrepXmlSave.
    ''' </summary>
    Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave
        If Trim(tbNumPtin.Text) <> ActualValor4 Then
            FilesDef.DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
            FilesDef.DatosPrepXmlSave()
            ActualValor4 = Trim(tbNumPtin.Text)
        End If
    End Sub

    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes all eight owner and contact fields in one statement, whatever field triggered the
    ''' save. This includes tbPerCont and tbEmail, which have no Enter/Leave handlers here. Values
    ''' are trimmed and passed as parameters rather than joined into the SQL text.
    ''' </summary>
    Private Sub SavePersonaContacto()
        Try
            Using cnn = New MySqlConnector.MySqlConnection(ConnString)
                cnn.Open()
                sql = "UPDATE SysData SET DuenoNombre=@DuenoNombre, DuenoTitulo=@DuenoTitulo, DuenoTel=@DuenoTel, PerContacto=@PerContacto, PerPosicion=@PerPosicion, PerPin=@PerPin, PerContTel=@PerContTel, SysEmail=@SysEmail"
                Using cmd As New MySqlConnector.MySqlCommand(sql, cnn)
                    cmd.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
                    cmd.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
                    cmd.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
                    cmd.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
                    cmd.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
                    cmd.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
                    cmd.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
                    cmd.Parameters.AddWithValue("@SysEmail", Trim(tbEmail.Text))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' The in-memory SysDatos copy is refreshed only after ExecuteNonQuery returns. If the
            ' update throws, the catch shows the message and the cached values keep their previous
            ' contents.
            SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            SysDatos.sPerCont = Trim(tbPerCont.Text)
            SysDatos.sPerPosi = Trim(tbPerPos.Text)
            SysDatos.sTelPCont = Trim(mTelPCont.Text)
            SysDatos.sPerPin = Trim(mPerPin.Text)
            SysDatos.sEmail = Trim(tbEmail.Text)
            ContactoPendiente = False
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ContactoPendiente = True
        End Try
    End Sub

    Private Sub un16_Leave(sender As Object, e As EventArgs)
        un01.Focus()
    End Sub

    ''' <summary>
    ''' By the time Click runs, the radio button is already checked, and PrepararIncTaxTrim relies
    ''' on that to choose the quarter's dates. valor1 and valor2 hold year-month strings for the
    ''' quarter's first month and the month after it. The monthly lookups inside PrepararIncTaxTrim
    ''' overwrite them later.
    ''' </summary>
    Private Sub rbT1_Click(sender As Object, e As EventArgs) Handles rbT1.Click
        AnoInUse = ComboBox1.Text
        valor1 = AnoInUse & "01"
        valor2 = AnoInUse & "04"
        PrepararIncTaxTrim()
        ' An answer of 255 means PrepararIncTaxTrim stopped early, either after NumeroEmpleados or
        ' after a failed totals query.
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    Private Sub rbT2_Click(sender As Object, e As EventArgs) Handles rbT2.Click
        AnoInUse = ComboBox1.Text
        valor1 = AnoInUse & "04"
        valor2 = AnoInUse & "07"
        PrepararIncTaxTrim()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    Private Sub rbT3_Click(sender As Object, e As EventArgs) Handles rbT3.Click
        AnoInUse = ComboBox1.Text
        valor1 = AnoInUse & "07"
        valor2 = AnoInUse & "10"
        PrepararIncTaxTrim()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    Private Sub rbT4_Click(sender As Object, e As EventArgs) Handles rbT4.Click
        AnoInUse = ComboBox1.Text
        valor1 = AnoInUse & "10"
        ' The fourth quarter ends in January of the following year, so the year is incremented
        ' before the month is appended. For example, 2023 gives "202310" and "202401".
        valor2 = (CInt(AnoInUse) + 1).ToString & "01"
        PrepararIncTaxTrim()
        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Pressing the numpad plus key clears the box. Any other key passes the current text to
    ''' VerNumTelefono through c, and the box is cleared and refocused when that call leaves answer
    ''' at 255.
    ''' </summary>
    Private Sub mTelPCont_KeyUp(sender As Object, e As KeyEventArgs) Handles mTelPCont.KeyUp, mDuenoTel.KeyUp
        If e.KeyCode = Keys.Add Then
            sender.text = ""
        Else
            c = sender.text
            VerNumTelefono()
            If answer = 255 Then
                sender.text = ""
                sender.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty phone number is accepted. Any non-empty text shorter than 10 characters is cleared
    ''' and the box is refocused.
    ''' </summary>
    Private Sub CheckTelComplete(sender As Object, e As ComponentModel.CancelEventArgs) Handles mTelPCont.Validating, mDuenoTel.Validating
        c = sender.text
        If c.Length = 0 Then Return
        If c.Length < 10 Then
            sender.text = ""
            sender.Focus()
            Return
        End If

    End Sub

    ''' <summary>
    ''' Resets answer and clears the screen and totals before anything else, so a stopped run never
    ''' shows figures from an earlier quarter. NumeroEmpleados runs while valor1 and valor2 still
    ''' hold the quarter range set by the click handler, and the employee count it leaves in Temp
    ''' goes to Label71.
    ''' </summary>
    Private Sub PrepararIncTaxTrim()
        answer = 0
        ClearScreen()
        ClearTotales()
        Label71.Text = ""

        NumeroEmpleados()
        If answer = 255 Then Return

        Label71.Text = Temp

        ' valor5 and valor6 are yyyyMMdd strings for the first and last day of the quarter. For
        ' example, the second quarter of 2024 gives "20240401" to "20240630".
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

        TPagos = 0
        TIncTax = 0

        ' Both bounds are inclusive. COALESCE makes each sum 0 when no payroll row falls in the
        ' range, so the reader always returns one row.
        sql = "SELECT COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(DedIncTax),0) AS TIncTax FROM Nominas WHERE FechaNM>=@Desde AND FechaNM<=@Hasta"

        Try
            Using cnn As MySqlConnector.MySqlConnection = New MySqlConnector.MySqlConnection(GetMariaDBConnString)
                cnn.Open()
                Using cmd As MySqlConnector.MySqlCommand = New MySqlConnector.MySqlCommand(sql, cnn)
                    cmd.Parameters.AddWithValue("@Desde", valor5)
                    cmd.Parameters.AddWithValue("@Hasta", valor6)
                    Using dr = cmd.ExecuteReader()
                        If dr.Read() Then
                            TPagos = CDec(dr("TPagos"))
                            TIncTax = CDec(dr("TIncTax"))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' Setting answer to 255 makes the click handler show its dialog. The screen stays in
            ' the cleared state because the method exits before any field is filled.
            answer = 255
            Exit Sub
        End Try

        ' Gross pay goes to un40 and withholding to un42, and un41 is reset to zero on every run.
        un40.Value = TPagos
        un41.Value = 0
        un42.Value = TIncTax

        ' Each month is looked up with valor1 set to that month and valor2 set to the next one,
        ' and GetCantidadPorMes leaves its result in b. The three months go to un20, un23 and
        ' un26, which SumMonths compares with the deposits.
        If rbT1.Checked = True Then
            valor1 = AnoInUse & "01"
            valor2 = AnoInUse & "02"
            GetCantidadPorMes()
            un20.Value = b   'Comparacion

            valor1 = AnoInUse & "02"
            valor2 = AnoInUse & "03"
            GetCantidadPorMes()
            un23.Value = b

            valor1 = AnoInUse & "03"
            valor2 = AnoInUse & "04"
            GetCantidadPorMes()
            un26.Value = b
        End If

        If rbT2.Checked = True Then
            valor1 = AnoInUse & "04"
            valor2 = AnoInUse & "05"
            GetCantidadPorMes()
            un20.Value = b   'Comparacion

            valor1 = AnoInUse & "05"
            valor2 = AnoInUse & "06"
            GetCantidadPorMes()
            un23.Value = b

            valor1 = AnoInUse & "06"
            valor2 = AnoInUse & "07"
            GetCantidadPorMes()
            un26.Value = b
        End If

        If rbT3.Checked = True Then
            valor1 = AnoInUse & "07"
            valor2 = AnoInUse & "08"
            GetCantidadPorMes()
            un20.Value = b   'Comparacion

            valor1 = AnoInUse & "08"
            valor2 = AnoInUse & "09"
            GetCantidadPorMes()
            un23.Value = b

            valor1 = AnoInUse & "09"
            valor2 = AnoInUse & "10"
            GetCantidadPorMes()
            un26.Value = b
        End If

        If rbT4.Checked = True Then
            valor1 = AnoInUse & "10"
            valor2 = AnoInUse & "11"
            GetCantidadPorMes()
            un20.Value = b   'Comparacion

            valor1 = AnoInUse & "11"
            valor2 = AnoInUse & "12"
            GetCantidadPorMes()
            un23.Value = b

            valor1 = AnoInUse & "12"
            ' Here the year is a Double plus 1, joined with "01" by the & operator. For 2023 this
            ' gives "202401", so December's range ends in January of the next year.
            valor2 = CDbl(AnoInUse) + 1 & "01"
            GetCantidadPorMes()
            un26.Value = b
        End If

        ' The totals are recalculated as soon as the quarter's figures are loaded, before the user
        ' edits any deposit field.
        SumMonths()

    End Sub

    ''' <summary>
    ''' Each month's deposits are the sum of four fields: un01–un04, un05–un08 and un09–un12. Each
    ''' month's difference is the compared amount minus the deposits, and un29 adds the three
    ''' differences.
    ''' </summary>
    Private Sub SumMonths()
        valcal = un01.Value + un02.Value + un03.Value + un04.Value
        un21.Value = valcal

        valcal = un05.Value + un06.Value + un07.Value + un08.Value
        un24.Value = valcal

        valcal = un09.Value + un10.Value + un11.Value + un12.Value
        un27.Value = valcal

        un22.Value = un20.Value - un21.Value
        un25.Value = un23.Value - un24.Value
        un28.Value = un26.Value - un27.Value

        un29.Value = un22.Value + un25.Value + un28.Value

        ' un44 is un42 minus un43, and un45 is the total deposited over the three months.
        valcal = un42.Value - un43.Value
        un44.Value = valcal

        If valcal > 0 Then
            answer = 0
        End If

        valcal = un21.Value + un24.Value + un27.Value
        un45.Value = valcal

        un46.Value = 0
        un47.Value = 0

        ' Only one of un46 and un47 ends up non-zero, and both stay zero when the amounts are
        ' equal. For example, un44 = 1500 and un45 = 1200 give un46 = 300 and un47 = 0. Swapping
        ' the two values gives un46 = 0 and un47 = 300.
        If un44.Value > un45.Value Then
            un46.Value = un44.Value - un45.Value
        Else
            un47.Value = un45.Value - un44.Value

        End If

    End Sub

    ''' <summary>
    ''' Runs on every key release in any of the 93 daily fields, so the totals follow the typing
    ''' without a separate calculate step. Each row prefix (un1, un2, un3) is one month and M01–M31
    ''' are its days. All 31 fields are added for every month, so any value typed into a day a
    ''' shorter month lacks is still counted.
    ''' </summary>
    Private Sub SumAnejoB(sender As Object, e As KeyEventArgs) Handles un1M01.KeyUp, un2M01.KeyUp, un3M01.KeyUp, un1M02.KeyUp, un2M02.KeyUp, un3M02.KeyUp, un1M03.KeyUp, un2M03.KeyUp, un3M03.KeyUp, un1M04.KeyUp, un2M04.KeyUp, un3M04.KeyUp, un1M05.KeyUp, un2M05.KeyUp, un3M05.KeyUp, un1M06.KeyUp, un2M06.KeyUp, un3M06.KeyUp, un1M07.KeyUp, un2M07.KeyUp, un3M07.KeyUp, un1M08.KeyUp, un2M08.KeyUp, un3M08.KeyUp, un1M09.KeyUp, un2M09.KeyUp, un3M09.KeyUp, un1M10.KeyUp, un2M10.KeyUp, un3M10.KeyUp, un1M11.KeyUp, un2M11.KeyUp, un3M11.KeyUp, un1M12.KeyUp, un2M12.KeyUp, un3M12.KeyUp, un1M13.KeyUp, un2M13.KeyUp, un3M13.KeyUp, un1M14.KeyUp, un2M14.KeyUp, un3M14.KeyUp, un1M15.KeyUp, un2M15.KeyUp, un3M15.KeyUp, un1M16.KeyUp, un2M16.KeyUp, un3M16.KeyUp, un1M17.KeyUp, un2M17.KeyUp, un3M17.KeyUp, un1M18.KeyUp, un2M18.KeyUp, un3M18.KeyUp, un1M19.KeyUp, un2M19.KeyUp, un3M19.KeyUp, un1M20.KeyUp, un2M20.KeyUp, un3M20.KeyUp, un1M21.KeyUp, un2M21.KeyUp, un3M21.KeyUp, un1M22.KeyUp, un2M22.KeyUp, un3M22.KeyUp, un1M23.KeyUp, un2M23.KeyUp, un3M23.KeyUp, un1M24.KeyUp, un2M24.KeyUp, un3M24.KeyUp, un1M25.KeyUp, un2M25.KeyUp, un3M25.KeyUp, un1M26.KeyUp, un2M26.KeyUp, un3M26.KeyUp, un1M27.KeyUp, un2M27.KeyUp, un3M27.KeyUp, un1M28.KeyUp, un2M28.KeyUp, un3M28.KeyUp, un1M29.KeyUp, un2M29.KeyUp, un3M29.KeyUp, un1M30.KeyUp, un2M30.KeyUp, un3M30.KeyUp, un1M31.KeyUp, un2M31.KeyUp, un3M31.KeyUp

        valcal = un1M01.Value + un1M02.Value + un1M03.Value + un1M04.Value + un1M05.Value + un1M06.Value + un1M07.Value + un1M08.Value + un1M09.Value + un1M10.Value
        valcal = valcal + un1M11.Value + un1M12.Value + un1M13.Value + un1M14.Value + un1M15.Value + un1M16.Value + un1M17.Value + un1M18.Value
        valcal = valcal + un1M19.Value + un1M20.Value + un1M21.Value + un1M22.Value + un1M23.Value + un1M24.Value + un1M25.Value + un1M26.Value + un1M27.Value
        valcal = valcal + un1M28.Value + un1M29.Value + un1M30.Value + un1M31.Value
        un1MTot.value = valcal

        valcal = un2M01.Value + un2M02.Value + un2M03.Value + un2M04.Value + un2M05.Value + un2M06.Value + un2M07.Value + un2M08.Value + un2M09.Value + un2M10.Value
        valcal = valcal + un2M11.Value + un2M12.Value + un2M13.Value + un2M14.Value + un2M15.Value + un2M16.Value + un2M17.Value + un2M18.Value
        valcal = valcal + un2M19.Value + un2M20.Value + un2M21.Value + un2M22.Value + un2M23.Value + un2M24.Value + un2M25.Value + un2M26.Value + un2M27.Value
        valcal = valcal + un2M28.Value + un2M29.Value + un2M30.Value + un2M31.Value
        un2MTot.Value = valcal

        valcal = un3M01.Value + un3M02.Value + un3M03.Value + un3M04.Value + un3M05.Value + un3M06.Value + un3M07.Value + un3M08.Value + un3M09.Value + un3M10.Value
        valcal = valcal + un3M11.Value + un3M12.Value + un3M13.Value + un3M14.Value + un3M15.Value + un3M16.Value + un3M17.Value + un3M18.Value
        valcal = valcal + un3M19.Value + un3M20.Value + un3M21.Value + un3M22.Value + un3M23.Value + un3M24.Value + un3M25.Value + un3M26.Value + un3M27.Value
        valcal = valcal + un3M28.Value + un3M29.Value + un3M30.Value + un3M31.Value
        un3MTot.Value = valcal

        ' The quarter total is the sum of the three monthly totals just written, so it must be
        ' computed after them.
        unTrimTot.value = un1MTot.value + un2MTot.value + un3MTot.value

    End Sub


End Class
