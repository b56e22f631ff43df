Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Partial Public Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    Private PantallaCargada As Boolean = False

    ''' <summary>
    ''' Runs on every activation, but rebuilds the whole screen from the stored settings only on
    ''' the first one; a later one only takes the shown year back into the shared AnoInUse, which
    ''' other screens change. FlagStart stays True until the end so that handlers which check
    ''' it (Generic_Enter, ComboBox3_DropDownClosed) ignore the changes made here. The last step
    ''' enables Timer1 so that year loading happens later, in LoadInformation.
    ''' </summary>
    Private Sub _Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'puedo usar el siguente timer para pintar la pantalla, despues de desplegarla.
        UseForm = "ContribucionesITx"
        If PantallaCargada Then
            If ComboBox1.Text <> "" Then AnoInUse = ComboBox1.Text
            Exit Sub
        End If
        PantallaCargada = True
        FlagStart = True
        ' Every numeric editor is zeroed on the first activation only, so amounts typed before
        ' switching away from the form are kept when it is activated again.
        ClearScreen()
        ' Each option group is restored from the same numbers its Click handler below writes back,
        ' so rbE3 means 0, rbE1 means 1 and rbE2 means 2. A stored value outside the listed cases
        ' leaves that group as it already was.
        If Compdata.ssImpDatosEspSS = 0 Then rbE3.Checked = True
        If Compdata.ssImpDatosEspSS = 1 Then rbE1.Checked = True
        If Compdata.ssImpDatosEspSS = 2 Then rbE2.Checked = True

        If Compdata.ssImpPersCont = 0 Then rbF1.Checked = True
        If Compdata.ssImpPersCont = 1 Then rbF2.Checked = True
        ' Only a stored 1 checks ck3; a 0 does not uncheck it here.
        If Compdata.ssImpPerDiscutir = 1 Then ck3.Checked = True
        If Compdata.ssMensOBiSemanal = 0 Then rbD1.Checked = True
        If Compdata.ssMensOBiSemanal = 1 Then rbD2.Checked = True
        If Compdata.ssMensOBiSemanal = 2 Then rbD3.Checked = True
        If Compdata.itAgencia = 0 Then rbA1.Checked = True
        If Compdata.itAgencia = 1 Then rbA2.Checked = True
        If Compdata.itAgencia = 2 Then rbA3.Checked = True
        If Compdata.itAgencia = 3 Then rbA4.Checked = True
        If Compdata.itTipoIns = 0 Then rbS1.Checked = True
        If Compdata.itTipoIns = 1 Then rbS2.Checked = True
        If Compdata.itTipoIns = 2 Then rbS3.Checked = True
        If Compdata.itTipoIns = 3 Then rbS4.Checked = True


        ' The fill routine picked by sCodInd loads ComboBox3 with its class list, and then both
        ' combos get their index. If either index is out of range, the exception is swallowed and
        ' the selection is left partly set.
        Try
            ComboBox3.Items.Clear()
            ' For example, sCodInd 5 calls FillLine42 and then selects index 5 of ComboBox2. The
            ' item order in ComboBox2 must therefore match the order of this If chain.
            b = SysDatos.sCodInd
            If b = 0 Then FillLine11()
            If b = 1 Then FillLine21()
            If b = 2 Then FillLine22()
            If b = 3 Then FillLine23()
            If b = 4 Then FillLine31()
            If b = 5 Then FillLine42()
            If b = 6 Then FillLine44()
            If b = 7 Then FillLine48()
            If b = 8 Then FillLine51()
            If b = 9 Then FillLine52()
            If b = 10 Then FillLine53()
            If b = 11 Then FillLine54()
            If b = 12 Then FillLine55()
            If b = 13 Then FillLine56()
            If b = 14 Then FillLine61()
            If b = 15 Then FillLine62()
            If b = 16 Then FillLine71()
            If b = 17 Then FillLine72()
            If b = 18 Then FillLine81()

            ComboBox2.SelectedIndex = b
            ' sCodCla is an index into the list that was just filled, so it only has a meaning
            ' relative to the chosen industry code.
            b = SysDatos.sCodCla
            ComboBox3.SelectedIndex = b

        Catch

        End Try
        tbPerCont.Text = Trim(SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(SysDatos.sPerPosi)
        mPerPin.Text = Trim(SysDatos.sPerPin)
        ' The PTIN and the email are shown as stored, without Trim, unlike the other text fields.
        tbNumPtin.Text = DatosPrep.EspPTIN
        mTelPCont.Text = Trim(SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(SysDatos.sDuenoTel)
        tbEmail.Text = SysDatos.sEmail
        lbNumFed.Text = SSFormatP(SysDatos.sNumPatSS)
        Me.Text = SysDatos.sNombrePat
        ' Timer1_Tick turns the timer off before calling LoadInformation, so the first activation
        ' leads to exactly one load.
        Timer1.Enabled = True
        ' FlagStart is cleared only after all restoring is done, so only user actions from here on
        ' reach the guarded handlers.
        FlagStart = False
    End Sub
    ''' <summary>
    ''' Runs once, before the first activation. KeyPreview lets the form see key events before the
    ''' focused control does.
    ''' </summary>
    Private Sub _Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.Location = New Point(4, 51)
        Me.KeyPreview = True
        FlagStart = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes it a one-shot timer.
        Timer1.Enabled = False
        LoadInformation()
    End Sub


    ''' <summary>
    ''' Fills the year list and sets AnoInUse, and then may offer reconciliation maintenance. The
    ''' day check runs only while YMos is 0. Because YMos is set to -1 afterwards, the prompt
    ''' appears at most once until something else resets YMos to 0.
    ''' </summary>
    Private Sub LoadInformation()
        'obten el rango de anos en las planillas.
        GetAnoMasReciente()
        ' An answer of 255 left by the year lookup stops here. That skips the reconciliation check
        ' and the cursor reset.
        If answer = 255 Then Exit Sub

        'cyclo de reconc
        If YMos = 0 Then

            ' Fech1 is today in MM/dd/yyyy form, and Fech2 is the stored date of the last
            ' reconciliation. FechaDiff is only called when Fech2 is not empty.
            Fech1 = Format(Today, "MM/dd/yyyy")
            Fech2 = Compdata.FechaUltRecons

            If Fech2 <> "" Then
                b1 = CStr(FechaDiff("d", Fech2, Fech1))
            End If

            ' With no stored date the prompt always appears. Otherwise it appears only at 11 or
            ' more days: a FechaDiff result of 10 shows nothing, while 11 shows the CorrerRecons
            ' dialog. When Fech2 is empty, OrElse skips reading b1, which may hold an old value.
            If Fech2 = "" OrElse Val(b1) >= 11 Then
                MsgId = "CorrerRecons"
                ErrMsgDialog.ShowDialog()
                ' Only an answer of 0 from the dialog opens Mantenimiento. YMos is 1 while that
                ' dialog is open.
                If answer = 0 Then
                    YMos = 1
                    Mantenimiento.ShowDialog()
                End If
            End If
            ' YMos is set to -1 whether or not the user accepted, so a declined prompt is not
            ' repeated on the next activation.
            YMos = -1
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills ComboBox1 with every year from the most recent down to the oldest found in the payroll
    ''' data, and picks the year in use. It stops early when the lookup answers 255 or finds no
    ''' recent date.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        GetAnoMasRecienteYAntiguo()
        If answer = 255 Then Exit Sub
        If FechaMasReciente = "" Then Exit Sub
        ' Mid takes the first four characters, so both dates must begin with a four-digit year.
        valor1 = Mid(FechaMasReciente, 1, 4) 'ano mas reciente
        valor2 = Mid(FechaMasVieja, 1, 4)    'ano mas viejo
        'Carga anos en el comboANo
        AnoInUse = valor1
        ComboBox1.Items.Clear()
        ' The loop counts down, so index 0 is the newest year. For example, a newest year Y and an
        ' oldest year Y-2 give the items Y, Y-1 and Y-2.
        For itx As Integer = valor1 To valor2 Step -1
            ComboBox1.Items.Add(itx.ToString)
        Next

        ' AnoDefault survives across activations. It is reused if that year is still listed;
        ' otherwise it is reset to the newest year. In every branch, AnoInUse ends up equal to the
        ' year shown in the combo.
        If AnoDefault <> "" Then
            If ComboBox1.Items.Contains(AnoDefault) = True Then
                ComboBox1.Text = AnoDefault
                AnoInUse = AnoDefault
            Else
                ComboBox1.SelectedIndex = 0
                AnoDefault = ComboBox1.Text
                AnoInUse = AnoDefault
            End If
        Else
            ComboBox1.SelectedIndex = 0
            AnoDefault = ComboBox1.Text
            AnoInUse = AnoDefault
        End If

    End Sub

    ''' <summary>
    ''' Saves the industry and class indexes, both in memory and in SysData, when the class
    ''' drop-down closes. It does nothing during start-up or when either combo has no selection.
    ''' Changing ComboBox2 alone does not save anything.
    ''' </summary>
    Private Sub ComboBox3_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.DropDownClosed
        If FlagStart = True Then Exit Sub
        If ComboBox2.SelectedIndex < 0 Then Exit Sub
        If ComboBox3.SelectedIndex < 0 Then Exit Sub

        b = CStr(ComboBox2.SelectedIndex)
        ib = CStr(ComboBox3.SelectedIndex)
        SysDatos.sCodInd = b
        SysDatos.sCodCla = ib
        ' The UPDATE has no WHERE clause, so every row of SysData gets these codes.
        sql = "UPDATE SysData SET CodigoInd='" & b & "', CodigoCla='" & ib & "'"
        ExecuteSQLCmd(sql)

    End Sub
    ''' <summary>
    ''' When any amount editor gains focus, all of its text is selected, so typing replaces the old
    ''' value instead of adding to it. This is skipped while the screen is being restored.
    ''' </summary>
    Private Sub Generic_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        un03.Enter, un01.Enter, un02.Enter, un04.Enter, un05.Enter, un06.Enter, un07.Enter, un08.Enter, un09.Enter, un10.Enter, un11.Enter, un43.Enter, un12.Enter, _
        un1M01.Enter, un1M02.Enter, un1M03.Enter, un1M04.Enter, un1M05.Enter, un1M06.Enter, un1M07.Enter, un1M08.Enter, un1M09.Enter, un1M10.Enter, un1M11.Enter, un1M12.Enter, un1M13.Enter, un1M14.Enter, un1M15.Enter, un1M16.Enter, un1M17.Enter, un1M18.Enter, un1M19.Enter, un1M20.Enter, un1M21.Enter, un1M22.Enter, un1M23.Enter, un1M24.Enter, un1M25.Enter, un1M26.Enter, un1M27.Enter, un1M28.Enter, un1M29.Enter, un1M30.Enter, un1M31.Enter, _
        un2M01.Enter, un2M02.Enter, un2M03.Enter, un2M04.Enter, un2M05.Enter, un2M06.Enter, un2M07.Enter, un2M08.Enter, un2M09.Enter, un2M10.Enter, un2M11.Enter, un2M12.Enter, un2M13.Enter, un2M14.Enter, un2M15.Enter, un2M16.Enter, un2M17.Enter, un2M18.Enter, un2M19.Enter, un2M20.Enter, un2M21.Enter, un2M22.Enter, un2M23.Enter, un2M24.Enter, un2M25.Enter, un2M26.Enter, un2M27.Enter, un2M28.Enter, un2M29.Enter, un2M30.Enter, un2M31.Enter, _
        un3M01.Enter, un3M02.Enter, un3M03.Enter, un3M04.Enter, un3M05.Enter, un3M06.Enter, un3M07.Enter, un3M08.Enter, un3M09.Enter, un3M10.Enter, un3M11.Enter, un3M12.Enter, un3M13.Enter, un3M14.Enter, un3M15.Enter, un3M16.Enter, un3M17.Enter, un3M18.Enter, un3M19.Enter, un3M20.Enter, un3M21.Enter, un3M22.Enter, un3M23.Enter, un3M24.Enter, un3M25.Enter, un3M26.Enter, un3M27.Enter, un3M28.Enter, un3M29.Enter, un3M30.Enter, un3M31.Enter
        If FlagStart = True Then Exit Sub
        ' Select Case True runs the first Case whose type test holds, so each editor type casts
        ' sender to its own class before calling SelectAll.
        Select Case True
            Case TypeOf (sender) Is UltraNumericEditor
                Dim s1 As UltraNumericEditor
                s1 = sender
                If s1 IsNot Nothing Then s1.Editor.SelectAll()
            Case TypeOf (sender) Is UltraCurrencyEditor
                Dim s1 As UltraCurrencyEditor
                s1 = sender
                If s1 IsNot Nothing Then s1.Editor.SelectAll()
        End Select
    End Sub
    ''' <summary>
    ''' Makes Delete and Return move to the next field the way Tab does; Delete also resets the
    ''' field to 0. sender is used late-bound through .value and .text.
    ''' </summary>
    Private Sub Return_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles un12.KeyDown, _
                                                                                     un11.KeyDown, un10.KeyDown, _
                                                                                     un09.KeyDown, un08.KeyDown, _
                                                                                     un07.KeyDown, un06.KeyDown, _
                                                                                     un05.KeyDown, un04.KeyDown, _
                                                                                     un03.KeyDown, un02.KeyDown, un43.KeyDown, _
                                                                                     un01.KeyDown, _
                                                                                      un1M01.KeyDown, un1M02.KeyDown, un1M03.KeyDown, un1M04.KeyDown, un1M05.KeyDown, un1M06.KeyDown, un1M07.KeyDown, un1M08.KeyDown, _
                                                                                                             un1M09.KeyDown, un1M10.KeyDown, un1M11.KeyDown, un1M12.KeyDown, un1M13.KeyDown, un1M14.KeyDown, _
                                                                       un1M15.KeyDown, un1M16.KeyDown, un1M17.KeyDown, un1M18.KeyDown, un1M19.KeyDown, un1M20.KeyDown, un1M21.KeyDown, un1M22.KeyDown, _
                                                                                un1M23.KeyDown, un1M24.KeyDown, un1M25.KeyDown, un1M26.KeyDown, un1M27.KeyDown, un1M28.KeyDown, un1M29.KeyDown, un1M30.KeyDown, un1M31.KeyDown, _
                                          un2M01.KeyDown, un2M02.KeyDown, un2M03.KeyDown, un2M04.KeyDown, un2M05.KeyDown, un2M06.KeyDown, un2M07.KeyDown, un2M08.KeyDown, _
                                                    un2M09.KeyDown, un2M10.KeyDown, un2M11.KeyDown, un2M12.KeyDown, un2M13.KeyDown, un2M14.KeyDown, _
                      un2M15.KeyDown, un2M16.KeyDown, un2M17.KeyDown, un2M18.KeyDown, un2M19.KeyDown, un2M20.KeyDown, un2M21.KeyDown, un2M22.KeyDown, _
                                              un2M23.KeyDown, un2M24.KeyDown, un2M25.KeyDown, un2M26.KeyDown, un2M27.KeyDown, un2M28.KeyDown, un2M29.KeyDown, un2M30.KeyDown, un2M31.KeyDown, _
                      un3M01.KeyDown, un3M02.KeyDown, un3M03.KeyDown, un3M04.KeyDown, un3M05.KeyDown, un3M06.KeyDown, un3M07.KeyDown, un3M08.KeyDown, _
                       un3M09.KeyDown, un3M10.KeyDown, un3M11.KeyDown, un3M12.KeyDown, un3M13.KeyDown, un3M14.KeyDown, _
                         un3M15.KeyDown, un3M16.KeyDown, un3M17.KeyDown, un3M18.KeyDown, un3M19.KeyDown, un3M20.KeyDown, un3M21.KeyDown, un3M22.KeyDown, _
                         un3M23.KeyDown, un3M24.KeyDown, un3M25.KeyDown, un3M26.KeyDown, un3M27.KeyDown, un3M28.KeyDown, un3M29.KeyDown, un3M30.KeyDown, un3M31.KeyDown

        If e.KeyCode = Keys.Delete Then
            ' Delete writes 0 and moves on right away, so the "." check below is not reached for
            ' that key.
            sender.value = "0"
            SendKeys.Send("{TAB}")
            Exit Sub
        End If

        ' parar el punto y coma
        If Trim(sender.text) = "." Then sender.value = 0

        ' Return is turned into a Tab through SendKeys, which moves focus in tab order.
        If e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
    End Sub


    Private Sub un01_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SumMonths()
    End Sub
    ''' <summary>
    ''' Recalculates the totals on every key release in the thirteen editors un01 to un12 and un43,
    ''' so the totals follow each keystroke. The un1M, un2M and un3M editors are not in this list.
    ''' </summary>
    Private Sub SumOther(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles un12.KeyUp, un11.KeyUp, un10.KeyUp, _
                                        un09.KeyUp, un08.KeyUp, un07.KeyUp, un06.KeyUp, un05.KeyUp, un04.KeyUp, un03.KeyUp, _
                                        un02.KeyUp, un43.KeyUp, un01.KeyUp
        SumMonths()
    End Sub


    ''' <summary>
    ''' Zeroes the numeric editors that sit directly on the form and those directly inside Panel1.
    ''' Controls lists only direct children, so editors in any other container are not reached.
    ''' </summary>
    Private Sub ClearScreen()
        For Each ctl As Control In Me.Controls
            If TypeOf (ctl) Is UltraNumericEditor Then
                CType(ctl, UltraNumericEditor).Value = 0
            End If
        Next
        For Each ctl As Control In Panel1.Controls
            If TypeOf (ctl) Is UltraNumericEditor Then
                CType(ctl, UltraNumericEditor).Value = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks run in order, and each failure shows the message named by MsgId and stops before
    ''' printing. The year must be from 2017 to 2026 inclusive; for example, 2016 fails with
    ''' AnoPrevioUsar16.
    ''' </summary>
    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        If CInt(AnoInUse) > 2026 Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If CInt(AnoInUse) < 2017 Then
            MsgId = "AnoPrevioUsar16"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If


        If Trim(ComboBox3.Text) = "" Then
            MsgId = "FaltaClasificacion"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' A quarter is required unless the value of un28 is at least 0.005. An empty or zero un28
        ' with no quarter chosen fails with EscojaTrimPrimero.
        If rbT1.Checked = True Or rbT2.Checked = True Or rbT3.Checked = True Or rbT4.Checked = True Then
            'ok
        Else
            If Val(un28.Text) < 0.005 Then
                MsgId = "EscojaTrimPrimero"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If
        'preguntar si precisa algo firmado o solo info del patrono

        MsgId = "PlanSSInfoFirma"

        ' MsgId is set to PlanSSInfoFirma before both signer checks, so either failure shows that
        ' message. rbF1 needs the contact's name and position, and rbF2 needs the owner's name and
        ' title.
        If rbF1.Checked = True Then
            If Trim(tbPerCont.Text) = Nothing Or Trim(tbPerPos.Text) = Nothing Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If
        If rbF2.Checked = True Then
            If Trim(tbDuenoRep.Text) = Nothing Or Trim(tbDuenoTit.Text) = Nothing Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If
        ' rbE2 needs a PTIN. Both DBNull and a blank value fail with NoExistNumPTin.
        If rbE2.Checked = True Then
            MsgId = "NoExistNumPTin"
            If IsDBNull(DatosPrep.EspPTIN) = True Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            Else
                If Trim(DatosPrep.EspPTIN) = "" Then
                    ErrMsgDialog.ShowDialog()
                    Exit Sub
                End If
            End If
        End If

        ' The return always prints. Annex B is added only when rbD2 is checked.
        PrintForms.PrintIncTax2017(Me)
        If rbD2.Checked = True Then
            PrintForms.PrintIncTaxAnejoB2017(Me)
        End If

    End Sub

    ''' <summary>
    ''' Loads the chosen quarter's payments for the selected year, in FechaPago order. Rows 1 to 11
    ''' fill un01 to un11 one each, and all later rows are summed into un12. For example, 14
    ''' payments put rows 1 to 11 in un01 to un11 and the sum of rows 12 to 14 in un12. With only 3
    ''' rows, un04 to un12 stay 0.
    ''' </summary>
    Private Sub ub3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub3.Click
        i2 = 0
        If rbT1.Checked = True Then i2 = 1
        If rbT2.Checked = True Then i2 = 2
        If rbT3.Checked = True Then i2 = 3
        If rbT4.Checked = True Then i2 = 4
        If i2 = 0 Then
            MsgId = "EscojaTrimPrimero"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' These editors are zeroed before the query so that slots with no row show 0 instead of
        ' the previous quarter's amounts.
        un01.Value = 0
        un02.Value = 0
        un03.Value = 0
        un04.Value = 0
        un05.Value = 0
        un06.Value = 0
        un07.Value = 0
        un08.Value = 0
        un09.Value = 0
        un10.Value = 0
        un11.Value = 0
        un12.Value = 0
        Label56.Visible = False
        sql = "SELECT * FROM PagosPlanillas WHERE Forma='" & "2" & "' AND Ano=@Ano AND Trim=@Trimestre ORDER BY FechaPago"
        Try
            Using conn As MySqlConnector.MySqlConnection = New MySqlConnector.MySqlConnection(ConnString)
                conn.Open()
                Using da As New MySqlConnector.MySqlCommand(sql, conn)
                    da.Parameters.AddWithValue("@Ano", AnoInUse)
                    ' The quarter is passed as text, for example "3" when rbT3 is checked, and
                    ' compared with the Trim column.
                    da.Parameters.AddWithValue("@Trimestre", CStr(i2))
                    Using dr As MySqlConnector.MySqlDataReader = da.ExecuteReader
                        If dr.Read() Then
                            ' Each amount is rounded to two decimals by FormatNumber.
                            un01.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un02.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un03.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un04.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un05.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un06.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un07.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un08.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un09.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un10.Value = FormatNumber(dr("Cantidad"), 2)
                        End If
                        If dr.Read() Then
                            un11.Value = FormatNumber(dr("Cantidad"), 2)
                        End If

                        valcal = 0
                        Label56.Visible = False

                        ' Whatever rows remain after the first eleven are added as Decimal into
                        ' valcal.
                        While dr.Read()
                            valcal = valcal + CDec(dr("Cantidad"))
                        End While
                        ' un12 and Label56 change only when the remaining sum is positive. Label56
                        ' being visible marks un12 as holding several rows combined.
                        If valcal > 0 Then
                            un12.Value = Math.Round(valcal, 2)
                            Label56.Visible = True
                        End If

                    End Using
                End Using



            End Using

        Catch ex As Exception
            ' On any error the message is shown and SumMonths is skipped. The editors keep
            ' whatever was loaded before the failure.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
        ' The totals are recalculated from the values just loaded.
        SumMonths()
    End Sub

    ''' <summary>
    ''' Disposes of this form and then returns to the main screen.
    ''' </summary>
    Private Sub ub4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub4.Click
        Dispose()
        MdiMain.MostrarPantallaPrincipal()
    End Sub

    ''' <summary>
    ''' Every toggle clears the amounts and the quarter choice and hides ub7. Checking ck5 unlocks
    ''' un20, un23, un26, un40, un41 and un42 (beige) for hand entry and shows ub7. Unchecking locks
    ''' those editors again, read-only and light green.
    ''' </summary>
    Private Sub ck5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ck5.Click
        ClearScreen()
        rbT1.Checked = False
        rbT2.Checked = False
        rbT3.Checked = False
        rbT4.Checked = False
        ub7.Visible = False
        If ck5.Checked = True Then
            ub7.Visible = True
            'reabilitar los otros managed forms.
            un20.Appearance.BackColor = Color.Beige : un23.Appearance.BackColor = Color.Beige : un26.Appearance.BackColor = Color.Beige
            un40.Appearance.BackColor = Color.Beige : un41.Appearance.BackColor = Color.Beige : un42.Appearance.BackColor = Color.Beige
            un20.ReadOnly = False : un23.ReadOnly = False : un26.ReadOnly = False
            un40.ReadOnly = False : un41.ReadOnly = False : un42.ReadOnly = False
            un20.Focus()
        Else
            un20.Appearance.BackColor = Color.LightGreen : un23.Appearance.BackColor = Color.LightGreen : un26.Appearance.BackColor = Color.LightGreen
            un40.Appearance.BackColor = Color.LightGreen : un41.Appearance.BackColor = Color.LightGreen : un42.Appearance.BackColor = Color.LightGreen
            un20.ReadOnly = True : un23.ReadOnly = True : un26.ReadOnly = True
            un40.ReadOnly = True : un41.ReadOnly = True : un42.ReadOnly = True
            un01.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes Panel1 and gives back ck5 and the year combo, undoing what ub7 locked.
    ''' </summary>
    Private Sub ub6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub6.Click
        ck5.Enabled = True
        ComboBox1.Enabled = True
        Panel1.Visible = False


    End Sub

    ''' <summary>
    ''' Copies un29 into unPrimPag and opens Panel1 in front of the form. It disables ck5 and
    ''' ComboBox1 so the mode and the year cannot change while the panel is open; ub6 reverses this.
    ''' </summary>
    Private Sub ub7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub7.Click
        unPrimPag.Value = un29.Value
        ck5.Enabled = False
        ComboBox1.Enabled = False
        Panel1.Visible = True
        Panel1.BringToFront()


    End Sub

    ''' <summary>
    ''' Each option handler writes its group's number into Compdata and saves it at once through
    ''' CompdataXmlSaveNormal. _Activated reads those numbers back to restore the choice.
    ''' </summary>
    Private Sub rbF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbF1.Click
        Compdata.ssImpPersCont = 0
        CompdataXmlSaveNormal()

    End Sub

    Private Sub rbF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbF2.Click
        Compdata.ssImpPersCont = 1
        CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' In this group the numbering does not follow the control names: rbE1 stores 1, rbE2 stores 2
    ''' and rbE3 stores 0.
    ''' </summary>
    Private Sub rbE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE1.Click
        Compdata.ssImpDatosEspSS = 1
        CompdataXmlSaveNormal()

    End Sub
    Private Sub rbE2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE2.Click
        Compdata.ssImpDatosEspSS = 2
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE3.Click
        Compdata.ssImpDatosEspSS = 0
        CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' Stores 1 when checked and 0 when not. On restore, only the 1 has any effect.
    ''' </summary>
    Private Sub ck3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ck3.Click
        If ck3.Checked = True Then
            Compdata.ssImpPerDiscutir = 1
        Else
            Compdata.ssImpPerDiscutir = 0
        End If

        CompdataXmlSaveNormal()

    End Sub

    Private Sub rbD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbD1.Click
        Compdata.ssMensOBiSemanal = 0
        CompdataXmlSaveNormal()

    End Sub

    Private Sub rbD2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbD2.Click
        Compdata.ssMensOBiSemanal = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbD3.Click
        Compdata.ssMensOBiSemanal = 2
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA1.Click
        Compdata.itAgencia = 0
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA2.Click
        Compdata.itAgencia = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbA3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA3.Click
        Compdata.itAgencia = 2
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA4.Click
        Compdata.itAgencia = 3
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS1.Click
        Compdata.itTipoIns = 0
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS2.Click
        Compdata.itTipoIns = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbS3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS3.Click
        Compdata.itTipoIns = 2
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbS4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS4.Click
        Compdata.itTipoIns = 3
        CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' Keeps the trimmed contact name as it was on entering the field, in ActualValor1.
    ''' </summary>
    Private Sub tbPerCont_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPerCont.Enter
        ActualValor1 = Trim(tbPerCont.Text)
    End Sub

    ''' <summary>
    ''' ActualEmail is the baseline that tbEmail_Leave compares against to decide whether to save.
    ''' </summary>
    Private Sub tbEmail_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbEmail.Enter
        ActualEmail = Trim(tbEmail.Text)
    End Sub

    ''' <summary>
    ''' A non-empty address that fails EmailAddressCheck shows WrongEmail and sends focus back, and
    ''' nothing is saved. A valid or empty value that differs from the baseline is saved through
    ''' SavePersonaContacto. The baseline is then updated, so leaving the field again without a
    ''' change does not save again.
    ''' </summary>
    Private Sub tbEmail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbEmail.Leave
        If tbEmail.Text <> "" Then
            If EmailAddressCheck(tbEmail.Text) = False Then
                MsgId = "WrongEmail"
                ErrMsgDialog.ShowDialog()
                tbEmail.Focus()
                Exit Sub
            End If
        End If
        If Trim(tbEmail.Text) <> ActualEmail Then
            SavePersonaContacto()
            ActualEmail = Trim(tbEmail.Text)
        End If

    End Sub

End Class
