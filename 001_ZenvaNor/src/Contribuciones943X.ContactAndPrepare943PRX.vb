Imports MySqlConnector
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports PrintUseControl
Imports GnosticePrintUsisPrev
Imports GnosticePrint2
Imports PrintDocument = System.Drawing.Printing.PrintDocument
Imports System.Drawing.Text
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Contribuciones943X
    Inherits System.Windows.Forms.Form

    Private Sub tbPerCont_Leave(sender As Object, e As EventArgs) Handles tbPerCont.Leave
        ' A change to any one contact field saves all seven SysData contact columns. The stored
        ' value is refreshed afterwards, so leaving again without an edit does not write again
        ' unless the last save failed.
        If (Trim(tbPerCont.Text) <> ActualValor1) Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

    Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
        ' Empty text is not recorded on Enter, so the value kept from the previous Leave stays in
        ' place for comparison.
        If (Trim(tbPerPos.Text) <> "") Then ActualValor3 = Trim(tbPerPos.Text)
    End Sub

    Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave
        If (Trim(tbPerPos.Text) <> ActualValor3) Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
        If (Trim(mTelPCont.Text) <> "") Then ActualValor5 = Trim(mTelPCont.Text)
    End Sub

    Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
        If ((Trim(mTelPCont.Text) <> ActualValor5) Or ContactoPendiente) And (mTelPCont.Text.Length = 0 Or mTelPCont.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
        If (Trim(mPerPin.Text) <> "") Then ActualValor8 = Trim(mPerPin.Text)
    End Sub

    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
        If (Trim(mPerPin.Text) <> ActualValor8) Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        If (Trim(tbDuenoRep.Text) <> "") Then ActualValor2 = Trim(tbDuenoRep.Text)
    End Sub

    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        If (Trim(tbDuenoRep.Text) <> ActualValor2) Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub

    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        If (Trim(tbDuenoTit.Text) <> "") Then ActualValor6 = Trim(tbDuenoTit.Text)
    End Sub

    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        If (Trim(tbDuenoTit.Text) <> ActualValor6) Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        If (Trim(mDuenoTel.Text) <> "") Then ActualValor7 = Trim(mDuenoTel.Text)
    End Sub

    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        If ((Trim(mDuenoTel.Text) <> ActualValor7) Or ContactoPendiente) And (mDuenoTel.Text.Length = 0 Or mDuenoTel.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub

    Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
        If (Trim(tbNumPtin.Text) <> "") Then ActualValor4 = Trim(tbNumPtin.Text)
    End Sub

    Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave
        If (Trim(tbNumPtin.Text) <> ActualValor4) Then
            ' The PTIN is not part of SysData. It goes into DatosPrep and is persisted by
            ' DatosPrepXmlSave instead of by SavePersonaContacto.
            DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
            DatosPrepXmlSave()
            ActualValor4 = Trim(tbNumPtin.Text)
        End If
    End Sub

    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes all owner and contact fields from their current text in one UPDATE, whichever field
    ''' triggered it. The statement has no WHERE clause, so it sets these columns on every row of
    ''' SysData.
    ''' </summary>
    Private Sub SavePersonaContacto()
        Try
            sql = "UPDATE SysData SET DuenoNombre=@DuenoNombre, DuenoTitulo=@DuenoTitulo, DuenoTel=@DuenoTel, PerContacto=@PerContacto, PerPosicion=@PerPosicion, PerPin=@PerPin, PerContTel=@PerContTel"
            Using Dbcon As New MySqlConnection(ConnString)
                Dbcon.Open()
                Using cmd As New MySqlCommand(sql, Dbcon)
                    cmd.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
                    cmd.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
                    cmd.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
                    cmd.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
                    cmd.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
                    cmd.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
                    cmd.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            ' The in-memory SysDatos copies are updated only after ExecuteNonQuery succeeds. If
            ' the update throws, they keep their old values, the error message is shown and the
            ' next Leave of a contact field saves again.
            SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            SysDatos.sPerCont = Trim(tbPerCont.Text)
            SysDatos.sPerPosi = Trim(tbPerPos.Text)
            SysDatos.sTelPCont = Trim(mTelPCont.Text)
            SysDatos.sPerPin = Trim(mPerPin.Text)
            ContactoPendiente = False
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ContactoPendiente = True
        End Try
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        ' Nothing is reloaded while FlagStart is set or answer is 156. Otherwise the year's data
        ' is rebuilt and focus moves to the print-date box.
        If (FlagStart Or answer = 156) Then : Exit Sub : End If

        Preparar943PRX()
        mFecImp.Focus()
    End Sub

    Private Sub Ck1_Click(sender As Object, e As EventArgs) Handles ck1.Click
        ' FlagStart is raised for the whole handler, so handlers that test it, such as the
        ' Validated events and the year combo, skip their work while the boxes are being reset.
        If (FlagStart) Then : Exit Sub : End If
        FlagStart = True

        ' ck1 and ck2 exclude each other: clicking one always clears the other. Checked = 0 relies
        ' on implicit conversion to False.
        ck2.Checked = 0

        ' When ck1 is checked, the 4a–4c group becomes available and the 5a–5d group is disabled,
        ' greyed and cleared. When ck1 is unchecked, 4a–4c are cleared and 5a–5d are re-enabled
        ' but left unchecked.
        If (ck1.Checked) Then
            ck4a.Enabled = 1 : ck4a.ForeColor = Color.Black
            ck4b.Enabled = 1 : ck4b.ForeColor = Color.Black
            ck4c.Enabled = 1 : ck4c.ForeColor = Color.Black

            ck5a.Enabled = 0 : ck5a.ForeColor = Color.DimGray : ck5a.Checked = 0
            ck5b.Enabled = 0 : ck5b.ForeColor = Color.DimGray : ck5b.Checked = 0
            ck5c.Enabled = 0 : ck5c.ForeColor = Color.DimGray : ck5c.Checked = 0
            ck5d.Enabled = 0 : ck5d.ForeColor = Color.DimGray : ck5d.Checked = 0
        End If

        If (ck1.Checked = 0) Then
            ck4a.Enabled = 0 : ck4a.ForeColor = Color.DimGray : ck4a.Checked = 0
            ck4b.Enabled = 0 : ck4b.ForeColor = Color.DimGray : ck4b.Checked = 0
            ck4c.Enabled = 0 : ck4c.ForeColor = Color.DimGray : ck4c.Checked = 0

            ck5a.Enabled = 1 : ck5a.ForeColor = Color.Black
            ck5b.Enabled = 1 : ck5b.ForeColor = Color.Black
            ck5c.Enabled = 1 : ck5c.ForeColor = Color.Black
            ck5d.Enabled = 1 : ck5d.ForeColor = Color.Black
        End If

        FlagStart = 0
    End Sub

    Private Sub Ck2_Click(sender As Object, e As EventArgs) Handles ck2.Click
        If (FlagStart) Then : Exit Sub : End If
        FlagStart = True

        ck1.Checked = 0

        ' This mirrors Ck1_Click: checking ck2 enables 5a–5d and clears 4a–4c. Unchecking ck2
        ' disables and clears 5a–5d but leaves 4a–4c disabled, so after that neither group can be
        ' used until ck1 or ck2 is checked again.
        If (ck2.Checked) Then
            ck5a.Enabled = 1 : ck5a.ForeColor = Color.Black
            ck5b.Enabled = 1 : ck5b.ForeColor = Color.Black
            ck5c.Enabled = 1 : ck5c.ForeColor = Color.Black
            ck5d.Enabled = 1 : ck5d.ForeColor = Color.Black

            ck4a.Enabled = 0 : ck4a.ForeColor = Color.DimGray : ck4a.Checked = 0
            ck4b.Enabled = 0 : ck4b.ForeColor = Color.DimGray : ck4b.Checked = 0
            ck4c.Enabled = 0 : ck4c.ForeColor = Color.DimGray : ck4c.Checked = 0
        End If

        If (ck2.Checked = 0) Then
            ck5a.Enabled = 0 : ck5a.ForeColor = Color.DimGray : ck5a.Checked = 0
            ck5b.Enabled = 0 : ck5b.ForeColor = Color.DimGray : ck5b.Checked = 0
            ck5c.Enabled = 0 : ck5c.ForeColor = Color.DimGray : ck5c.Checked = 0
            ck5d.Enabled = 0 : ck5d.ForeColor = Color.DimGray : ck5d.Checked = 0
        End If

        FlagStart = 0
    End Sub

    ''' <summary>
    ''' Shared by both phone boxes through the late-bound sender. The numeric keypad plus key
    ''' empties the box. Any other key copies the text into c for VerNumTelefono, and an answer of
    ''' 255 clears the box and returns focus to it.
    ''' </summary>
    Private Sub mTelPCont_KeyUp(sender As Object, e As KeyEventArgs) Handles mDuenoTel.KeyUp, mTelPCont.KeyUp
        If (e.KeyCode = Keys.Add) Then
            sender.Text = ""
        Else
            c = sender.Text
            VerNumTelefono()
            If (answer = 255) Then
                sender.Text = ""
                sender.Focus()
            End If
        End If
    End Sub

    Private Sub MFecImp_Leave(sender As Object, e As EventArgs) Handles mFecImp.Leave
        ' The date is checked on Leave and again on Validated. The Validated check runs only while
        ' the box still has focus and FlagStart is not set.
        VerFechaImp()
    End Sub

    Private Sub MFecImp_Validated(sender As Object, e As EventArgs) Handles mFecImp.Validated
        If (FlagStart) Then : Exit Sub : End If
        If (mFecImp.Focused) Then VerFechaImp()
    End Sub

    ''' <summary>
    ''' An empty box is accepted as is. Any other text must be 6 or 8 characters long: "031524"
    ''' passes to the date checks, while a 7-character entry is replaced with CurValue and keeps
    ''' focus.
    ''' </summary>
    Private Sub VerFechaImp()
        f = mFecImp.Text
        If (f = "") Then : Exit Sub : End If
        If (Len(f) <> 6) And (Len(f) <> 8) Then
            mFecImp.Text = CurValue
            mFecImp.Focus()
        Else
            ' VerificarFechaEsp reports through the shared tr, and 255 rejects the date.
            ' VerifyFechaFutura then returns its own verdict into tr. Only when both pass is f
            ' written back into the box.
            VerificarFechaEsp(f)
            If (tr = 255) Then
                mFecImp.Text = CurValue
                mFecImp.Focus()
            Else
                tr = VerifyFechaFutura(f)
                If (tr = 255) Then
                    mFecImp.Text = CurValue
                    mFecImp.Focus()
                Else : mFecImp.Text = f
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on Validating for both phone boxes. An empty number is allowed, but any text shorter
    ''' than 10 characters, for example "787555" with 6, is wiped and focus is sent back. e.Cancel
    ''' is never set.
    ''' </summary>
    Private Sub CheckTelComplete(sender As Object, e As CancelEventArgs) Handles mDuenoTel.Validating, mTelPCont.Validating
        c = sender.text
        If (c.Length = 0) Then : Exit Sub : End If
        If (c.Length < 10) Then
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The selected year becomes both AnoInUse and AnoDefault before the screen is cleared. For
    ''' 2023, valor1 is "202301", valor2 is "202312" and f is "20231201"; f is set before
    ''' ReadPorcientosSegunFecha is called.
    ''' </summary>
    Private Sub Preparar943PRX()
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        ClearScreen()
        valor1 = AnoInUse & "01"
        valor2 = AnoInUse & "12"
        f = valor2 & "01"
        ReadPorcientosSegunFecha()
        ClearTotales()
        GetCantidadPorAno()

        ' If the payroll read fails, the screen stays cleared and answer is reset to 0, so the 255
        ' does not linger for later checks.
        If (answer = 255) Then
            answer = 0
            Exit Sub
        End If

        ' Only the first three rows are filled from payroll: TDma, read from the TMedicaB column,
        ' goes to un03. Rows 04 and 05 stay as ClearScreen left them until typed.
        un01.Value = FormatNumber(TSegSocA, 2)
        un02.Value = FormatNumber(TMedicaA, 2)
        un03.Value = FormatNumber(TDma, 2)

        SumarTodasLasCantidades()
    End Sub

    Private Sub GetCantidadPorAno()
        ' The range is half-open on yyyymmdd strings: for 2023 it covers "20230101" up to, but not
        ' including, "20240101", so 31 December is included.
        Dim FechaDesde As String = AnoInUse & "0101"
        Dim FechaHasta As String = CStr(CInt(AnoInUse) + 1) & "0101"
        ' COALESCE makes each SUM return 0 when the year has no payroll rows, so Read still yields
        ' one row and the totals become zero rather than DBNull.
        sql = "SELECT COALESCE(SUM(TotSujSA),0) AS TSegSocA, COALESCE(SUM(TotSujMA),0) AS TMedicaA, COALESCE(SUM(TotSujMA2),0) AS TMedicaB FROM Nominas WHERE FechaNM>=@FechaDesde AND FechaNM<@FechaHasta"

        Try
            Using Dbcon As New MySqlConnection(ConnString)
                Dbcon.Open()
                Using cmd As New MySqlCommand(sql, Dbcon)
                    cmd.Parameters.AddWithValue("@FechaDesde", FechaDesde)
                    cmd.Parameters.AddWithValue("@FechaHasta", FechaHasta)
                    Using dtrX As MySqlDataReader = cmd.ExecuteReader()

                        If dtrX.Read() Then
                            TSegSocA = dtrX.Item("TSegSocA")
                            TMedicaA = dtrX.Item("TMedicaA")
                            TDma = dtrX.Item("TMedicaB")
                        End If
                    End Using
                End Using
            End Using
        Catch Ure As Exception
            ' Any failure, including a connection or SQL error, shows the "NoExistenSalAgri"
            ' message and sets answer to 255 for Preparar943PRX to detect.
            MsgId = "NoExistenSalAgri"
            ErrMsgDialog.ShowDialog()
            answer = 255
        End Try
    End Sub

    ''' <summary>
    ''' Every key released in a starting or correction box recomputes all rows, so the differences
    ''' and totals follow the typing.
    ''' </summary>
    Private Sub SumarCantidades(sender As Object, e As KeyEventArgs) Handles unC04.KeyUp, unC03.KeyUp, unC05.KeyUp, unC02.KeyUp, unC01.KeyUp, un03.KeyUp, un02.KeyUp, un01.KeyUp, un05.KeyUp, un04.KeyUp
        SumarTodasLasCantidades()
    End Sub

    ''' <summary>
    ''' Each difference is the starting amount minus the correction and may be negative. Rows 01 and
    ''' 02 apply pSSoPat and pMedPat, row 03 applies a fixed 0.009, and rows 04 and 05 copy the
    ''' difference unchanged.
    ''' </summary>
    Private Sub SumarTodasLasCantidades()
        unD01.Value = un01.Value - unC01.Value
        unD02.Value = un02.Value - unC02.Value
        unD03.Value = un03.Value - unC03.Value
        unD04.Value = un04.Value - unC04.Value
        unD05.Value = un05.Value - unC05.Value

        valcal = Math.Round(unD01.Value * pSSoPat, 2)
        unE01.Value = valcal
        valcal = Math.Round(unD02.Value * pMedPat, 2)
        unE02.Value = valcal
        ' For example, un03 10,000 and unC03 8,000 give unD03 2,000 and unE03 18.00. Math.Round
        ' uses banker's rounding here, so a value exactly halfway between two cents goes to the
        ' even one.
        valcal = Math.Round(unD03.Value * 0.009, 2)
        unE03.Value = valcal
        unE04.Value = unD04.Value
        unE05.Value = unD05.Value

        ' The total adds the already rounded row results, so it can differ by a cent from rounding
        ' the unrounded sum.
        unE12.Value = unE01.Value + unE02.Value + unE03.Value + unE04.Value + unE05.Value
    End Sub

    Private Sub MFecError_Leave(sender As Object, e As EventArgs) Handles mFecError.Leave
        ' A rejected date leaves tr at 255, and this handler resets it to 0, so the shared flag
        ' does not stay at 255 after leaving this box.
        VerFechaError()
        If (tr = 255) Then
            tr = 0
        End If
    End Sub

    Private Sub MFecError_Validated(sender As Object, e As EventArgs) Handles mFecError.Validated
        If (FlagStart) Then : Exit Sub : End If
        If (mFecError.Focused) Then VerFechaError()
    End Sub

    ''' <summary>
    ''' Applies the same length, VerificarFechaEsp and VerifyFechaFutura checks as VerFechaImp. A
    ''' rejected entry falls back to CurValue and keeps focus.
    ''' </summary>
    Private Sub VerFechaError()
        f = mFecError.Text
        If (f = "") Then : Exit Sub : End If
        If (Len(f) <> 6) And (Len(f) <> 8) Then
            mFecError.Text = CurValue
            mFecError.Focus()
        Else
            VerificarFechaEsp(f)
            If (tr = 255) Then
                mFecError.Text = CurValue
                mFecError.Focus()
            Else
                tr = VerifyFechaFutura(f)
                If (tr = 255) Then
                    mFecError.Text = CurValue
                    mFecError.Focus()
                Else : mFecError.Text = f
                End If
            End If
        End If
    End Sub


End Class
