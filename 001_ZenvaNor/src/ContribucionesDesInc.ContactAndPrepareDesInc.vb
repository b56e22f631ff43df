Imports Infragistics.Win.UltraWinEditors
Imports MySqlConnector

Partial Public Class ContribucionesDesInc
    Inherits System.Windows.Forms.Form

    Private Sub rbA3_Click(sender As System.Object, e As System.EventArgs) Handles rbA3.Click
        CompData.DICambDir = 2
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbA4_Click(sender As System.Object, e As System.EventArgs) Handles rbA4.Click
        CompData.DICambDir = 3
        CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' Only a non-blank value is stored. If the field is blank on entry, ActualValor1 keeps
    ''' whatever it held before, and the Leave comparison uses that.
    ''' </summary>
    Private Sub tbPerCont_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbPerCont.Enter
        'Save the actual value in a variable
        If Trim(tbPerCont.Text) <> "" Then
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub
    ''' <summary>
    ''' SavePersonaContacto writes all seven owner and contact fields at once, so a change in any
    ''' one of them also saves the current text of the others. After a failed save the next Leave
    ''' saves again, and a phone number is saved only when it is empty or complete.
    ''' </summary>
    Private Sub tbPerCont_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbPerCont.Leave
        'Compare the actual value against the one stored when entering the field
        If Trim(tbPerCont.Text) <> ActualValor1 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub
    Private Sub tbPerPos_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbPerPos.Enter
        'Save the actual value in a variable
        If Trim(tbPerPos.Text) <> "" Then
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub
    Private Sub tbPerPos_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbPerPos.Leave
        'Compare the actual value against the one stored when entering the field
        If Trim(tbPerPos.Text) <> ActualValor3 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub
    Private Sub mTelPCont_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles mTelPCont.Enter
        'Save the actual value in a variable
        If Trim(mTelPCont.Text) <> "" Then
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mTelPCont_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles mTelPCont.Leave
        'Compare the actual value against the one stored when entering the field
        If (Trim(mTelPCont.Text) <> ActualValor5 Or ContactoPendiente) And (mTelPCont.Text.Length = 0 Or mTelPCont.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub
    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
        'Save the actual value in a variable
        If Trim(mPerPin.Text) <> "" Then
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub
    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
        'Compare the actual value against the one stored when entering the field
        If Trim(mPerPin.Text) <> ActualValor8 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub
    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        'Save the actual value in a variable
        If Trim(tbDuenoRep.Text) <> "" Then
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub
    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        'Compare the actual value against the one stored when entering the field
        If Trim(tbDuenoRep.Text) <> ActualValor2 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub
    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        'Save the actual value in a variable
        If Trim(tbDuenoTit.Text) <> "" Then
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub
    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        'Compare the actual value against the one stored when entering the field
        If Trim(tbDuenoTit.Text) <> ActualValor6 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub
    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        'Save the actual value in a variable
        If Trim(mDuenoTel.Text) <> "" Then
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub
    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        'Compare the actual value against the one stored when entering the field
        If (Trim(mDuenoTel.Text) <> ActualValor7 Or ContactoPendiente) And (mDuenoTel.Text.Length = 0 Or mDuenoTel.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub
    Private Sub tbNumPtin_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbNumPtin.Enter
        'Save the actual value in a variable
        If Trim(tbNumPtin.Text) <> "" Then
            ActualValor4 = Trim(tbNumPtin.Text)
        End If

    End Sub
    ''' <summary>
    ''' The preparer tax ID does not go through SavePersonaContacto. It is put into
    ''' DatosPrep.EspPTIN and saved with DatosPrepXmlSave.
    ''' </summary>
    Private Sub tbNumPtin_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbNumPtin.Leave
        'Compare the actual value against the one stored when entering the field
        If Trim(tbNumPtin.Text) <> ActualValor4 Then
            DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
            DatosPrepXmlSave()
            ActualValor4 = Trim(tbNumPtin.Text)
        End If

    End Sub
    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' The SysDatos copies are refreshed only after ExecuteNonQuery returns. If the update throws,
    ''' they keep their old values, the message is shown and the next Leave of a contact field
    ''' saves again. The connection is closed on both the error and normal paths.
    ''' </summary>
    Private Sub SavePersonaContacto()
        Dim cnn As New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = cnn.CreateCommand
        Try
            sql = "UPDATE SysData SET DuenoNombre=@DuenoNombre, DuenoTitulo=@DuenoTitulo, DuenoTel=@DuenoTel, " &
                  "PerContacto=@PerContacto, PerPosicion=@PerPosicion, PerPin=@PerPin, PerContTel=@PerContTel"
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
            cmd.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
            cmd.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
            cmd.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
            cmd.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
            cmd.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
            cmd.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
            cnn.Open()
            cmd.ExecuteNonQuery()

            SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            SysDatos.sPerCont = Trim(tbPerCont.Text)
            SysDatos.sPerPosi = Trim(tbPerPos.Text)
            SysDatos.sTelPCont = Trim(mTelPCont.Text)
            SysDatos.sPerPin = Trim(mPerPin.Text)
            ContactoPendiente = False

        Catch ex As Exception
            cnn.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ContactoPendiente = True
        End Try
        cnn.Close()
    End Sub

    ''' <summary>
    ''' The year is taken from the combo text before the calculation. answer is 255 when the quarter
    ''' has no employees and also when a count query failed, and both cases show the same message
    ''' id. A year outside the accepted range leaves answer at 0, so only the year dialog appears.
    ''' </summary>
    Private Sub rbT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT1.Click
        AnoInUse = ComboBox1.Text
        PrepararDesInc()
        If ck9.Checked Then Exit Sub

        If answer = 255 Then
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If

    End Sub

    Private Sub rbT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT2.Click
        AnoInUse = ComboBox1.Text
        PrepararDesInc()
        If ck9.Checked Then Exit Sub

        If answer = 255 Then
            'Informar que no hay empleados en ese trimestre
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If

    End Sub

    Private Sub rbT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT3.Click
        AnoInUse = ComboBox1.Text
        PrepararDesInc()
        If ck9.Checked Then Exit Sub

        If answer = 255 Then
            'Informar que no hay empleados en ese trimestre
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If

    End Sub

    Private Sub rbT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT4.Click
        AnoInUse = ComboBox1.Text
        PrepararDesInc()
        If ck9.Checked Then Exit Sub

        If answer = 255 Then
            'Informar que no hay empleados en ese trimestre
            MsgId = "NoEmpleadosEnTrim"
            ErrMsgDialog.ShowDialog()
        End If

    End Sub


    ''' <summary>
    ''' The numeric keypad plus key clears whichever phone box raised the event. Any other key hands
    ''' the text to VerNumTelefono through the shared c. A 255 result clears the sender and puts
    ''' focus back on it.
    ''' </summary>
    Private Sub mTelPCont_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mTelPCont.KeyUp, mDuenoTel.KeyUp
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
    ''' An empty phone is accepted. A value shorter than 10 characters is erased and focus returned,
    ''' for example "12345" becomes blank. e.Cancel is never set, so validation itself does not
    ''' block leaving the field.
    ''' </summary>
    Private Sub CheckTelComplete(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles mTelPCont.Validating, mDuenoTel.Validating
        c = sender.text
        If c.Length = 0 Then Exit Sub
        If c.Length < 10 Then
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' answer is reset first so that a 255 from an earlier run cannot be mistaken for a failure
    ''' now. AnoInUse is compared numerically, and only years 2017 through 2026 continue.
    ''' </summary>
    Private Sub PrepararDesInc()
        answer = 0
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
        ClearScreen()
        ClearTotales()
        ClearGrid()
        Flag2 = False
        ' After NumeroEmpleados, Temp holds the count left by its last query, the whole-quarter
        ' count. Zero means no employee was paid, and it is reported to the caller as answer 255
        ' before any totals are read.
        NumeroEmpleados()
        If answer = 255 Then Exit Sub
        If Temp = 0 Then
            answer = 255
            Exit Sub
        End If
        FlagStart = True
        ' Stored rates are formatted to two decimals. When nothing is stored, the defaults 4.40
        ' and 1.00 are used, and CalculateTotales later saves them to CompData.
        If SysDatos.sDesPor <> "" Then
            un08.Text = FormatNumber(SysDatos.sDesPor, 2,,,)
        Else
            un08.Text = "4.40" 'Por defecto es 4.40
        End If
        If SysDatos.sDesApo <> "" Then
            un09.Text = FormatNumber(SysDatos.sDesApo, 2,,,)
        Else
            un09.Text = "1.00" 'Por defecto es 1.00
        End If

        If rbT1.Checked = True Then
            'Establecer los porcientos del Trimestre
            f = AnoInUse & "0331"
            ReadPorcientosSegunFecha()
            un10.Value = pIncPat * 100

            'Get totals
            valor1 = AnoInUse & "01"
            ' Each call adds one month to TPagos, TDes and TIncapR rather than replacing them. The
            ' totals therefore have to start at zero before the first month, or earlier amounts
            ' carry into this quarter.
            GetCantidadPorMes()
            valor1 = AnoInUse & "02"
            GetCantidadPorMes()
            valor1 = AnoInUse & "03"
            GetCantidadPorMes()
            un01.Value = TPagos
            un02.Value = TDes
            un05.Value = TPagos 'Total sujeto
            un06.Value = 0 'Total sujeto incapacidad reclamar INSS
            unb1.Value = TIncapR 'Total sujeto incapacidad
            ' un06 is zeroed first so that, with ck8 checked, nothing is claimed through the INSS,
            ' while unb1 still shows the full disability base.
            If ck8.Checked = False Then
                un06.Value = TIncapR
            End If
        End If

        If rbT2.Checked Then
            'Establecer los porcientos del Trimestre
            f = AnoInUse & "0630"
            ReadPorcientosSegunFecha()
            un10.Value = pIncPat * 100

            'Get totals
            valor1 = AnoInUse & "04"
            GetCantidadPorMes()
            valor1 = AnoInUse & "05"
            GetCantidadPorMes()
            valor1 = AnoInUse & "06"
            GetCantidadPorMes()
            un01.Value = TPagos
            un02.Value = TDes
            un05.Value = TPagos 'Total sujeto
            un06.Value = 0 'Total sujeto incapacidad reclamar INSS
            unb1.Value = TIncapR
            If ck8.Checked = False Then
                un06.Value = TIncapR
            End If
        End If

        If rbT3.Checked Then
            'Establecer los porcientos del Trimestre
            f = AnoInUse & "0930"
            ReadPorcientosSegunFecha()
            un10.Value = pIncPat * 100

            'Get totals
            valor1 = AnoInUse & "07"
            GetCantidadPorMes()
            valor1 = AnoInUse & "08"
            GetCantidadPorMes()
            valor1 = AnoInUse & "09"
            GetCantidadPorMes()
            un01.Value = TPagos
            un02.Value = TDes
            un05.Value = TPagos 'Total sujeto
            un06.Value = 0 'Total sujeto incapacidad reclamar INSS
            unb1.Value = TIncapR
            If ck8.Checked = False Then
                un06.Value = TIncapR
            End If
        End If

        If rbT4.Checked Then 'Ultimo trimestre
            'Establecer los porcientos del Trimestre
            f = AnoInUse & "1231"
            ReadPorcientosSegunFecha()
            un10.Value = pIncPat * 100

            'Get totals
            valor1 = AnoInUse & "10"
            GetCantidadPorMes()
            valor1 = AnoInUse & "11"
            GetCantidadPorMes()
            valor1 = AnoInUse & "12"
            GetCantidadPorMes()
            un01.Value = TPagos
            un02.Value = TDes
            un05.Value = TPagos 'Total sujeto
            un06.Value = 0 'Total sujeto incapacidad reclamar INSS
            unb1.Value = TIncapR
            If ck8.Checked = False Then
                un06.Value = TIncapR
            End If
        End If

        ' CalculateTotales runs once, after whichever quarter branch matched, using the editor
        ' values just filled.
        CalculateTotales()

        FlagStart = False

    End Sub

    ''' <summary>
    ''' Worked example: un02 = 10000 with un08 = 4.40 gives un03 = 440.00, and with un09 = 1.00
    ''' gives un04 = 100.00. un11 is then 540 less un13. Each product is rounded to two decimals
    ''' before it is stored.
    ''' </summary>
    Private Sub CalculateTotales()
        valCal1 = 0
        valCal2 = 0
        valCal3 = 0

        'Total de descuentos T-INSS
        valcal = (un02.Value * (Val(un08.Text))) / 100
        Amt = Math.Round(valcal, 2)
        un03.Value = Amt
        'Total de descuento T-AFP
        valcal = (un02.Value * Val(un09.Text)) / 100
        Amt = Math.Round(valcal, 2)
        un04.Value = Amt
        'Total de descuento Trimestre
        valcal = un03.Value + un04.Value - un13.Value 'Descontar la de incapacidad
        un11.Value = valcal

        'Calculo Contribuciones INSS
        valCal2 = pIncPat * 100

        'Total Sujeto
        unb2.Value = un05.Value - unb1.Value

        ' The disability base is rounded before multiplying by the percent in un10. A base of
        ' 2500.456 at 1 percent becomes 2500.46 × 1 / 100 = 25.0046, stored as 25.00.
        Amt = Math.Round(unb1.Value, 2)
        valCal1 = (Amt * un10.Value) / 100
        Amt = Math.Round(valCal1, 2)
        unb3.Value = Amt

        ' un10 is zeroed only after unb3 has been computed, so unb3 still reflects the rate read
        ' for the quarter. With ck8 checked, un07 and un12 are not recalculated and keep whatever
        ' they held.
        If ck8.Checked = True Then
            un10.Value = 0
        Else
            'Contribucion Reclamada a por el INSS
            valcal = (un06.Value * un10.Value) / 100
            Amt = Math.Round(valcal, 2)
            un07.Value = Amt
            un12.Value = Amt - un14.Value
        End If
        'SAVE TRIMESTRE

        CompData.DIPorDec = Val(un08.Text)
        CompData.DIPorAdi = Val(un09.Text)
        CompdataXmlSaveNormal()

    End Sub

    ''' <summary>
    ''' valor1 must be set to yyyymm before the call. The month is matched as the range yyyymm01 to
    ''' yyyymm31 on FechaNM. COALESCE turns a month with no payroll rows into zeros, so CDec never
    ''' receives a database null.
    ''' </summary>
    Private Sub GetCantidadPorMes()
        sql = "SELECT COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(TotSujDs),0) AS TDes, " &
              "COALESCE(SUM(TotSujIc),0) AS TIncap " &
              "FROM Nominas " &
              "WHERE FechaNM BETWEEN @Desde AND @Hasta"
        Try
            Using cnn As New MySqlConnection(ConnString)
                cnn.Open()
                Using cmd As New MySqlCommand(sql, cnn)
                    cmd.Parameters.AddWithValue("@Desde", valor1 & "01")
                    cmd.Parameters.AddWithValue("@Hasta", valor1 & "31")
                    Using dr As MySqlDataReader = cmd.ExecuteReader
                        If dr.Read Then
                            TPagos = TPagos + CDec(dr.Item("TPagos"))
                            TDes = TDes + CDec(dr.Item("TDes"))
                            TIncapR = TIncapR + CDec(dr.Item("TIncap"))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' A query error shows the message and sets answer to 255. The running totals keep
            ' whatever earlier months added.
            answer = 255
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' For the checked quarter, it runs four counts: one for each month and one over the whole
    ''' quarter. Each month count lands in mNum1 to mNum3 and the quarter count in mNum5. The
    ''' quarter count is distinct over the full range, so an employee paid in all three months
    ''' counts once there, not three times.
    ''' </summary>
    Private Sub NumeroEmpleados()
        'Get Numero de Empleados
        If rbT1.Checked = True Then
            'Trimestre ENE-MAR
            valor1 = AnoInUse & "0101"
            valor3 = AnoInUse & "0131"
            GetNumeroEmpleado()
            ' Temp is assigned to the masked text box, so the count is shown as text.
            mNum1.Text = Temp
            valor1 = AnoInUse & "0201"
            valor3 = AnoInUse & "0229"
            GetNumeroEmpleado()
            mNum2.Text = Temp
            valor1 = AnoInUse & "0301"
            valor3 = AnoInUse & "0331"
            GetNumeroEmpleado()
            mNum3.Text = Temp
            valor1 = AnoInUse & "0101"
            valor3 = AnoInUse & "0331"
            GetNumeroEmpleado()
            mNum5.Text = Temp
        End If

        If rbT2.Checked = True Then
            'Trimestre ABR-JUN
            valor1 = AnoInUse & "0401"
            valor3 = AnoInUse & "0430"
            GetNumeroEmpleado()
            mNum1.Text = Temp
            valor1 = AnoInUse & "0501"
            valor3 = AnoInUse & "0531"
            GetNumeroEmpleado()
            mNum2.Text = Temp
            valor1 = AnoInUse & "0601"
            valor3 = AnoInUse & "0630"
            GetNumeroEmpleado()
            mNum3.Text = Temp
            valor1 = AnoInUse & "0401"
            valor3 = AnoInUse & "0630"
            GetNumeroEmpleado()
            mNum5.Text = Temp
        End If

        If rbT3.Checked = True Then
            'Trimestre JUL-SEP
            valor1 = AnoInUse & "0701"
            valor3 = AnoInUse & "0731"
            GetNumeroEmpleado()
            mNum1.Text = Temp
            valor1 = AnoInUse & "0801"
            valor3 = AnoInUse & "0831"
            GetNumeroEmpleado()
            mNum2.Text = Temp
            valor1 = AnoInUse & "0901"
            valor3 = AnoInUse & "0930"
            GetNumeroEmpleado()
            mNum3.Text = Temp
            valor1 = AnoInUse & "0701"
            valor3 = AnoInUse & "0930"
            GetNumeroEmpleado()
            mNum5.Text = Temp
        End If

        If rbT4.Checked = True Then
            'Trimestre OCT-DIC
            valor1 = AnoInUse & "1001"
            valor3 = AnoInUse & "1031"
            GetNumeroEmpleado()
            mNum1.Text = Temp
            valor1 = AnoInUse & "1101"
            valor3 = AnoInUse & "1130"
            GetNumeroEmpleado()
            mNum2.Text = Temp
            valor1 = AnoInUse & "1201"
            valor3 = AnoInUse & "1231"
            GetNumeroEmpleado()
            mNum3.Text = Temp
            valor1 = AnoInUse & "1001"
            valor3 = AnoInUse & "1231"
            GetNumeroEmpleado()
            mNum5.Text = Temp
        End If

        SumEmpleados()
    End Sub

    ''' <summary>
    ''' valor1 and valor3 must hold the start and end dates as yyyymmdd. COUNT(DISTINCT CodigoNM)
    ''' counts an employee paid several times in the range only once. Temp is reset first, so a
    ''' failed query leaves 0 and also sets answer to 255.
    ''' </summary>
    Private Sub GetNumeroEmpleado()
        Temp = 0
        sql = "SELECT COUNT(DISTINCT CodigoNM) AS Cnt " &
              "FROM Nominas " &
              "WHERE FechaNM BETWEEN @Desde AND @Hasta"
        Try
            Using cnn As New MySqlConnection(ConnString)
                cnn.Open()
                Using cmd As New MySqlCommand(sql, cnn)
                    cmd.Parameters.AddWithValue("@Desde", valor1)
                    cmd.Parameters.AddWithValue("@Hasta", valor3)
                    ' COUNT always returns a row, so ExecuteScalar gives a number, which is
                    ' converted into Temp.
                    Temp = cmd.ExecuteScalar
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
    End Sub

End Class
