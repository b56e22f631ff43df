Option Explicit On
Imports MySqlConnector
Imports Infragistics.Win
Imports gccmx
Imports System.Threading.Thread


Partial Public Class Contribuciones944X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the entry panel before a year is loaded. Every numeric editor placed directly in
    ''' Panel1 becomes 0 and every check box there is unchecked. Controls nested inside other
    ''' containers within Panel1 are not reached by these loops, which is why the ten detail text
    ''' boxes are cleared by name below.
    ''' </summary>
    Private Sub ClearScreen()
        For Each c As Control In Panel1.Controls
            If TypeOf c Is UltraWinEditors.UltraNumericEditor Then
                CType(c, UltraWinEditors.UltraNumericEditor).Value = 0
            End If
        Next
        For Each c As Control In Panel1.Controls
            If TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = False
            End If
        Next
        tbDet01.Text = "" : tbDet02.Text = "" : tbDet03.Text = "" : tbDet04.Text = "" : tbDet05.Text = ""
        tbDet06.Text = "" : tbDet07.Text = "" : tbDet08.Text = "" : tbDet09.Text = "" : tbDet10.Text = ""
    End Sub

    ''' <summary>
    ''' Runs the date check on leaving the field, then resets a 255 left in the shared tr flag to 0,
    ''' so a later check does not read a stale failure.
    ''' </summary>
    Private Sub MFecError_Leave(sender As Object, e As EventArgs) Handles mFecError.Leave
        VerFechaError()
        If tr = 255 Then tr = 0
    End Sub
    ''' <summary>
    ''' Skipped while the form is loading (FlagStart), and re-checks only while the field still
    ''' holds focus.
    ''' </summary>
    Private Sub MFecError_Validated(sender As Object, e As EventArgs) Handles mFecError.Validated
        If FlagStart = True Then Exit Sub
        If mFecError.Focused Then VerFechaError()
    End Sub

    ''' <summary>
    ''' Checks the error date. Empty text is accepted as it stands. A length other than 6 or 8
    ''' characters, a failed VerificarFechaEsp check, or a 255 from VerifyFechaFutura each put back
    ''' the text held in CurValue and return focus to the field. Only a date that passes all three
    ''' has f written back.
    ''' </summary>
    Private Sub VerFechaError()
        f = mFecError.Text
        If f = "" Then Exit Sub
        If Len(f) <> 6 And Len(f) <> 8 Then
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
    ''' Prints the instructions without any validation, unlike ub2.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        Print944PRXInst25()
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        ' A return with a zero total in unE12 is refused before anything else is checked. Each
        ' MsgId is set before ErrMsgDialog opens so the dialog shows the matching message.
        If unE12.Value = 0 Then
            MsgId = "NoHayCantLinea21"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If Len(mFecError.Text) < 8 Then
            MsgId = "FaltaFechaCor"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If unE12.Value = 0 Then
            MsgId = "NoHayCantLinea21"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' PlanSSInfoFirma serves both signer cases. With rbF1 the contact name and position must
        ' be filled; with rbF2 the owner name and title must be filled. A blank or all-space entry
        ' fails the check.
        MsgId = "PlanSSInfoFirma"
        If rbF1.Checked Then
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
        ' With rbE2 a preparer PTIN is required. DBNull is tested before Trim so Trim never
        ' receives a DBNull value.
        If rbE2.Checked Then
            MsgId = "NoExistNumPTin"
            If IsDBNull(DatosPrep.EspPTIN) Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            If Trim(DatosPrep.EspPTIN) = "" Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        ' The form passes itself, so the printer reads the values straight from this screen's
        ' controls.
        Call Print944PRX25(Me)

    End Sub
    ''' <summary>
    ''' Each option writes its choice to Compdata and saves it at once with CompdataXmlSaveNormal,
    ''' so the setting persists. rbF1 stores 0 and rbF2 stores 1.
    ''' </summary>
    Private Sub rbF1_Click(sender As Object, e As EventArgs) Handles rbF1.Click
        Compdata.ssImpPersCont = 0
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbF2_Click(sender As Object, e As EventArgs) Handles rbF2.Click
        Compdata.ssImpPersCont = 1
        CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' The values are not in button order: rbE1 stores 1, rbE2 stores 2 and rbE3 stores 0 in
    ''' ssImpDatosEspSS.
    ''' </summary>
    Private Sub rbE1_Click(sender As Object, e As EventArgs) Handles rbE1.Click
        Compdata.ssImpDatosEspSS = 1
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbE2_Click(sender As Object, e As EventArgs) Handles rbE2.Click
        Compdata.ssImpDatosEspSS = 2
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbE3_Click(sender As Object, e As EventArgs) Handles rbE3.Click
        Compdata.ssImpDatosEspSS = 0
        CompdataXmlSaveNormal()
    End Sub
    Private Sub ck3_Click(sender As Object, e As EventArgs) Handles ck3.Click
        ' Stores 1 when ck3 is checked and 0 when it is not.
        If ck3.Checked Then : Compdata.ssImpPerDiscutir = 1 : Else : Compdata.ssImpPerDiscutir = 0 : End If
        CompdataXmlSaveNormal()
    End Sub
    ''' <summary>
    ''' rbD1, rbD2 and rbD3 store 0, 1 and 2 in ssMensOBiSemanal.
    ''' </summary>
    Private Sub rbD1_Click(sender As Object, e As EventArgs)
        Compdata.ssMensOBiSemanal = 0
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbD2_Click(sender As Object, e As EventArgs)
        Compdata.ssMensOBiSemanal = 1
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbD3_Click(sender As Object, e As EventArgs)
        Compdata.ssMensOBiSemanal = 2
        CompdataXmlSaveNormal()
    End Sub

    '-------------basic information----------------
    Private Sub tbPerCont_Enter(sender As Object, e As EventArgs) Handles tbPerCont.Enter
        ' Each Enter/Leave pair works the same way. Enter records the trimmed text in an
        ' ActualValor slot, but only when it is non-empty. Leave saves only if the text differs
        ' from that slot or the last save failed, then updates the slot. A phone number is saved
        ' only when it is empty or complete. If a field was empty on entry, the slot keeps its
        ' older value. Leaving it still empty then compares "" with that value and saves whenever
        ' the old value was non-empty.
        If Trim(tbPerCont.Text) <> "" Then ActualValor1 = Trim(tbPerCont.Text)
    End Sub
    Private Sub tbPerCont_Leave(sender As Object, e As EventArgs) Handles tbPerCont.Leave
        If Trim(tbPerCont.Text) <> ActualValor1 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub
    Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
        If Trim(tbPerPos.Text) <> "" Then ActualValor3 = Trim(tbPerPos.Text)
    End Sub
    Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave
        If Trim(tbPerPos.Text) <> ActualValor3 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub
    Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
        If Trim(mTelPCont.Text) <> "" Then ActualValor5 = Trim(mTelPCont.Text)
    End Sub
    Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
        If (Trim(mTelPCont.Text) <> ActualValor5 Or ContactoPendiente) And (mTelPCont.Text.Length = 0 Or mTelPCont.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub
    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
        If Trim(mPerPin.Text) <> "" Then ActualValor8 = Trim(mPerPin.Text)
    End Sub
    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
        If Trim(mPerPin.Text) <> ActualValor8 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub
    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        If Trim(tbDuenoRep.Text) <> "" Then ActualValor2 = Trim(tbDuenoRep.Text)
    End Sub
    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        If Trim(tbDuenoRep.Text) <> ActualValor2 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub
    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        If Trim(tbDuenoTit.Text) <> "" Then ActualValor6 = Trim(tbDuenoTit.Text)
    End Sub
    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        If Trim(tbDuenoTit.Text) <> ActualValor6 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub
    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        If Trim(mDuenoTel.Text) <> "" Then ActualValor7 = Trim(mDuenoTel.Text)
    End Sub
    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        If (Trim(mDuenoTel.Text) <> ActualValor7 Or ContactoPendiente) And (mDuenoTel.Text.Length = 0 Or mDuenoTel.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub
    Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
        If Trim(tbNumPtin.Text) <> "" Then ActualValor4 = Trim(tbNumPtin.Text)
    End Sub
    Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave
        If Trim(tbNumPtin.Text) <> ActualValor4 Then
            ' The PTIN goes to DatosPrep and its XML file, not to SysData.
            DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
            DatosPrepXmlSave()
            ActualValor4 = Trim(tbNumPtin.Text)
        End If
    End Sub
    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes all seven contact and signer fields in one UPDATE, whichever field changed, so every
    ''' Leave handler can call it. The UPDATE has no WHERE clause, so it sets these columns on every
    ''' SysData row. The SysDatos copies are assigned only after ExecuteNonQuery succeeds, so on an
    ''' error they keep their previous values and the next Leave of a contact field saves again.
    ''' </summary>
    Private Sub SavePersonaContacto()
        Dim cn1 = New MySqlConnection(ConnString)
        cn1.Open()
        Dim cm1 = cn1.CreateCommand

        Try
            sql = "UPDATE SysData SET DuenoNombre=@DuenoNombre, DuenoTitulo=@DuenoTitulo, DuenoTel=@DuenoTel, " _
            & "PerContacto=@PerContacto, PerPosicion=@PerPosicion, PerPin=@PerPin, PerContTel=@PerContTel"
            cm1.CommandText = sql
            cm1.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
            cm1.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
            cm1.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
            cm1.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
            cm1.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
            cm1.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
            cm1.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
            cm1.ExecuteNonQuery()
            SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            SysDatos.sPerCont = Trim(tbPerCont.Text)
            SysDatos.sPerPosi = Trim(tbPerPos.Text)
            SysDatos.sTelPCont = Trim(mTelPCont.Text)
            SysDatos.sPerPin = Trim(mPerPin.Text)
            ContactoPendiente = False

        Catch ex As Exception
            ' The error is shown after the connection is closed, and the connection is closed
            ' again after the Try on both paths.
            cn1.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ContactoPendiente = True
        End Try
        cn1.Close()
    End Sub
    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        ' Changing the year rebuilds the totals, except during the load (FlagStart) or while
        ' answer holds 156. Focus then moves to the print date.
        If FlagStart = True Or answer = 156 Then Exit Sub

        Preparar944PRX()

        mFecImp.Focus()
    End Sub
    '-----------------------------------Radio Buttons--------------------
    Private Sub Ck1_Click(sender As Object, e As EventArgs) Handles ck1.Click
        ' ck1 and ck2 work as an exclusive pair. FlagStart is raised while this handler changes
        ' the other boxes, so their own Click handlers return early instead of running again.
        ' Checking ck1 enables the ck4 group and clears and disables the ck5 group. Unchecking ck1
        ' does the reverse, even though ck2 stays unchecked.
        If FlagStart = True Then Exit Sub
        FlagStart = True
        ck2.Checked = False
        If ck1.Checked = True Then
            ck4a.Enabled = True : ck4a.ForeColor = Color.Black
            ck4b.Enabled = True : ck4b.ForeColor = Color.Black
            ck4c.Enabled = True : ck4c.ForeColor = Color.Black
            ck5a.Enabled = False : ck5a.ForeColor = Color.DimGray : ck5a.Checked = False
            ck5b.Enabled = False : ck5b.ForeColor = Color.DimGray : ck5b.Checked = False
            ck5c.Enabled = False : ck5c.ForeColor = Color.DimGray : ck5c.Checked = False
            ck5d.Enabled = False : ck5d.ForeColor = Color.DimGray : ck5d.Checked = False
        End If

        If ck1.Checked = False Then
            ck4a.Enabled = False : ck4a.ForeColor = Color.DimGray : ck4a.Checked = False
            ck4b.Enabled = False : ck4b.ForeColor = Color.DimGray : ck4b.Checked = False
            ck4c.Enabled = False : ck4c.ForeColor = Color.DimGray : ck4c.Checked = False
            ck5a.Enabled = True : ck5a.ForeColor = Color.Black
            ck5b.Enabled = True : ck5b.ForeColor = Color.Black
            ck5c.Enabled = True : ck5c.ForeColor = Color.Black
            ck5d.Enabled = True : ck5d.ForeColor = Color.Black
        End If
        FlagStart = False
    End Sub
    Private Sub Ck2_Click(sender As Object, e As EventArgs) Handles ck2.Click
        ' Mirrors Ck1_Click. Checking ck2 enables the ck5 group and clears the ck4 group.
        ' Unchecking ck2 clears and disables the ck5 group but leaves the ck4 group as it was.
        If FlagStart = True Then Exit Sub
        FlagStart = True
        ck1.Checked = False
        If ck2.Checked = True Then
            ck5a.Enabled = True : ck5a.ForeColor = Color.Black
            ck5b.Enabled = True : ck5b.ForeColor = Color.Black
            ck5c.Enabled = True : ck5c.ForeColor = Color.Black
            ck5d.Enabled = True : ck5d.ForeColor = Color.Black
            ck4a.Enabled = False : ck4a.ForeColor = Color.DimGray : ck4a.Checked = False
            ck4b.Enabled = False : ck4b.ForeColor = Color.DimGray : ck4b.Checked = False
            ck4c.Enabled = False : ck4c.ForeColor = Color.DimGray : ck4c.Checked = False
        End If
        If ck2.Checked = False Then
            ck5a.Enabled = False : ck5a.ForeColor = Color.DimGray : ck5a.Checked = False
            ck5b.Enabled = False : ck5b.ForeColor = Color.DimGray : ck5b.Checked = False
            ck5c.Enabled = False : ck5c.ForeColor = Color.DimGray : ck5c.Checked = False
            ck5d.Enabled = False : ck5d.ForeColor = Color.DimGray : ck5d.Checked = False
        End If
        FlagStart = False
    End Sub

    '------------------------Telefono baerla-------------------
    Private Sub mTelPCont_KeyUp(sender As Object, e As KeyEventArgs) Handles mDuenoTel.KeyUp, mTelPCont.KeyUp

        ' The numeric keypad plus key empties the phone field. Otherwise the text goes through the
        ' shared c to VerNumTelefono, which reports failure with answer = 255. On failure the
        ' field is emptied and focus goes back to it.
        If e.KeyCode = Keys.Add Then sender.text = "" : Exit Sub

        c = sender.text
        VerNumTelefono()
        If answer = 255 Then
            sender.text = ""
            sender.Focus()
        End If
    End Sub
    Private Sub CheckTelComplete(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles mDuenoTel.Validating, mTelPCont.Validating
        ' An empty phone number passes, so the phone stays optional. Fewer than 10 characters
        ' wipes the field and puts focus back on it.
        c = sender.text
        If c.Length = 0 Then Exit Sub
        If c.Length < 10 Then
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    Private Sub MFecImp_Leave(sender As Object, e As EventArgs) Handles mFecImp.Leave
        VerFechaImp()
    End Sub

    Private Sub MFecImp_Validated(sender As Object, e As EventArgs) Handles mFecImp.Validated
        If FlagStart = True Then Exit Sub
        If mFecImp.Focused Then VerFechaImp()
    End Sub
    ''' <summary>
    ''' Applies the same rules as VerFechaError to the print date, using the same CurValue, f and tr
    ''' shared values.
    ''' </summary>
    Private Sub VerFechaImp()
        f = mFecImp.Text
        If f = "" Then Exit Sub
        If Len(f) <> 6 And Len(f) <> 8 Then
            mFecImp.Text = CurValue
            mFecImp.Focus()
            Exit Sub
        End If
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
        mFecImp.Text = f
    End Sub


    '--------register year preparation and display last year information on top
    Private Sub Preparar944PRX()
        ' The chosen year becomes both AnoInUse and AnoDefault. For 2025, valor1 is "202501",
        ' valor2 is "202512", and f is "20251201" when ReadPorcientosSegunFecha runs.
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        ClearScreen()
        valor1 = AnoInUse & "01"
        valor2 = AnoInUse & "12"
        f = valor2 & "01"
        ReadPorcientosSegunFecha()

        ' ClearTotales runs before the query. GetCantidadPorAno also zeroes the four totals
        ' itself, so a failed query leaves them at 0.
        ClearTotales()
        GetCantidadPorAno()

        ' On a query failure answer is reset to 0 and the lines keep the zeros set by ClearScreen.
        If answer = 255 Then answer = 0 : Exit Sub

        un01.Value = FormatNumber(TPagos, 2)
        un03.Value = FormatNumber(TSegSocA, 2)
        un05.Value = FormatNumber(TMedicaA, 2)
        un06.Value = FormatNumber(TDma, 2)
    End Sub
    Private Sub GetCantidadPorAno()
        TPagos = 0 : TSegSocA = 0 : TMedicaA = 0 : TDma = 0 : answer = 0
        ' COALESCE turns a year with no payrolls into 0 instead of NULL, so the Decimal
        ' conversions below never receive DBNull.
        sql = "SELECT COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(TotSujSS),0) AS " _
        & "TSegSocA, COALESCE(SUM(TotSujMR),0) AS TMedicaA, COALESCE(SUM(TotSujMR2),0) AS " _
        & "TMedicaB FROM Nominas WHERE FechaNM BETWEEN @Desde AND @Hasta"

        Try
            Using cn As New MySqlConnector.MySqlConnection(ConnString)
                cn.Open()
                Using cm As New MySqlCommand(sql, cn)
                    ' Dates are bound as strings. For 2025, @Desde is "20250101" and @Hasta is
                    ' "20251231", so the BETWEEN covers the year only when FechaNM compares in
                    ' yyyyMMdd order.
                    cm.Parameters.AddWithValue("@Desde", valor1 & "01")
                    cm.Parameters.AddWithValue("@Hasta", valor2 & "31")
                    Using dr = cm.ExecuteReader
                        If dr.Read Then
                            TPagos = CType(dr("TPagos"), Decimal)
                            TSegSocA = CType(dr("TSegSocA"), Decimal)
                            TMedicaA = CType(dr("TMedicaA"), Decimal)
                            TDma = CType(dr("TMedicaB"), Decimal)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' answer = 255 tells Preparar944PRX to stop before filling the lines.
            answer = 255
        End Try
    End Sub

    ''' <summary>
    ''' A key released in any reported-amount editor (un) or adjustment editor (unC) recalculates
    ''' every line, so the totals always match the visible fields.
    ''' </summary>
    Private Sub SumarCantidades(sender As Object, e As KeyEventArgs) Handles un01.KeyUp, un02.KeyUp, un03.KeyUp, un04.KeyUp, un05.KeyUp, un06.KeyUp, un07.KeyUp, un08.KeyUp, unC01.KeyUp, unC02.KeyUp, unC03.KeyUp, unC04.KeyUp, unC05.KeyUp, unC06.KeyUp, unC07.KeyUp, unC08.KeyUp
        SumarTodasLasCantidades()
    End Sub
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

        unE02.Value = unD02.Value

        valcal = Math.Round((unD03.Value * pSSoPat), 2) : unE03.Value = valcal
        valcal = Math.Round((unD04.Value * pSSoPat), 2) : unE04.Value = valcal
        valcal = Math.Round((unD05.Value * pMedPat), 2) : unE05.Value = valcal
        valcal = Math.Round((unD06.Value * 0.009), 2) : unE06.Value = valcal

        ' unE12 is the sum of column E. ub2 refuses to print while it is 0, so the return prints
        ' only once these fields have produced a total.
        unE12.Value = unE02.Value + unE03.Value + unE04.Value + unE05.Value + unE06.Value + unE07.Value + unE08.Value

    End Sub


End Class
