Imports MySqlConnector

Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites EmpSort and TransVer for every code in ListBox1, in list order, then reloads the
    ''' employees and the active list so the screen shows the new order.
    ''' </summary>
    Private Sub Sortear()
        Dim conn As New MySqlConnection(ConnString)
        Dim comm As MySqlCommand = conn.CreateCommand

        comm.CommandText = "SELECT MAX(TransVer) as Fb FROM Empleados"
        conn.Open()

        rd = comm.ExecuteReader
        ' If reading the maximum fails, the reader and connection are closed, the error is shown
        ' and nothing is renumbered.
        Try
            rd.Read()
            Fb = rd("Fb")
            rd.Close()
            conn.Dispose()
        Catch ex As Exception
            rd.Close()
            conn.Dispose()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try

        ' The wait cursor is reset on both the success path and the error path below.
        Me.Cursor = Cursors.WaitCursor

        Try

            valx = 0
            ' One connection serves every UPDATE in the loop, and Using disposes it even when an
            ' update throws.
            Using updConn As New MySqlConnection(ConnString)
                updConn.Open()
                For i = 0 To ListBox1.Items.Count - 1
                    ' The item text itself is used as the codigo in the WHERE clause, so it must
                    ' equal the stored code exactly.
                    valor = ListBox1.Items(i)
                    TotEmpActiveID()
                    ' Each row gets the next number above the previous maximum. For example, a
                    ' maximum of 40 and three list items give TransVer values of 41, 42 and 43, in
                    ' list order.
                    Fb += 1
                    ' PadLeft only adds zeros and never truncates. An IDNumber of 12 becomes
                    ' "0000012", and an 8-digit number is written unchanged.
                    Dim IdNum As String = IDNumber.ToString.PadLeft(7, "0")
                    ' A new command per row keeps AddWithValue from adding a second @EmpSort to
                    ' parameters left over from the previous row.
                    Using updComm As MySqlCommand = updConn.CreateCommand
                        updComm.CommandText = "UPDATE Empleados SET EmpSort=@EmpSort, TransVer=@TransVer" &
                                              " WHERE codigo=@Codigo"
                        updComm.Parameters.AddWithValue("@EmpSort", IdNum)
                        updComm.Parameters.AddWithValue("@TransVer", Fb)
                        updComm.Parameters.AddWithValue("@Codigo", CStr(valor))
                        updComm.ExecuteNonQuery()
                    End Using
                    ' valx counts the rows sent to the database so far.
                    valx += 1
                Next i
            End Using

            ReadEmpleados()
            FillActiveList()


        Catch ex As Exception
            ' The updates run without a transaction, so rows written before the failing one keep
            ' their new EmpSort and TransVer.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' This handler is shared by the Validating events of many fields. It compares the control
    ''' being left with CurValue and never sets e.Cancel, so focus always moves on.
    ''' </summary>
    Private Sub ValForChanges(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles _
        tbApePat.Validating, tbApeMat.Validating, tbNombre.Validating, tbCodigo.Validating, tbInicial.Validating,
        tbDep.Validating, tbProy.Validating, tbCat.Validating, tbPosOcupa.Validating, tbNuevoCod.Validating,
        tbPrest1.Validating, tbPrest2.Validating, tbRet1.Validating, tbRet2.Validating,
        tbPresDesc1.Validating, tbPresDesc2.Validating, tbI01.Validating, tbI02.Validating, tbI03.Validating,
        tbI04.Validating, tbI05.Validating, tbI06.Validating, tbI07.Validating, tbI08.Validating, tbI09.Validating,
        tbExtension.Validating, tbDedDesc1.Validating, tbDedDesc2.Validating, tbDedDesc3.Validating,
        tbD01.Validating, tbD02.Validating, tbD03.Validating, tbD04.Validating, tbD05.Validating, tbD06.Validating,
        tbD07.Validating, tbD08.Validating, tbD09.Validating, tbDed1.Validating, tbDed2.Validating, tbDed3.Validating,
        tbPrestOrg1.Validating, tbPrestOrg2.Validating, tbEnf.Validating, tbDirP1.Validating, tbDirP2.Validating,
        tbMunP.Validating, tbCantIncTx.Validating, tbPorcIncTx.Validating, tbConc.Validating, tbVac.Validating,
        tbLic.Validating, tbDepen.Validating

        ' While FlagStart is True, no change is recorded. The ck7 and ck9 handlers also set it
        ' around their own updates.
        If FlagStart Then
            Exit Sub
        End If

        ' sender is typed Object, so .text is resolved at run time and works for any of the listed
        ' controls.
        If sender.text <> CurValue Then TTr = True

    End Sub

    ''' <summary>
    ''' The Dep, Proy and Cat lists each copy the clicked item into their text box, hide themselves
    ''' and pass focus along the chain tbProy, tbCat, tbTip1.
    ''' </summary>
    Private Sub lbDep_Click(sender As System.Object, e As System.EventArgs) Handles lbDep.Click
        valor = lbDep.SelectedItem
        ' The loop confirms the selection matches one of the items before it is copied. A click
        ' that selects nothing leaves the list visible.
        For i As Integer = 0 To lbDep.Items.Count - 1
            If valor = lbDep.Items(i).ToString Then
                tbDep.Text = valor
                lbDep.Visible = False
                tbProy.Focus()
                Exit For
            End If
        Next
    End Sub

    Private Sub lbProy_Click(sender As System.Object, e As System.EventArgs) Handles lbProy.Click
        valor = lbProy.SelectedItem
        For i As Integer = 0 To lbProy.Items.Count - 1
            If valor = lbProy.Items(i).ToString Then
                tbProy.Text = valor
                lbProy.Visible = False
                tbCat.Focus()
                Exit For
            End If
        Next
    End Sub

    Private Sub lbCat_Click(sender As System.Object, e As System.EventArgs) Handles lbCat.Click
        valor = lbCat.SelectedItem
        For i As Integer = 0 To lbCat.Items.Count - 1
            If valor = lbCat.Items(i).ToString Then
                tbCat.Text = valor
                lbCat.Visible = False
                tbTip1.Focus()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' CkE1 and CkE2 exclude each other. Either click clears all three radio buttons. CkE1 enables
    ''' rb2 and rb3, while CkE2 disables only rb2. Unchecking either leaves the enabled states as
    ''' they were.
    ''' </summary>
    Private Sub CkE1_Click(sender As System.Object, e As System.EventArgs) Handles CkE1.Click
        rb1.Checked = False
        rb2.Checked = False
        rb3.Checked = False
        If CkE1.Checked = True Then
            CkE2.Checked = False
            rb2.Enabled = True
            rb3.Enabled = True
        End If
        ' FocusOption also runs when a radio button that was checked gets unchecked here and sends
        ' focus to tbPosOcupa. This line then moves focus to mNumSS, so mNumSS always ends up with
        ' focus.
        mNumSS.Focus()
    End Sub

    Private Sub CkE2_Click(sender As System.Object, e As System.EventArgs) Handles CkE2.Click
        rb1.Checked = False
        rb2.Checked = False
        rb3.Checked = False
        If CkE2.Checked = True Then
            CkE1.Checked = False
            rb2.Enabled = False
        End If
        mNumSS.Focus()
    End Sub

    Private Sub FocusAfterClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ck1.Click, ck2.Click,
                                                                                             ck3.Click, ck4.Click,
                                                                                             ck5.Click, ck6.Click,
                                                                                             ck8.Click
        tbEnf.Focus()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for changes made in code as well as by the user, so unchecking ck7 or
    ''' ck9 from the other's handler also moves focus here.
    ''' </summary>
    Private Sub FocusOption(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged,
                                                                                        rb2.CheckedChanged,
                                                                                        rb3.CheckedChanged,
                                                                                        ck7.CheckedChanged,
                                                                                        ck9.CheckedChanged
        tbPosOcupa.Focus()
    End Sub

    ''' <summary>
    ''' This handler is shared by tbEmail and tbZip4, but it always checks tbEmail, even when
    ''' leaving tbZip4. An empty e-mail is accepted.
    ''' </summary>
    Private Sub ValidateForEmail(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbEmail.Validating,
                                                                                            tbZip4.Validating
        If tbEmail.Text <> "" Then
            If Not EmailAddressCheck(tbEmail.Text) Then
                MsgId = "WrongEmail"
                ' The error shows and focus returns to tbEmail, but validation is not cancelled.
                ' Unlike ValForChanges, change tracking below ignores FlagStart.
                ErrMsgDialog.ShowDialog()
                tbEmail.Focus()
            End If
        End If
        If sender.text <> CurValue Then TTr = True
    End Sub

    ''' <summary>
    ''' If FlagStart is already True on entry, the click only clears it and changes nothing else.
    ''' Otherwise the flag is held while the fields are adjusted and cleared in both branches.
    ''' </summary>
    Private Sub ck7_click(sender As System.Object, e As System.EventArgs) Handles ck7.Click
        If FlagStart Then
            FlagStart = False
            Exit Sub
        End If

        FlagStart = True
        ' Unchecking ck7 clears tbPorcIncTx. Checking it unchecks ck9, so at most one of ck7 and
        ' ck9 is checked.
        If ck7.Checked = False Then
            tbPorcIncTx.Text = ""
            FlagStart = False
        ElseIf ck7.Checked = True Then
            ck9.Checked = False
            FlagStart = False
        End If

    End Sub

    Private Sub ck9_Click(sender As System.Object, e As System.EventArgs) Handles ck9.Click
        If FlagStart Then
            FlagStart = False
            Exit Sub
        End If

        FlagStart = True
        ' Checking ck9 clears tbPorcIncTx and unchecks ck7. Unchecking ck9 clears tbCantIncTx
        ' instead.
        If ck9.Checked Then
            tbPorcIncTx.Text = ""
            ck7.Checked = False
            FlagStart = False
        ElseIf ck9.Checked = False Then
            tbCantIncTx.Text = ""
            ck7.Checked = False
            FlagStart = False
        End If
    End Sub

    ''' <summary>
    ''' ckP1/ckP2 and ckP3/ckP4 form two pairs that exclude each other. Unchecking a box leaves its
    ''' partner alone, so a pair can end up with neither checked. ub25_Click rejects that when
    ''' account numbers are present.
    ''' </summary>
    Private Sub ckP1_Click(sender As System.Object, e As System.EventArgs) Handles ckP1.Click
        If ckP1.Checked Then
            ckP2.Checked = False
        End If
    End Sub

    Private Sub ckP2_Click(sender As System.Object, e As System.EventArgs) Handles ckP2.Click
        If ckP2.Checked Then
            ckP1.Checked = False
        End If
    End Sub

    Private Sub ckP3_Click(sender As System.Object, e As System.EventArgs) Handles ckP3.Click
        If ckP3.Checked Then
            ckP4.Checked = False
        End If
    End Sub

    Private Sub ckP4_Click(sender As System.Object, e As System.EventArgs) Handles ckP4.Click
        If ckP4.Checked Then
            ckP3.Checked = False
        End If
    End Sub

    Private Sub cb1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cb1.MouseClick
        ' Any mouse click counts as an edit, even one that leaves the selection unchanged.
        TTr = True
    End Sub

    Private Sub mFechaCese_Leave(sender As System.Object, e As System.EventArgs) Handles mFechaCese.Leave
        tbNombre.Focus()
    End Sub

    Private Sub ub21_Click(sender As System.Object, e As System.EventArgs) Handles ub21.Click
        Panel2.Enabled = False
        Panel9.Visible = True
        Panel9.BringToFront()
    End Sub

    Private Sub ub22_Click(sender As System.Object, e As System.EventArgs) Handles ub22.Click
        ' An empty PrevFdo leaves the current cb1 text as it is.
        If PrevFdo <> "" Then cb1.Text = PrevFdo
        mFechaNac.Focus()
    End Sub

    ''' <summary>
    ''' This opens the direct-deposit panel over Panel2 and disables Panel2 until ub25_Click accepts
    ''' the entries.
    ''' </summary>
    Private Sub ub23_Click(sender As System.Object, e As System.EventArgs) Handles ub23.Click
        ' If either account number is blank, all four options are cleared so that a half-filled
        ' entry starts clean.
        If Trim(mNR1.Text) = "" Or Trim(mNR2.Text) = "" Then
            ckP1.Checked = False
            ckP2.Checked = False
            ckP3.Checked = False
            ckP4.Checked = False
        End If
        Panel10.BringToFront()
        Panel10.Visible = True
        Panel2.Enabled = False
        mNR1.Focus()
    End Sub

    ''' <summary>
    ''' Clears every direct-deposit entry. ub25_Click then accepts the empty state.
    ''' </summary>
    Private Sub ub24_Click(sender As System.Object, e As System.EventArgs) Handles ub24.Click
        mNR1.Text = ""
        mNR2.Text = ""
        ckP1.Checked = False
        ckP2.Checked = False
        ckP3.Checked = False
        ckP4.Checked = False
        mNR1.Focus()
    End Sub

    ''' <summary>
    ''' All fields empty and no boxes checked is accepted as no direct deposit. Otherwise both
    ''' numbers are required, one box from each pair must be checked, and mNR1 must trim to exactly
    ''' 9 characters. For example, mNR1 "123456789", a filled mNR2, ckP1 and ckP3 pass.
    ''' </summary>
    Private Sub ub25_Click(sender As System.Object, e As System.EventArgs) Handles ub25.Click
        If Trim(mNR1.Text) = "" And Trim(mNR2.Text) = "" And _
            ckP1.Checked = False And ckP2.Checked = False And ckP3.Checked = False And ckP4.Checked = False Then
            ' Do nothing
        Else
            If mNR1.Text <> "" And mNR2.Text = "" Then
                GoTo DirErr
            End If
            If mNR2.Text <> "" And mNR1.Text = "" Then
                GoTo DirErr
            End If
            If mNR1.Text <> "" Or mNR2.Text <> "" Then
                If ckP1.Checked = False And ckP2.Checked = False Then
                    GoTo DirErr
                End If
            End If
            If mNR1.Text <> "" Or mNR2.Text <> "" Then
                If ckP3.Checked = False And ckP4.Checked = False Then
                    GoTo DirErr
                End If
            End If
            If mNR1.Text <> "" And Len(Trim(mNR1.Text)) <> 9 Then
                GoTo DirErr
            End If
            ' This catches the case where the numbers are empty but a box is checked. Every
            ' earlier test passes in that case, and an empty mNR2 sends it here.
            If mNR2.Text = "" Then
                GoTo DirErr
            End If
        End If

        Panel10.Visible = False
        Panel2.Enabled = True
        Panel2.Focus()

        Exit Sub
' On any error the panel stays open and Panel2 stays disabled, with focus back on mNR1.
DirErr:
        MsgId = "ErrorPagDirEmp"
        ErrMsgDialog.ShowDialog()
        mNR1.Focus()
    End Sub

    Private Sub ub26_Click(sender As System.Object, e As System.EventArgs) Handles ub26.Click

        ' With no active or inactive employees, only the message is shown and no export starts.
        If (TotEmpActive + TotEmpInactive) = 0 Then
            MsgId = "NoHayEmpleadosAun"
            ErrMsgDialog.ShowDialog()
        Else

            MsgId = "ExpExpExcelEmp"
            ErrMsgDialog.ShowDialog()

            ' An answer of 0 after the confirmation dialog cancels the export.
            If answer = 0 Then
                Exit Sub
            End If

            ProcesarExportAExcel()

        End If

    End Sub

    ''' <summary>
    ''' This runs on every key release. Enter or Tab opens the employee found by an earlier
    ''' keystroke. Any other key repeats the database lookup and re-selects the matching list item.
    ''' </summary>
    Private Sub mBSegSoc_KeyUp(sender As Object, e As KeyEventArgs) Handles mBSegSoc.KeyUp
        If ListBox1.Items.Count - 1 > -1 Then
            ListBox1.SetSelected(0, False)
        End If
        ib = ParseChar(mBSegSoc.Text, "-")
        If ib <> "" Then
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                ' cog is only set after a successful lookup, so Enter or Tab before any match
                ' falls through to a new lookup.
                If cog <> "" Then
                    AbrirEmpleado(cog)
                    Exit Sub
                End If
            End If
        End If

        Dim conn As New MySqlConnection(ConnString)
        Dim comm As MySqlCommand = conn.CreateCommand

        comm.CommandText = "SELECT * FROM Empleados WHERE SegSoc=@SegSoc"
        comm.Parameters.AddWithValue("@SegSoc", ib)
        conn.Open()

        ' If no employee has this SegSoc, reading Codigo throws. The catch closes the reader and
        ' connection and clears cog, and the list selection is not restored.
        rd = comm.ExecuteReader
        Try
            rd.Read()
            CodigoEnUso = rd("Codigo")
            rd.Close()
            conn.Dispose()
            ' Items are matched on their leading characters. For example, a Codigo of "0042" gives
            ' valx 4, so an item "0042 Pérez" matches because its first 4 characters are "0042".
            valx = Len(CodigoEnUso)
            If ListBox1.Items.Count - 1 > -1 Then
                For i = 0 To ListBox1.Items.Count - 1
                    ListBox1.SetSelected(i, False)
                    c = ListBox1.Items(i).ToString
                    If Mid(c, 1, valx) = CodigoEnUso Then
                        ListBox1.SetSelected(i, True)
                        cog = c
                        Exit Sub
                    End If
                Next
                ' If the scan ends without a match, cog is cleared so a later Enter or Tab cannot
                ' open an employee from an earlier search.
                cog = ""
            End If
        Catch ex As Exception
            rd.Close()
            conn.Dispose()
            cog = ""
        End Try
    End Sub

End Class
