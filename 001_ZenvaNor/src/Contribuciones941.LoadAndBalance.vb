Partial Public Class Contribuciones941
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the year combo from the most recent year on file down to the older of the oldest year
    ''' and 2021, then picks which year to show. For example, with a most recent date in 2024 and an
    ''' oldest in 2019, the list is 2024, 2023, 2022, 2021. If the most recent year is before 2021,
    ''' the Step -1 loop adds nothing.
    ''' </summary>
    Private Sub LoadInformation()


        Dim AnoInUse = Variables.AnoInUse
        NomProcess.GetAnoMasRecienteYAntiguo()
        ' An answer of 255 from GetAnoMasRecienteYAntiguo ends the load before the combo or the
        ' years are touched.
        If Variables.answer = 255 Then
            Exit Sub
        End If

        ' The year is the first four characters of the date string, so these date fields are
        ' expected to start with a four-digit year.
        Variables.AnoInUse = Mid(Variables.FechaMasReciente, 1, 4)
        Variables.valor1 = Mid(Variables.FechaMasReciente, 1, 4)
        Variables.valor2 = Mid(Variables.FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()
        For i As Integer = CInt(Variables.AnoInUse) To Math.Max(CInt(Variables.valor2), 2021) Step -1
            ComboBox1.Items.Add(i)
        Next

        ' flg941 = 101 is a one-shot request to return to the year in use before this load. It is
        ' reset to 0 at once, so only this load honours it. The jump to FF skips the AnoDefault
        ' choice, but only when that year is 2021 or later and present in the list.
        If Variables.flg941 = 101 Then
            Variables.flg941 = 0
            If Val(AnoInUse) >= 2021 AndAlso ComboBox1.Items.Contains(CInt(AnoInUse)) Then
                Variables.AnoInUse = AnoInUse
                ComboBox1.Text = Variables.AnoInUse
                GoTo FF
            End If
        End If
        ' Otherwise the stored default year is used if it is 2021 or later and listed. Failing
        ' that, the first item, the most recent year, becomes both the shown year and the new
        ' default.
        If Variables.AnoDefault <> "" AndAlso Val(Variables.AnoDefault) >= 2021 AndAlso ComboBox1.Items.Contains(CInt(Variables.AnoDefault)) Then
            ComboBox1.Text = Variables.AnoDefault
            Variables.AnoInUse = Variables.AnoDefault
        Else
            ComboBox1.SelectedIndex = 0
            Variables.AnoDefault = ComboBox1.Text
            Variables.AnoInUse = ComboBox1.Text
        End If
FF:
        ' Sets the shared print font from the company font name and pitch, whichever branch chose
        ' the year.
        PrintForms.FontDef = New Font(FilesDef.Compdata.CkFuentes, CSng(FilesDef.Compdata.CkPitchs))

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Takes every radio button and check box out of the tab order, so the Tab key moves only
    ''' through the entry fields and text boxes.
    ''' </summary>
    Private Sub ResetTabStop()
        rbT1.TabStop = False
        rbT2.TabStop = False
        rbT3.TabStop = False
        rbT4.TabStop = False
        ck0.TabStop = False
        ck1.TabStop = False
        ck2.TabStop = False
        ck3.TabStop = False
        ck4.TabStop = False
        ck5.TabStop = False
        ck7.TabStop = False
        ck8.TabStop = False
        rbA1.TabStop = False
        rbA2.TabStop = False
        rbD1.TabStop = False
        rbD2.TabStop = False
        rbD3.TabStop = False
        rbF1.TabStop = False
        rbF2.TabStop = False
        rbPd1.TabStop = False
        rbPd2.TabStop = False
        rbE1.TabStop = False
        rbE2.TabStop = False
        rbE3.TabStop = False

        rb1.TabStop = False
        rb2.TabStop = False

    End Sub

    ''' <summary>
    ''' Puts the message key in Variables.MsgId, shows ErrMsgDialog modally, and disposes this form
    ''' only after the dialog closes.
    ''' </summary>
    Private Sub ReconstruirMessage()
        Variables.MsgId = "ReconstruirFaltanTotales"
        ErrMsgDialog.ShowDialog()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Selects the whole contents when one of the listed editors gains focus, so typing replaces
    ''' the old amount instead of appending to it. Nothing happens while Variables.FlagStart is
    ''' True. Senders that are neither numeric nor currency editors are ignored.
    ''' </summary>
    Private Sub Generic_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        un01.Enter, un02.Enter, un03.Enter, un04.Enter, un05.Enter, un06.Enter, un07.Enter, un08.Enter,
    un09.Enter, un10.Enter, un41.Enter, un16.Enter, un11.Enter, un12.Enter, un13.Enter, un14.Enter, un15.Enter,
          un74.Enter, un19.Enter, un20.Enter, un21.Enter, un22.Enter, un23.Enter, un28.Enter, un29.Enter, un30.Enter, un37.Enter, un38.Enter


        If Variables.FlagStart Then Exit Sub

        If TypeOf (sender) Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
            Dim txtProd As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
            If Not txtProd Is Nothing Then
                txtProd.Editor.SelectAll()
            End If
        ElseIf TypeOf (sender) Is Infragistics.Win.UltraWinEditors.UltraCurrencyEditor Then
            Dim txtProd As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor = sender
            If Not txtProd Is Nothing Then
                txtProd.Editor.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every key release in a deposit, amount or bank-account field marks the screen as edited and
    ''' runs the full recalculation. The bank route and account boxes are included, so editing them
    ''' also reaches saveAmounts.
    ''' </summary>
    Private Sub SumDeposits(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        un01.KeyUp, un02.KeyUp, un03.KeyUp, un04.KeyUp, un05.KeyUp, un06.KeyUp, un07.KeyUp, un08.KeyUp,
    un09.KeyUp, un10.KeyUp, un41.KeyUp, un16.KeyUp, un11.KeyUp, un12.KeyUp, un13.KeyUp, un14.KeyUp, un15.KeyUp,
    un19.KeyUp, un20.KeyUp, un21.KeyUp, un22.KeyUp, un23.KeyUp, un37.KeyUp, un38.KeyUp, tbRutaRem.KeyUp, tbCtaRem.KeyUp

        tv = False

        BalanceOReintegro()
    End Sub

    ''' <summary>
    ''' Recomputes the return from the line amounts. un75 is the month total, un73 plus un74 gives
    ''' un27, adding un28 to un30 gives un31, and un31 minus un49 gives un79. It then reconciles
    ''' small rounding gaps between un79 and un75, sums the deposits, splits the difference into
    ''' balance due or overpayment, sets the deposit-schedule radio, and ends by calling
    ''' saveAmounts.
    ''' </summary>
    Private Sub BalanceOReintegro()
        'Balance/ Reintegro
        Variables.valcal = un32.Value + un33.Value + un34.Value
        un75.Value = Variables.valcal

        un73.Value = un24.Value + un25.Value + un26.Value + un39.Value
        un27.Value = un73.Value + un74.Value
        Variables.valcal = un27.Value + un28.Value + un29.Value + un30.Value
        un31.Value = Variables.valcal

        Variables.valcal = un31.Value - un49.Value
        un79.Value = Variables.valcal

        Dim diff As Decimal
        ' The gap is taken to two decimals, away from zero, so a sub-cent remainder from the sums
        ' does not count as a difference.
        diff = Math.Round(Decimal.Subtract(CDec(un79.Value), CDec(un75.Value)), 2, MidpointRounding.AwayFromZero)
        ' Only gaps of one to five cents are absorbed. For example, un79 = 1000.03 against months
        ' of 333.33 each (999.99) gives diff 0.04. Larger gaps are left visible.
        If diff <> 0 AndAlso Math.Abs(diff) <= 0.05D Then
            ' The gap goes to the last month with a positive amount, checked in the order un34,
            ' un33, un32. In the example, un34 becomes 333.37 and un75 becomes 1000.03. If no
            ' month is positive, nothing is adjusted and un75 is recomputed unchanged.
            If CType(un34.Value, Decimal) > 0 Then
                un34.Value = Math.Round(Decimal.Add(CDec(un34.Value), diff), 2, MidpointRounding.AwayFromZero)
            ElseIf CType(un33.Value, Decimal) > 0 Then
                un33.Value = Math.Round(Decimal.Add(CDec(un33.Value), diff), 2, MidpointRounding.AwayFromZero)
            ElseIf CType(un32.Value, Decimal) > 0 Then
                un32.Value = Math.Round(Decimal.Add(CDec(un32.Value), diff), 2, MidpointRounding.AwayFromZero)
            End If
            un75.Value = Math.Round(Decimal.Add(Decimal.Add(CDec(un32.Value), CDec(un33.Value)), CDec(un34.Value)), 2, MidpointRounding.AwayFromZero)
        End If

        ' Deposits are the sixteen editors un01 through un16. Their sum becomes un17 and then
        ' un72, the figure compared with un79.
        Variables.valcal = un01.Value + un02.Value + un03.Value + un04.Value + un05.Value + un06.Value + un07.Value +
    un08.Value + un09.Value + un10.Value + un11.Value + un12.Value + un13.Value + un14.Value + un15.Value + un16.Value
        un17.Value = Variables.valcal

        un72.Value = un17.Value

        ' Both result pairs are zeroed first, so after this method at most one of balance due
        ' (un52/un35) or overpayment (un53/un36) is non-zero.
        un52.Value = 0
        un53.Value = 0
        un35.Value = 0
        un36.Value = 0

        ' When un79 is zero, both results stay zero even if deposits were entered.
        If un79.Value <> 0 Then
            ' For example, un79 = 1200 with deposits of 1000 gives un52 = un35 = 200. With
            ' deposits of 1500, the else branch gives un53 = un36 = 300, made positive by the
            ' multiplication by -1.
            If un79.Value >= un72.Value Then
                Variables.valcal = un79.Value - un72.Value
                un52.Value = Variables.valcal
                un35.Value = un52.Value
            Else
                Variables.valcal = un79.Value - un72.Value
                un53.Value = Variables.valcal * (-1)
                un36.Value = un53.Value
            End If
        End If

        ' The check uses un75 after any rounding adjustment. A month total of 2500 or less always
        ' forces rbD3 and rC = 3.
        If un75.Value <= 2500 Then
            rbD3.Checked = True
            rC = 3
        Else
            ' Above 2500, a user's choice of rbD2 is kept and rC is left as it was. Otherwise rbD1
            ' is forced and rC becomes 1.
            If Not rbD2.Checked Then
                rbD1.Checked = True
                rC = 1
            End If
        End If
        ' saveAmounts runs at the end of every recalculation, which means once per key release in
        ' any field wired to SumDeposits.
        saveAmounts()
    End Sub

    ''' <summary>
    ''' Loads the saved row for the chosen quarter into the editors and shows its filing status. The
    ''' key is the quarter digit followed by the year, so quarter 3 of 2023 gives "32023". If no
    ''' quarter radio is checked, Variables.i9 keeps whatever value it already had.
    ''' </summary>
    Private Sub getAmounts()
        If rbT1.Checked Then
            Variables.i9 = "1" & Variables.AnoInUse
        End If
        If rbT2.Checked Then
            Variables.i9 = "2" & Variables.AnoInUse
        End If
        If rbT3.Checked Then
            Variables.i9 = "3" & Variables.AnoInUse
        End If
        If rbT4.Checked Then
            Variables.i9 = "4" & Variables.AnoInUse
        End If

        ' Any exception, whether from opening the connection or from reading a column, ends the
        ' load and its message is shown to the user. Fields already filled keep their new values,
        ' and the rest keep the old ones.
        Try
            ' The key is sent as a parameter, and only the first matching row is read.
            Database.sql = "SELECT * FROM F941PR WHERE p9TrmAno=@p9TrmAno"
            Using connection As New MySqlConnector.MySqlConnection(ConnString)
                connection.Open()


                Using command As New MySqlConnector.MySqlCommand(Database.sql, connection)
                    command.Parameters.AddWithValue("@p9TrmAno", CStr(Variables.i9))
                    Using thisReader As MySqlConnector.MySqlDataReader = command.ExecuteReader
                        ' When no row matches, every field keeps its current value, and ec and tv
                        ' are not changed.
                        If thisReader.Read Then

                            ' p9Esp is kept in Variables.b1 and decides below whether rbE2 is
                            ' checked for a filed quarter.
                            Variables.b1 = If(IsDBNull(thisReader("p9Esp")), "", thisReader("p9Esp").ToString())
                            ' The amount and deposit columns are assigned without DBNull checks,
                            ' unlike the text columns, which map DBNull to an empty string.
                            un43.Value = thisReader("p9Amt01")
                            un44.Value = thisReader("p9Amt02")
                            un28.Value = thisReader("p9Amt03")
                            un29.Value = thisReader("p9Amt04")
                            un30.Value = thisReader("p9Amt05")


                            un49.Value = thisReader("p9Amt06")
                            un50.Value = thisReader("p9Amt07")
                            un51.Value = thisReader("p9Amt08")
                            un54.Value = thisReader("p9Amt09")
                            un60.Value = thisReader("p9Amt10")
                            un61.Value = thisReader("p9Amt11")
                            un63.Value = thisReader("p9Amt12")
                            un65.Value = thisReader("p9Amt13")
                            un66.Value = thisReader("p9Amt14")
                            un67.Value = thisReader("p9Amt15")
                            un68.Value = thisReader("p9Amt16")
                            un69.Value = thisReader("p9Amt17")
                            un70.Value = thisReader("p9Amt18")
                            un71.Value = thisReader("p9Amt19")

                            un74.Value = thisReader("p9Amt20")

                            un01.Value = thisReader("p9Dep01")
                            un02.Value = thisReader("p9Dep02")
                            un03.Value = thisReader("p9Dep03")
                            un04.Value = thisReader("p9Dep04")
                            un05.Value = thisReader("p9Dep05")
                            un06.Value = thisReader("p9Dep06")
                            un07.Value = thisReader("p9Dep07")
                            un08.Value = thisReader("p9Dep08")
                            un09.Value = thisReader("p9Dep09")
                            un10.Value = thisReader("p9Dep10")
                            un11.Value = thisReader("p9Dep11")
                            un12.Value = thisReader("p9Dep12")
                            un13.Value = thisReader("p9Dep13")
                            un14.Value = thisReader("p9Dep14")
                            un15.Value = thisReader("p9Dep15")
                            un16.Value = thisReader("p9Dep16")

                            ' A p9Reem of 1 checks rbA1 and 2 checks rbA2. Null or any other value
                            ' leaves both radios as they were.
                            If Not IsDBNull(thisReader("p9Reem")) Then
                                If thisReader("p9Reem") = 1 Then
                                    rbA1.Checked = True
                                End If
                            End If

                            If Not IsDBNull(thisReader("p9Reem")) Then
                                If thisReader("p9Reem") = 2 Then
                                    rbA2.Checked = True
                                End If
                            End If

                            tbRutaRem.Text = If(IsDBNull(thisReader("pRutRem")), "", thisReader("pRutRem").ToString())

                            tbCtaRem.Text = If(IsDBNull(thisReader("pCtaRem")), "", thisReader("pCtaRem").ToString())

                            ' A pTipCta of 1 checks rbR01 and 2 checks rbR02. Null or other values
                            ' leave both untouched.
                            If Not IsDBNull(thisReader("pTipCta")) Then
                                If thisReader("pTipCta") = 1 Then
                                    rbR01.Checked = True
                                End If
                            End If

                            If Not IsDBNull(thisReader("pTipCta")) Then
                                If thisReader("pTipCta") = 2 Then
                                    rbR02.Checked = True
                                End If
                            End If

                            ' The filing display is reset to the not-submitted state before
                            ' pFecRad is examined, so a quarter that was never filed does not keep
                            ' the previous quarter's number, confirmation or date.
                            lbNumSom.Text = "No Sometida aún"
                            lbNumSomN.Text = ""
                            Label158.Text = ""
                            lbSometida.Visible = False
                            EFile.sbn = ""
                            EFile.ConfirmNum = ""

                            FechaRad = ""

                            Dim fecRadTexto As String = If(IsDBNull(thisReader("pFecRad")), "", thisReader("pFecRad").ToString())
                            ' Only a non-empty pFecRad counts as filed. Only then are the
                            ' submission number, confirmation number and converted date shown, and
                            ' lbSometida made visible.
                            If fecRadTexto <> "" Then

                                EFile.sbn = If(IsDBNull(thisReader("pNumSub")), "", thisReader("pNumSub").ToString())

                                EFile.ConfirmNum = If(IsDBNull(thisReader("pNumConf")), "", thisReader("pNumConf").ToString())

                                FechaRad = AimFunctions.FechaInvertBackE(fecRadTexto)

                                lbNumSom.Text = EFile.sbn
                                lbNumSomN.Text = FechaRad
                                Label158.Text = EFile.ConfirmNum
                                lbSometida.Visible = True
                                ' For a filed quarter whose p9Esp is "1", rbE2 is checked.
                                ' Otherwise the E radios are left as they were.
                                If Variables.b1 = "1" Then rbE2.Checked = True
                            End If

                            ' Both flags are set only after a row was found and read without an
                            ' exception.
                            ec = True
                            tv = True
                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")

        End Try


    End Sub

End Class
