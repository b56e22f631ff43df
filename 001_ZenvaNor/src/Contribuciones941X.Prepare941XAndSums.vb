Imports MySqlConnector

Partial Public Class Contribuciones941X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the difference column (D) as original amount minus corrected amount, copies most
    ''' differences into the E column, and applies a tax rate to rows 3 to 6. The E column is then
    ''' summed into unE14a and unE18. For example, un01 = 1000 and unC01 = 800 give unD01 = 200.
    ''' </summary>
    Private Sub SumarTodasLasCantidades()
        unD01.Value = un01.Value - unC01.Value
        unD02.Value = un02.Value - unC02.Value
        unD03.Value = un03.Value - unC03.Value
        unD04.Value = un04.Value - unC04.Value
        unD05.Value = un05.Value - unC05.Value
        unD06.Value = un06.Value - unC06.Value
        unD07.Value = un07.Value - unC07.Value
        unE07.Value = unD07.Value
        unD08.Value = un08.Value - unC08.Value
        unE08.Value = unD08.Value
        unD09.Value = un09.Value - unC09.Value
        unE09.Value = unD09.Value
        unD12.Value = un12.Value - unC12.Value
        unE12.Value = unD12.Value
        unD13.Value = un13.Value - unC13.Value
        unE13.Value = unD13.Value
        unD14.Value = un14.Value - unC14.Value
        unE14.Value = unD14.Value
        unE02.Value = unD02.Value

        ' Amt is reused for each rate row, and its label is rewritten in every case, so the label
        ' always shows the rate just used. pSSoPat applies unless ck10 is checked, in which case
        ' pSSoEmp applies.
        Amt = pSSoPat
        Label3.Text = "x " & Format(Amt, "0.###") & " ="
        If ck10.Checked = True Then
            Amt = pSSoEmp
            Label3.Text = "x " & Format(Amt, "0.###") & " ="
        End If
        ' If unD03 were 200 and the selected rate 0.124, unE03 would be 24.8. The product is not
        ' rounded here.
        unE03.Value = unD03.Value * Amt

        Amt = pSSoPat
        Label2.Text = "x " & Format(Amt, "0.###") & " ="
        If ck11.Checked = True Then
            Amt = pSSoEmp
            Label2.Text = "x " & Format(Amt, "0.###") & " ="
        End If
        unE04.Value = unD04.Value * Amt

        ' The label uses "0.####" instead of "0.###" so that a four-decimal rate keeps all its
        ' digits. For example, 0.0145 shows as "0.0145", where "0.###" would round it to "0.015".
        Amt = pMedPat
        Label4.Text = "x " & Format(Amt, "0.####") & " ="
        If ck12.Checked = True Then
            Amt = pMedEmp
            Label4.Text = "x " & Format(Amt, "0.####") & " ="
        End If
        unE05.Value = unD05.Value * Amt

        ' Rate 0.009 is fixed in code rather than read from a variable. Checking ck13 forces it to
        ' zero, so unD06 = 10000 gives 90 normally and 0 when checked.
        Amt = 0.009D
        Label5.Text = "x 0.009 ="
        If ck13.Checked = True Then
            Amt = 0D
            Label5.Text = "0 ="
        End If
        unE06.Value = unD06.Value * Amt

        ' unE01 is not part of this sum; only the E fields assigned above are added.
        unE14a.Value = unE02.Value + unE03.Value + unE04.Value + unE05.Value + unE06.Value + unE07.Value + unE08.Value + unE09.Value + unE12.Value + unE13.Value + unE14.Value

        unE18.Value = unE14a.Value
    End Sub

    ''' <summary>
    ''' FlagStart guards the handler against re-entry and makes the date Validated handlers and the
    ''' combo box handler skip their work while the checkboxes are rearranged. It is cleared again
    ''' at the end.
    ''' </summary>
    Private Sub Ck1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ck1.Click
        If FlagStart Then Exit Sub
        FlagStart = True
        ' ck1 and ck2 exclude each other: clicking one always unchecks the other, but both may end
        ' up unchecked.
        ck2.Checked = False
        If ck1.Checked Then
            ck4a.Enabled = True
            ck4a.ForeColor = Color.Black
            ck4b.Enabled = True
            ck4b.ForeColor = Color.Black
            ck4c.Enabled = True
            ck4c.ForeColor = Color.Black

            ck5a.Enabled = False
            ck5a.ForeColor = Color.DimGray
            ck5a.Checked = False
            ck5b.Enabled = False
            ck5b.ForeColor = Color.DimGray
            ck5b.Checked = False
            ck5c.Enabled = False
            ck5c.ForeColor = Color.DimGray
            ck5c.Checked = False
            ck5d.Enabled = False
            ck5d.ForeColor = Color.DimGray
            ck5d.Checked = False
        End If

        ' Unchecking ck1 clears and disables the ck4 group and re-enables the ck5 group, even
        ' though ck2 stays unchecked. Ck2_Click does not mirror this: unchecking ck2 only disables
        ' ck5.
        If ck1.Checked = False Then
            ck4a.Enabled = False
            ck4a.ForeColor = Color.DimGray
            ck4a.Checked = False
            ck4b.Enabled = False
            ck4b.ForeColor = Color.DimGray
            ck4b.Checked = False
            ck4c.Enabled = False
            ck4c.ForeColor = Color.DimGray
            ck4c.Checked = False

            ck5a.Enabled = True
            ck5a.ForeColor = Color.Black
            ck5b.Enabled = True
            ck5b.ForeColor = Color.Black
            ck5c.Enabled = True
            ck5c.ForeColor = Color.Black
            ck5d.Enabled = True
            ck5d.ForeColor = Color.Black
        End If

        ' saveAmounts runs after every state change made by this click, while FlagStart is still
        ' set.
        saveAmounts()
        FlagStart = False
    End Sub

    Private Sub Ck2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ck2.Click
        If FlagStart Then Exit Sub
        FlagStart = True
        ck1.Checked = False
        If ck2.Checked Then
            ck5a.Enabled = True
            ck5a.ForeColor = Color.Black
            ck5b.Enabled = True
            ck5b.ForeColor = Color.Black
            ck5c.Enabled = True
            ck5c.ForeColor = Color.Black
            ck5d.Enabled = True
            ck5d.ForeColor = Color.Black

            ck4a.Enabled = False
            ck4a.ForeColor = Color.DimGray
            ck4a.Checked = False
            ck4b.Enabled = False
            ck4b.ForeColor = Color.DimGray
            ck4b.Checked = False
            ck4c.Enabled = False
            ck4c.ForeColor = Color.DimGray
            ck4c.Checked = False
        End If
        If ck2.Checked = False Then
            ck5a.Enabled = False
            ck5a.ForeColor = Color.DimGray
            ck5a.Checked = False

            ck5b.Enabled = False
            ck5b.ForeColor = Color.DimGray
            ck5b.Checked = False

            ck5c.Enabled = False
            ck5c.ForeColor = Color.DimGray
            ck5c.Checked = False

            ck5d.Enabled = False
            ck5d.ForeColor = Color.DimGray
            ck5d.Checked = False
        End If
        saveAmounts()
        FlagStart = False
    End Sub

    ''' <summary>
    ''' Loads payroll totals for the half-open date range from valor1 &amp; "01" up to but excluding
    ''' valor2 &amp; "01". It seeds rows 1, 5 and 6 from those totals, then loads saved corrections
    ''' and recomputes. The order matters: ClearScreen runs first, so a quarter with no saved F941X
    ''' row shows only the payroll-derived values.
    ''' </summary>
    Private Sub Preparar941PR1TrimX()
        ClearScreen()

        ' f holds valor2 followed by "01" when ReadPorcientosSegunFecha runs.
        f = valor2 & "01"

        ReadPorcientosSegunFecha()

        ClearTotales()

        ValCal = 0D
        ValCal1 = 0D
        ValCal2 = 0D
        ValCal3 = 0D
        ValCal4 = 0D
        ValCal5 = 0D
        ValCalT1 = 0D
        ValCalT2 = 0D
        ValCalT3 = 0D
        ValCalT4 = 0D
        ValCalT5 = 0D

        ValCalT6 = 0D

        ' COALESCE turns a SUM over no matching rows into 0 instead of NULL, so the CDec
        ' conversions below never see DBNull. An aggregate query without GROUP BY returns exactly
        ' one row.
        sql = "SELECT COALESCE(SUM(TotSujMR),0) AS TDmr, COALESCE(SUM(TotSujMR2),0) AS TotSujMr2, COALESCE(SUM(TotSujSS),0) AS TsSS, COALESCE(SUM(Propinas),0) AS TPropinas FROM Nominas WHERE FechaNM>=@desde AND FechaNM<@hasta"
        Try
            Using con = New MySqlConnection(ConnString)
                con.Open()
                Using mCommand = New MySqlCommand(sql, con)
                    mCommand.Parameters.AddWithValue("@desde", valor1 & "01")
                    mCommand.Parameters.AddWithValue("@hasta", valor2 & "01")
                    Using oDR = mCommand.ExecuteReader
                        If oDR.Read() Then
                            TDmr = CDec(oDR("TDmr"))
                            TotSujMr2 = CDec(oDR("TotSujMr2"))
                            TsSS = CDec(oDR("TsSS"))
                            TPropinas = CDec(oDR("TPropinas"))

                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On any failure answer becomes 255 and the routine stops before un01, un05, un06,
            ' getAmounts and the recalculation, leaving the screen cleared.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255 : Exit Sub
        End Try
        TDss = TsSS
        TDsa = TPropinas

        ' Row 1 excludes tips from the social security base. For example, TsSS = 50000 and
        ' TPropinas = 2000 give un01 = 48000.
        un01.Value = TsSS - TPropinas
        un05.Value = TDmr
        un06.Value = TotSujMr2

        ' getAmounts must run before SumarTodasLasCantidades so that the corrected (C) values it
        ' loads are in place when the differences are computed.
        getAmounts()
        SumarTodasLasCantidades()
    End Sub

    ''' <summary>
    ''' Runs the same payroll query as Preparar941PR1TrimX, then derives four tax amounts, each
    ''' rounded to 2 decimals, and their total TSSMedAPagarR. answer is reset to 0 and becomes 255
    ''' on a query failure.
    ''' </summary>
    Private Sub GetCantidadPorMes()
        ClearTotales941PR()
        answer = 0
        sql = "SELECT COALESCE(SUM(TotSujMR),0) AS TDmr, COALESCE(SUM(TotSujMR2),0) AS TotSujMr2, COALESCE(SUM(TotSujSS),0) AS TsSS, COALESCE(SUM(Propinas),0) AS TPropinas FROM Nominas WHERE FechaNM>=@desde AND FechaNM<@hasta"
        Try
            Using con = New MySqlConnection(ConnString)
                con.Open()
                Using mCommand = New MySqlCommand(sql, con)
                    mCommand.Parameters.AddWithValue("@desde", valor1 & "01")
                    mCommand.Parameters.AddWithValue("@hasta", valor2 & "01")
                    Using oDR = mCommand.ExecuteReader
                        If oDR.Read() Then
                            TDmr = CDec(oDR("TDmr"))
                            TotSujMr2 = CDec(oDR("TotSujMr2"))
                            TsSS = CDec(oDR("TsSS"))
                            TPropinas = CDec(oDR("TPropinas"))

                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255 : Exit Sub
        End Try
        TMedicaR = TDmr * pMedPat
        TMedicaR = Math.Round(TMedicaR, 2)
        ' The 0.009 rate is applied in Double arithmetic, unlike the Decimal rates. For example,
        ' TotSujMr2 = 250000 gives 2250.00.
        TMedicaA = CDbl(TotSujMr2) * 0.009
        TMedicaA = Math.Round(TMedicaA, 2)
        ' Tips are split out: wages minus tips and tips alone are each multiplied by pSSoPat and
        ' rounded separately.
        valCal9 = TsSS - TPropinas
        TSegSocR = valCal9 * pSSoPat
        TSegSocR = Math.Round(TSegSocR, 2)
        TSegSocA = TPropinas * pSSoPat
        TSegSocA = Math.Round(TSegSocA, 2)
        ' The total adds the already-rounded parts, so it always equals the sum of the four
        ' displayed amounts.
        TSSMedAPagarR = TMedicaR + TMedicaA + TSegSocR + TSegSocA

    End Sub

    Private Sub MFecImp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mFecImp.Leave
        VerFechaImp()
    End Sub

    ''' <summary>
    ''' The check runs here only outside a FlagStart block and only while the box still has focus.
    ''' Leave also calls VerFechaImp unconditionally.
    ''' </summary>
    Private Sub MFecImp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles mFecImp.Validated
        If FlagStart Then Exit Sub
        If Not mFecImp.Focused Then Exit Sub
        VerFechaImp()
    End Sub

    ''' <summary>
    ''' Validates the mFecImp text. An empty box is accepted as is. A length other than 6 or 8
    ''' characters (for example, 4), or a 255 in tr after either date check, restores CurValue and
    ''' puts focus back in the box.
    ''' </summary>
    Private Sub VerFechaImp()
        f = mFecImp.Text
        If f = "" Then Exit Sub

        If Not Len(f) = 6 And Not Len(f) = 8 Then
            mFecImp.Text = CurValue
            mFecImp.Focus()
            Exit Sub
        End If

        ' tr is tested right after VerificarFechaEsp(f) runs, while VerifyFechaFutura returns its
        ' result into tr directly.
        VerificarFechaEsp(f)
        If tr = 255 Then
            mFecImp.Text = CurValue
            mFecImp.Focus()
            Exit Sub
        End If
        tr = VerifyFechaFutura(f)
        If tr = 255 Then
            mFecImp.Text = CurValue
            mFecImp.Focus()
            Exit Sub
        End If

        ' This line is reached only when the length and both date checks pass.
        mFecImp.Text = f
    End Sub

    ''' <summary>
    ''' One handler serves nine checkboxes and calls saveAmounts on every click. Unlike Ck1_Click
    ''' and Ck2_Click, it has no FlagStart guard and changes no other control.
    ''' </summary>
    Private Sub ckMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ck4c.Click,
                                                                                                 ck4b.Click,
                                                                                                 ck5a.Click,
                                                                                                 ck4a.Click,
                                                                                                 ck7.Click,
                                                                                                 ck6.Click,
                                                                                                 ck5d.Click,
                                                                                                 ck5c.Click,
                                                                                                 ck5b.Click
        saveAmounts()
    End Sub

    ''' <summary>
    ''' saveAmounts runs only when tr is not 255 after the check. An empty box returns before tr is
    ''' touched, so in that case the decision rests on whatever tr already held.
    ''' </summary>
    Private Sub MFecError_Leave(sender As Object, e As EventArgs) Handles mFecError.Leave
        VerFechaError()
        If tr = 255 Then
            ' Resetting tr here keeps the rejection from carrying over into the next check that
            ' reads tr.
            tr = False
        Else
            saveAmounts()
        End If
    End Sub

    Private Sub MFecError_Validated(sender As Object, e As EventArgs) Handles mFecError.Validated
        If FlagStart Then Exit Sub
        If Not mFecError.Focused Then Exit Sub
        VerFechaError()
    End Sub

    ''' <summary>
    ''' Applies the same length and date rules to mFecError as VerFechaImp applies to mFecImp. A
    ''' rejected value is replaced with CurValue and focus is returned.
    ''' </summary>
    Private Sub VerFechaError()
        f = mFecError.Text
        If f = "" Then Exit Sub

        If Not Len(f) = 6 And Not Len(f) = 8 Then
            mFecError.Text = CurValue
            mFecError.Focus()
            Exit Sub
        End If

        VerificarFechaEsp(f)
        If tr = 255 Then
            mFecError.Text = CurValue
            mFecError.Focus()
            Exit Sub
        End If

        tr = VerifyFechaFutura(f)
        If tr = 255 Then
            mFecError.Text = CurValue
            mFecError.Focus()
            Exit Sub
        End If

        mFecError.Text = f
    End Sub

    ''' <summary>
    ''' Skipped while FlagStart is set or answer is 156. Changing the year unchecks all four quarter
    ''' buttons and clears the screen, so a quarter must be chosen again before getAmounts can build
    ''' its key.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        If FlagStart Or answer = 156 Then Exit Sub
        rbT1.Checked = False
        rbT2.Checked = False
        rbT3.Checked = False
        rbT4.Checked = False
        ClearScreen()
        Me.Refresh()
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        mFecError.Focus()

    End Sub

    ''' <summary>
    ''' The key is the quarter digit followed by the AnoInUse text; rbT3, for instance, gives "3"
    ''' &amp; AnoInUse. If no quarter button is checked, i9 keeps whatever value it had before.
    ''' </summary>
    Private Sub getAmounts()
        If rbT1.Checked Then i9 = (1 & AnoInUse)
        If rbT2.Checked Then i9 = (2 & AnoInUse)
        If rbT3.Checked Then i9 = (3 & AnoInUse)
        If rbT4.Checked Then i9 = (4 & AnoInUse)
        ' ec belongs to the quarter: one without a saved row has its first save insert it.
        ec = False

        Try
            sql = "SELECT * FROM F941X WHERE pAno='" & i9 & "'"
            Using con = New MySqlConnection(ConnString)
                con.Open()
                Using mCommand = New MySqlCommand(sql, con)
                    Using oDR = mCommand.ExecuteReader
                        ' With no saved row the routine leaves every control as it was and ec
                        ' False. The Using blocks still dispose the reader and connection on this
                        ' early exit.
                        If Not oDR.Read Then Exit Sub
                        mFecError.Text = oDR("pFecDes")
                        If oDR("pCual") = 1 Then rb91.Checked = True
                        If oDR("pCual") = 2 Then rb92.Checked = True

                        ' Each checkbox is first cleared, then checked only when its column equals
                        ' 1. Setting Checked in code raises CheckedChanged, not Click, so the
                        ' Click handlers and their saveAmounts calls are not triggered here.
                        ck1.Checked = False
                        If oDR("pCk1") = 1 Then ck1.Checked = True
                        ck2.Checked = False
                        If oDR("pCk2") = 1 Then ck2.Checked = True
                        ck3.Checked = False
                        If oDR("pCk3") = 1 Then ck3.Checked = True

                        ck4a.Checked = False
                        If oDR("pCk4a") = 1 Then
                            ck4a.Checked = True

                        End If
                        ck4b.Checked = False
                        If oDR("pCk4b") = 1 Then ck4b.Checked = True
                        ck4c.Checked = False
                        If oDR("pCk4c") = 1 Then ck4c.Checked = True

                        ck5a.Checked = False
                        If oDR("pCk5a") = 1 Then
                            ck5a.Checked = True

                        End If
                        ck5b.Checked = False
                        If oDR("pCk5b") = 1 Then ck5b.Checked = True
                        ck5c.Checked = False
                        If oDR("pCk5c") = 1 Then ck5c.Checked = True
                        ck5d.Checked = False
                        If oDR("pCk5d") = 1 Then ck5d.Checked = True

                        ' Column and control names do not line up here: ck10 is read from pCk6a,
                        ' ck6 from pCk41 and ck7 from pCk42.
                        ck10.Checked = False
                        If oDR("pCk6a") = 1 Then ck10.Checked = True
                        ck11.Checked = False
                        If oDR("pCk11") = 1 Then ck11.Checked = True
                        ck12.Checked = False
                        If oDR("pCk12") = 1 Then ck12.Checked = True
                        ck13.Checked = False
                        If oDR("pCk13") = 1 Then ck13.Checked = True

                        ck6.Checked = False
                        If oDR("pCk41") = 1 Then ck6.Checked = True
                        ck7.Checked = False
                        If oDR("pCk42") = 1 Then ck7.Checked = True

                        ' Only the corrected values and some original values come from the saved
                        ' row. un01, un05 and un06 are set from payroll totals in
                        ' Preparar941PR1TrimX before this call.
                        unC01.Value = oDR("p6b")
                        un02.Value = oDR("p7a")

                        unC02.Value = oDR("p7b")
                        un03.Value = oDR("p8a")
                        unC03.Value = oDR("p8b")

                        unC04.Value = oDR("p11b")

                        unC05.Value = oDR("p12b")
                        unC06.Value = oDR("p13b")

                        un07.Value = oDR("p14a")
                        unC07.Value = oDR("p14b")

                        un08.Value = oDR("p15a")
                        unC08.Value = oDR("p15b")

                        un09.Value = oDR("p16a")
                        unC09.Value = oDR("p16b")

                        un12.Value = oDR("p20a")
                        unC12.Value = oDR("p20b")

                        un13.Value = oDR("p21a")
                        unC13.Value = oDR("p21b")

                        un14.Value = oDR("p22a")
                        unC14.Value = oDR("p22b")

                        tbDet01.Text = oDR("pTe01")
                        tbDet02.Text = oDR("pTe02")
                        tbDet03.Text = oDR("pTe03")
                        tbDet04.Text = oDR("pTe04")
                        tbDet05.Text = oDR("pTe05")
                        tbDet06.Text = oDR("pTe06")
                        tbDet07.Text = oDR("pTe07")
                        tbDet08.Text = oDR("pTe08")
                        tbDet09.Text = oDR("pTe09")
                        tbDet10.Text = oDR("pTe10")

                        ' Saved check states re-enable their dependent group, but ForeColor is not
                        ' changed here and unchecked groups keep their current Enabled state.
                        If ck1.Checked Then
                            ck4a.Enabled = True
                            ck4b.Enabled = True
                            ck4c.Enabled = True
                        End If

                        If ck2.Checked Then
                            ck5a.Enabled = True
                            ck5b.Enabled = True
                            ck5c.Enabled = True
                            ck5d.Enabled = True
                        End If

                    End Using
                End Using
            End Using
            ' ec is set to True only after a row has been read and applied without error.
            ec = True
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255 : Exit Sub
        End Try

    End Sub

End Class
