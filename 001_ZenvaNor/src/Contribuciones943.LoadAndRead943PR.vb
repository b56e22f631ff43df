Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports MySqlConnector
Partial Public Class Contribuciones943
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once the form is visible. FlagStart stays True so Generic_Enter does not select text
    ''' while the fields fill. The signer, contact and preparer fields are copied from the saved
    ''' company and system settings. The deposit figures are not loaded here: enabling Timer1 defers
    ''' LoadInformation until after this handler returns.
    ''' </summary>
    Private Sub Contribuciones943_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        UseForm = "Contribuciones943"
        FlagStart = True
        Call ClearScreen()
        ' The stored code picks one radio button (0 selects rbE3, 1 selects rbE1, 2 selects rbE2).
        ' Any other value leaves all three as ClearScreen and the designer left them.
        If Compdata.ssImpDatosEspSS = 0 Then rbE3.Checked = True
        If Compdata.ssImpDatosEspSS = 1 Then rbE1.Checked = True
        If Compdata.ssImpDatosEspSS = 2 Then rbE2.Checked = True
        If Compdata.ssImpPersCont = 0 Then rbF1.Checked = True
        If Compdata.ssImpPersCont = 1 Then rbF2.Checked = True
        If Compdata.ssImpPerDiscutir = 1 Then ck3.Checked = True
        tbPerCont.Text = Trim(SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(SysDatos.sPerPosi)
        mPerPin.Text = Trim(SysDatos.sPerPin)
        tbNumPtin.Text = DatosPrep.EspPTIN
        mTelPCont.Text = Trim(SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(SysDatos.sDuenoTel)
        tbNumPPin.Text = DatosPrep.EspPPrac & ""
        lbNumFed.Text = SSFormatP(SysDatos.sNumPatSS)

        ck6.Checked = (Compdata.ImpFecHoy = 1)
        ' The print-date box can only be edited while ck6 is checked. ub01_Click validates it only
        ' in that case.
        mFechaImp.Enabled = ck6.Checked
        mFechaImp.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        ck9.Checked = (Compdata.ImpIng = 1)

        mFechaImp.Text = ""        '// Borrar la información previa'
        Me.Text = SysDatos.sNombrePat
        Timer1.Enabled = True
        If SiWpd Then
            ub08.Visible = True
            ck7.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Centers Panel3 and Panel6 horizontally against the MDI parent's width, not the form's own
    ''' width.
    ''' </summary>
    Private Sub _Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        AutoScroll = False
        KeyPreview = True
        Panel3.Top = 100
        Panel3.Left = (MdiMain.Width - Panel3.Width) / 2
        Panel6.Top = 10
        Panel6.Left = (MdiMain.Width - Panel6.Width) / 2
        ub08.Visible = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        ' Disabled before loading so the tick fires only once per Shown.
        Timer1.Enabled = False
        LoadInformation()
    End Sub

    ''' <summary>
    ''' The order matters. GetAnoMasRecienteYAntiguo sets answer, FechaMasReciente and
    ''' FechaMasVieja. GetAnoMasReciente builds the year list from them. The selected year goes into
    ''' i9, which ReadF943PR uses as its query key. Any early exit leaves FlagStart True, so
    ''' Generic_Enter keeps skipping text selection.
    ''' </summary>
    Private Sub LoadInformation()
        GetAnoMasRecienteYAntiguo()
        If answer = 255 Then Exit Sub
        If FechaMasReciente = "" Then Exit Sub
        Call GetAnoMasReciente()
        If ComboBox1.SelectedIndex = -1 Then Exit Sub
        i9 = Me.ComboBox1.SelectedItem
        tv = True
        ev = False
        Preparar943PR()
        ReadF943PR()
        ' For 2026 and one specific employer name only, ATS943 runs after the saved row is read.
        ' The comparison trims the name and ignores case.
        If AnoInUse = "2026" Then
            If SysDatos.sNombrePat.Trim().Equals("ORQUIDEA AZUL INC", StringComparison.OrdinalIgnoreCase) Then
                ATS943()
            End If
        End If
        ' Recomputed after any extra step so the totals reflect the final editor values.
        BalanceOReintegro()
        tv = False
        un01.Focus()
        Me.Cursor = Cursors.Default
        ' Only from here on does entering an editor select its contents.
        FlagStart = False
    End Sub

    Private Sub GetAnoMasReciente()
        If answer = 255 Then Exit Sub
        If FechaMasReciente = "" Then Exit Sub
        valor1 = Mid(FechaMasReciente, 1, 4)
        valor2 = Mid(FechaMasVieja, 1, 4)
        Me.ComboBox1.Items.Clear()
        ' Lists years newest first, clamped to the 2024–2026 range. Example: newest 2025, oldest
        ' 2020 gives 2025 then 2024. If the newest is 2023, the loop runs from 2023 up to 2024
        ' with Step -1, adds nothing, and the method exits below.
        For cntr As Integer = System.Math.Min(2026, CInt(valor1)) To System.Math.Max(2024, CInt(valor2)) Step -1
            Me.ComboBox1.Items.Add(cntr)
        Next
        If Me.ComboBox1.Items.Count = 0 Then Exit Sub
        ' The last year used is reselected when it is in the list; otherwise the newest year is
        ' chosen.
        If Me.ComboBox1.Items.Contains(CInt(Val(AnoDefault))) Then
            Me.ComboBox1.SelectedItem = CInt(AnoDefault)
        Else
            Me.ComboBox1.SelectedIndex = 0
        End If
        ' AnoInUse comes from the combo text, so later comparisons against "2024", "2025" and
        ' "2026" are string comparisons.
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
    End Sub

    ''' <summary>
    ''' Loads the row for year i9 into the twenty-six deposit editors, then recomputes the totals.
    ''' A year with no saved row yet stops quietly; any exception is caught and a message is shown.
    ''' In both cases the editors keep whatever they held before, and ev stays False. FlagStart is
    ''' reset to False on both paths.
    ''' </summary>
    Private Sub ReadF943PR()
        Try
            sql = "SELECT * FROM F943PR WHERE p9Ano=@ano"
            Using cn As New MySqlConnection(ConnString)
            Dim cm As MySqlCommand = cn.CreateCommand
            cm.CommandText = sql
            ' The year is bound as a parameter, not concatenated into the SQL text.
            cm.Parameters.AddWithValue("@ano", CStr(i9))
            cn.Open()
            rd = cm.ExecuteReader
            lbFechaSom.Text = "No Sometida aún"
            If Not rd.Read() Then Exit Try
            b1 = Val(rd.Item("p9Esp"))
            ' A non-empty submission date means the return was already filed. In that case the
            ' confirmation number and the converted date replace the "not yet submitted" label.
            If rd.Item("pFecRad") <> "" Then
                lbNumConf.Text = rd.Item("pNumSbn")
                c = rd.Item("pFecRad")
                c = FechaInvertBackE(c)
                lbFechaSom.Text = c
                If b1 = "1" Then rbE2.Checked = True
            End If
            ' Keeps Generic_Enter from selecting text while the values are assigned.
            FlagStart = True
            un01.Value = rd.Item("p9Amt01")
            un02.Value = rd.Item("p9Amt02")
            un03.Value = rd.Item("p9Amt03")
            un04.Value = rd.Item("p9Amt04")
            un05.Value = rd.Item("p9Amt05")
            un06.Value = rd.Item("p9Amt06")
            un07.Value = rd.Item("p9Amt07")
            un08.Value = rd.Item("p9Amt08")
            un09.Value = rd.Item("p9Amt09")
            un10.Value = rd.Item("p9Amt10")
            un11.Value = rd.Item("p9Amt11")
            un12.Value = rd.Item("p9Amt12")
            un13.Value = rd.Item("p9Amt13")
            un14.Value = rd.Item("p9Amt14")
            un15.Value = rd.Item("p9Amt15")
            un16.Value = rd.Item("p9Amt16")
            un17.Value = rd.Item("p9Amt17")
            un18.Value = rd.Item("p9Amt18")
            un19.Value = rd.Item("p9Amt19")
            un20.Value = rd.Item("p9Amt20")
            un21.Value = rd.Item("p9Amt21")
            un22.Value = rd.Item("p9Amt22")
            un23.Value = rd.Item("p9Amt23")
            un24.Value = rd.Item("p9Amt24")
            un25.Value = rd.Item("p9Amt25")
            un26.Value = rd.Item("p9Amt26")
            rd.Close()
            cn.Close()
            End Using
            BalanceOReintegro()
            Me.Refresh()
            ev = True
        Catch
            RenvoDor.Show(
            "No se pudo leer la información de la planilla para el año seleccionado.",
            MsgBoxStyle.Exclamation, "Atención")
        End Try
        FlagStart = False
    End Sub

    ''' <summary>
    ''' Shows the missing-totals message and then disposes the form, closing it.
    ''' </summary>
    Private Sub ReconstruirMessage()
        MsgId = "ReconstruirFaltanTotales"
        ErrMsgDialog.ShowDialog()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' On entering an amount field, its whole content is selected so typing replaces the old value.
    ''' This is skipped while FlagStart is True during loading.
    ''' </summary>
    Private Sub Generic_Enter(sender As Object, e As System.EventArgs) Handles _
        un12.Enter, un06.Enter, un11.Enter, un05.Enter, un16.Enter,
        un10.Enter, un04.Enter, un15.Enter, un09.Enter, un03.Enter,
        un14.Enter, un08.Enter, un02.Enter, un13.Enter, un07.Enter,
        un01.Enter, un35.Enter, un40.Enter, un26.Enter, un25.Enter,
        un19.Enter, un22.Enter, un24.Enter, un18.Enter, un21.Enter,
        un23.Enter, un17.Enter, un20.Enter, UltraNumericEditor1.Enter
        If FlagStart Then Exit Sub
        If TypeOf sender Is UltraNumericEditor Then
            Dim numEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
            If numEditor IsNot Nothing Then numEditor.Editor.SelectAll()
        ElseIf TypeOf sender Is UltraCurrencyEditor Then
            Dim curEditor As UltraCurrencyEditor = CType(sender, UltraCurrencyEditor)
            If curEditor IsNot Nothing Then curEditor.Editor.SelectAll()
        End If
    End Sub

    Private Sub Return_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        un12.KeyDown, un06.KeyDown, un11.KeyDown, un05.KeyDown, un16.KeyDown,
        un10.KeyDown, un04.KeyDown, un15.KeyDown, un09.KeyDown, un03.KeyDown,
        un14.KeyDown, un08.KeyDown, un02.KeyDown, un13.KeyDown, un07.KeyDown,
        un01.KeyDown, un35.KeyDown, un40.KeyDown, un26.KeyDown, un25.KeyDown,
        un19.KeyDown, un22.KeyDown, un24.KeyDown, un18.KeyDown, un21.KeyDown,
        un23.KeyDown, un17.KeyDown, un20.KeyDown, UltraNumericEditor1.KeyDown
        ' The sender is used late-bound. Delete resets the field to zero and moves on. A field
        ' holding only a decimal point becomes zero. Return moves to the next control by sending
        ' Tab.
        If e.KeyCode = Keys.Delete Then
            sender.value = "0"
            SendKeys.Send("{TAB}")
        Else
            If Trim(sender.text) = "." Then sender.value = 0
            If e.KeyCode = Keys.Return Then SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FocusUn35(sender As Object, e As System.EventArgs)
        un35.Focus()
    End Sub

    ''' <summary>
    ''' Changing un35 affects only the tax side of the calculation. The totals are recomputed, but
    ''' SaveDeposit is not called.
    ''' </summary>
    Private Sub SumOther(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles un35.KeyUp, UltraNumericEditor1.KeyUp
        BalanceOReintegro()
    End Sub

    ''' <summary>
    ''' Every key release in a deposit field recomputes the totals and then calls SaveDeposit. The
    ''' save therefore follows each keystroke, not only the end of editing.
    ''' </summary>
    Private Sub SumDeposits(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        un01.KeyUp, un02.KeyUp, un03.KeyUp, un04.KeyUp, un05.KeyUp,
        un06.KeyUp, un07.KeyUp, un08.KeyUp, un09.KeyUp, un10.KeyUp,
        un11.KeyUp, un12.KeyUp, un13.KeyUp, un14.KeyUp, un15.KeyUp,
        un16.KeyUp, un17.KeyUp, un18.KeyUp, un19.KeyUp, un20.KeyUp,
        un21.KeyUp, un22.KeyUp, un23.KeyUp, un24.KeyUp, un25.KeyUp,
        un26.KeyUp, un40.KeyUp
        BalanceOReintegro()
        SaveDeposit()
    End Sub

    ''' <summary>
    ''' Derives the tax total (un36, copied to un65) and the deposit total (un37, copied to un53).
    ''' Comparing them yields either the balance due (un38) or the overpayment (un39); the other is
    ''' left at zero.
    ''' </summary>
    Private Sub BalanceOReintegro()
        'Cálculos del Renglón 34'
        If un34.Value >= 0 Then valcal = un34.Value + un35.Value
        If un34.Value < 0 Then valcal = un34.Value - un35.Value
        un36.Value = valcal
        un65.Value = valcal
        '// Balance (Renglón 37)
        Dim total As Decimal = 0D  '// total de contribuciones subtotales'

        ' Sums only the editors placed directly in Panel1 whose name is "un" followed by an
        ' integer from 1 to 26. Editors inside nested containers, and un35 or higher, are
        ' excluded.
        For Each ctrl As Control In Panel1.Controls
            If TypeOf ctrl Is UltraNumericEditor Then
                Dim un As UltraNumericEditor = CType(ctrl, UltraNumericEditor)

                '// Verificar si es "unXX" y del rango 1-26'
                Dim parteNumerica As Integer
                If un.Name.StartsWith("un") AndAlso Integer.TryParse(un.Name.Substring(2), parteNumerica) Then
                    If parteNumerica >= 1 AndAlso parteNumerica <= 26 Then
                        total += Convert.ToDecimal(un.Value)
                    End If
                End If
            End If
        Next

        un37.Value = System.Math.Round(total, 2)
        un53.Value = un37.Value

        un38.Value = 0
        un39.Value = 0
        valcal = 0D
        valCal1 = 0D
        ' Example: tax 1200 against deposits 1000 gives 200 in un38, and the apply/refund choice
        ' is disabled and cleared. Tax 900 against deposits 1000 gives 100 in un39. Equal totals
        ' leave both at zero but still enable the choice.
        If un65.Value > un37.Value Then
            valcal = System.Math.Round(un65.Value - un37.Value, 2)
            rbA1.Enabled = False
            rbA2.Enabled = False
            rbA1.Checked = False
            rbA2.Checked = False
        Else
            valCal1 = System.Math.Round(un37.Value - un65.Value, 2)
            rbA1.Enabled = True
            rbA2.Enabled = True
            ' The current apply/refund choice is kept; the print handler asks for one when none
            ' is selected.
        End If
        If valcal > 0 Then un38.Value = valcal
        If valCal1 > 0 Then un39.Value = valCal1
    End Sub

    ''' <summary>
    ''' Zeros every numeric editor directly in Panel1, including the computed totals, before the
    ''' saved figures are read.
    ''' </summary>
    Private Sub ClearScreen()
        For Each ctrl As Control In Panel1.Controls
            If TypeOf ctrl Is UltraNumericEditor Then CType(ctrl, UltraNumericEditor).Value = 0
        Next
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows its message and stops. The order is: year
    ''' in 2024–2026, signer name and title for the chosen signer, a preparer PTIN when rbE2 is
    ''' selected, an apply/refund choice when there is an overpayment, and eight digits in the print
    ''' date when ck6 is set. Only after all pass is the year's print routine called.
    ''' </summary>
    Friend Sub ub01_Click(sender As System.Object, e As System.EventArgs) Handles ub01.Click
        '//' Chequear si hay error antes de continuar'
        If CInt(AnoInUse) < 2024 OrElse CInt(AnoInUse) > 2026 Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        MsgId = "PlanSSInfoFirma"
        If rbF1.Checked Then
            ' In VB a blank string compares equal to Nothing, so this catches empty or
            ' whitespace-only fields.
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
            If IsDBNull(DatosPrep.EspPTIN) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            Else
                If Trim(DatosPrep.EspPTIN) = "" Then
                    ErrMsgDialog.ShowDialog()
                    Exit Sub
                End If
            End If
        End If
        If un39.Value > 0 And rbA1.Checked = False And rbA2.Checked = False Then
            MsgId = "EscojaAplORem"
            Call ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Set again so the length check below sees digits only, without the mask's separators or
        ' prompt characters.
        mFechaImp.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals

        If ck6.Checked Then
            Dim fi As String = mFechaImp.Text.Trim()
            If fi.Length <> 8 OrElse Not fi.All(AddressOf Char.IsDigit) Then
                RenvoDor.Show(
            "En la fecha de Impresión de la Planilla debe ingresar una fecha válida.",
            MsgBoxStyle.Exclamation, "Atención")
                mFechaImp.Focus()
                Exit Sub
            End If
        End If

        ' Only 2026 has two layouts; ck9 selects the English one over the Spanish one.
        If AnoInUse = "2026" Then
            If ck9.Checked Then
                Print943PR2026_EN(Me)
            Else
                Print943PR2026_SP(Me)
            End If
        End If
        If AnoInUse = "2025" Then Print943PR2025(Me)
        If AnoInUse = "2024" Then Print943PR2024(Me)
    End Sub

    Private Sub ub02_Click(sender As System.Object, e As System.EventArgs) Handles ub02.Click
        ' The payment voucher is printed only when un40 is nonzero.
        If un40.Value = 0 Then Exit Sub
        Call Print943CuponV(Me)
    End Sub
End Class
