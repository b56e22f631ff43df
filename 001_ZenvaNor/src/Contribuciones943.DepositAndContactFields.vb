Imports System.ComponentModel

Imports MySqlConnector

Partial Public Class Contribuciones943
    Inherits System.Windows.Forms.Form


#Region "Metodos de Datos"

''' <summary>
''' Saves the year's 26 deposit amounts and the rbE2 flag to the F943PR row for year i9. It
''' updates when ev says the row exists and inserts otherwise.
''' </summary>
Private Sub SaveDeposit()
    ' tv is True while ComboBox1_SelectedValueChanged loads a year, so events raised by
    ' filling the controls don't write half-loaded values back.
    If tv = True Then Exit Sub
    ' b1 is "1" only when rbE2 is checked; rbE1 and rbE3 both store "0".
    b1 = "0"
    If rbE2.Checked = True Then b1 = "1"

    If ev = True Then
        ' Every update also blanks pFecRad, pNumSbn, pSomPago and pFechaS, so any change to
        ' the amounts clears those four fields for year i9.
        sql = "UPDATE F943PR SET p9Esp='" & b1 & "', pFecRad='', pNumSbn='', pSomPago='', pFechaS='', " &
            "p9Amt01= '" & un01.Value & "', p9Amt02='" & un02.Value & "', p9Amt03='" & un03.Value & "', " &
            "p9Amt04='" & un04.Value & "', p9Amt05='" & un05.Value & "', p9Amt06='" & un06.Value & "', " &
            "p9Amt07='" & un07.Value & "', p9Amt08='" & un08.Value & "', p9Amt09='" & un09.Value & "', " &
            "p9Amt10='" & un10.Value & "', p9Amt11='" & un11.Value & "', p9Amt12='" & un12.Value & "', " &
            "p9Amt13='" & un13.Value & "', p9Amt14='" & un14.Value & "', p9Amt15='" & un15.Value & "', " &
            "p9Amt16='" & un16.Value & "', p9Amt17='" & un17.Value & "', p9Amt18='" & un18.Value & "', " &
            "p9Amt19='" & un19.Value & "', p9Amt20='" & un20.Value & "', p9Amt21='" & un21.Value & "', " &
            "p9Amt22='" & un22.Value & "', p9Amt23='" & un23.Value & "', p9Amt24='" & un24.Value & "', " &
            "p9Amt25='" & un25.Value & "', p9Amt26='" & un26.Value & "' " &
            "WHERE p9Ano='" & i9 & "'"
        ExecuteSQLCmd(sql)
    Else
        'Solo la primera vez sin parametros hay q insertar
        sql = "INSERT INTO F943PR (p9Ano, p9Esp, pFecRad, pNumSbn, pSomPago, pFechaS, p9Amt01, p9Amt02, p9Amt03, " &
            "p9Amt04, p9Amt05, p9Amt06, p9Amt07, p9Amt08, p9Amt09, p9Amt10, p9Amt11, p9Amt12, p9Amt13, " &
            "p9Amt14, p9Amt15, p9Amt16, p9Amt17, p9Amt18, p9Amt19, p9Amt20, p9Amt21, p9Amt22, p9Amt23, " &
            "p9Amt24, p9Amt25, p9Amt26) VALUES('" & i9 & "', '" & b1 & "', '','','','', '" &
            un01.Value & "', '" & un02.Value & "', '" & un03.Value & "', '" & un04.Value & "', '" & un05.Value & "', '" & un06.Value & "', '" &
            un07.Value & "', '" & un08.Value & "', '" & un09.Value & "', '" & un10.Value & "', '" & un11.Value & "', '" & un12.Value & "', '" &
            un13.Value & "', '" & un14.Value & "', '" & un15.Value & "', '" & un16.Value & "', '" & un17.Value & "', '" & un18.Value & "', '" &
            un19.Value & "', '" & un20.Value & "', '" & un21.Value & "', '" & un22.Value & "', '" & un23.Value & "', '" & un24.Value & "', '" &
            un25.Value & "', '" & un26.Value & "')"
        ExecuteSQLCmd(sql)
        ' Marking the row as existing makes later saves in this session take the UPDATE branch
        ' instead of inserting a second row for the same year.
        ev = True
    End If
End Sub

''' <summary>
''' Runs the pre-filing checks in a fixed order and reports only through the shared answer
''' field. It leaves 113 on every blocking path and 0 when all checks pass or the user accepts
''' the missing-payment warning. The four summary labels are hidden first, whatever the outcome.
''' </summary>
Private Sub VerificarTodoReadyParaEfile()
    lbSum1.Visible = False
    lbSum2.Visible = False
    lbSum1ID.Visible = False
    lbSum2ID.Visible = False

    ' Val reads only a leading number, so empty text gives 0 and skips this check. If the
    ' dialog returns vbOK the check stops with 113; any other answer falls through to the
    ' remaining checks.
    If Val(lbFechaSom.Text) > 0 Then
        MsgId = "EfileYaSometida"
        ErrMsgDialog.ShowDialog()
        If answer = vbOK Then
            answer = 113
            Exit Sub
        End If
    End If

    ' A positive un39 requires one of rbA1 or rbA2 to be chosen.
    If un39.Value > 0 Then
        If rbA1.Checked = False And rbA2.Checked = False Then
            MsgId = "EfileErrorReem"
            ErrMsgDialog.ShowDialog()
            answer = 113
            Exit Sub
        End If
    End If

    ' Only the first failing condition in this ElseIf chain is reported. With rbE2 checked and
    ' tbNumPtin "12345", the text is not empty but its length is 5, not 8, so
    ' EfileReqDatosPrep is shown.
    If (ck3.Checked = True) And (Trim(tbPerCont.Text) = "") Then
        MsgId = "EfileInfPerDisc"
        ErrMsgDialog.ShowDialog()
        answer = 113
    ElseIf rbE2.Checked And Trim(tbNumPtin.Text) = "" Then  'SI Se requiere PTM
        MsgId = "EfileInfPrepReq"
        ErrMsgDialog.ShowDialog()
        answer = 113
    ElseIf rbE2.Checked And Len(Trim(tbNumPtin.Text)) <> 8 Then  'SI Se requiere PTM
        MsgId = "EfileReqDatosPrep"
        ErrMsgDialog.ShowDialog()
        answer = 113

    ElseIf Len(Trim(tbNumPPin.Text)) < 5 Then  'SI Se requiere PIN
        MsgId = "EfileReqPractitioner"
        ErrMsgDialog.ShowDialog()
        answer = 113
    Else
        ' A zero un53 only blocks filing if answer is still 0 after the dialog closes. Any
        ' other dialog result continues to answer = 0.
        If un53.Value = 0 Then   'se verifica que se suministe la línea 53
            MsgId = "NoHayPagos94x"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                answer = 113
                Exit Sub
            End If
        End If
        ' Reached when every earlier check passed, or when the user did not reject the
        ' zero-payment warning.
        answer = 0

    End If
End Sub

#End Region


#Region "Radio Button Click"


#Region "Forma 943"

''' <summary>
''' Each option click writes its choice to Compdata and saves immediately, so the setting
''' persists without a separate save step.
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
''' The stored codes do not follow the button names: rbE1 stores 1, rbE2 stores 2 and rbE3
''' stores 0.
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

''' <summary>
''' The ck3 flag is what makes VerificarTodoReadyParaEfile require a contact name in tbPerCont.
''' </summary>
Private Sub ck3_Click(sender As Object, e As EventArgs) Handles ck3.Click
    If ck3.Checked = True Then
        Compdata.ssImpPerDiscutir = 1
    Else
        Compdata.ssImpPerDiscutir = 0
    End If
    CompdataXmlSaveNormal()
End Sub
''' <summary>
''' Enter records the current value so Leave saves only on a real change. Because an empty box
''' records nothing, the previous ActualValor9 stays in place.
''' </summary>
Private Sub tbNumPPin_Enter(sender As Object, e As EventArgs) Handles tbNumPPin.Enter
    If Trim(tbNumPPin.Text) <> "" Then ActualValor9 = Trim(tbNumPPin.Text)
End Sub

''' <summary>
''' An empty PIN is never saved, so clearing the box keeps the stored value. A PIN shorter than
''' 5 characters is rejected and the box refocused.
''' </summary>
Private Sub tbNumPPin_Leave(sender As Object, e As EventArgs) Handles tbNumPPin.Leave
    If Trim(tbNumPPin.Text) = "" Then Exit Sub
    If Len(Trim(tbNumPPin.Text)) < 5 Then
        MsgId = "EFilePinInc"
        ErrMsgDialog.ShowDialog()
        tbNumPPin.Focus()
        Exit Sub
    End If
    If Trim(tbNumPPin.Text) = ActualValor9 Then Exit Sub
    ' The PIN goes to DatosPrep and its XML file, not to the database.
    DatosPrep.EspPPrac = Trim(tbNumPPin.Text)
    DatosPrepXmlSave()
    ActualValor9 = Trim(tbNumPPin.Text)
End Sub

Private Sub tbPerCont_Enter(sender As Object, e As EventArgs) Handles tbPerCont.Enter
    If Trim(tbPerCont.Text) <> "" Then ActualValor1 = Trim(tbPerCont.Text)
End Sub
''' <summary>
''' Any change to any of the seven contact fields calls SavePersonaContacto, which rewrites all
''' seven together from the current boxes.
''' </summary>
Private Sub tbPerCont_Leave(sender As Object, e As EventArgs) Handles tbPerCont.Leave
    ' If ActualValor1 still holds an older name and the box was entered empty, leaving it
    ' empty differs from that name and triggers a save.
    If Trim(tbPerCont.Text) = ActualValor1 And Not ContactoPendiente Then Exit Sub

    SavePersonaContacto()
    ActualValor1 = Trim(tbPerCont.Text)
End Sub

Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
    If Trim(tbPerPos.Text) <> "" Then ActualValor3 = Trim(tbPerPos.Text)
End Sub
Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave
    If Trim(tbPerPos.Text) = ActualValor3 And Not ContactoPendiente Then Exit Sub

    SavePersonaContacto()
    ActualValor3 = Trim(tbPerPos.Text)
End Sub

Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
    If Trim(mTelPCont.Text) <> "" Then ActualValor5 = Trim(mTelPCont.Text)
End Sub

Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
    If (Trim(mTelPCont.Text) = ActualValor5 And Not ContactoPendiente) Or (mTelPCont.Text.Length > 0 And mTelPCont.Text.Length < 10) Then Exit Sub

    SavePersonaContacto()
    ActualValor5 = Trim(mTelPCont.Text)
End Sub

Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
    If Trim(mPerPin.Text) <> "" Then ActualValor8 = Trim(mPerPin.Text)

End Sub

Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
    If Trim(mPerPin.Text) = ActualValor8 And Not ContactoPendiente Then Exit Sub

    SavePersonaContacto()
    ActualValor8 = Trim(mPerPin.Text)
End Sub

Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
    If Trim(tbDuenoRep.Text) <> "" Then ActualValor2 = Trim(tbDuenoRep.Text)
End Sub

Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
    If Trim(tbDuenoRep.Text) = ActualValor2 And Not ContactoPendiente Then Exit Sub
    SavePersonaContacto()
    ActualValor2 = Trim(tbDuenoRep.Text)
End Sub

Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
    If Trim(tbDuenoTit.Text) <> "" Then ActualValor6 = Trim(tbDuenoTit.Text)
End Sub

Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
    If Trim(tbDuenoTit.Text) = ActualValor6 And Not ContactoPendiente Then Exit Sub

    SavePersonaContacto()
    ActualValor6 = Trim(tbDuenoTit.Text)
End Sub

Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
    If Trim(mDuenoTel.Text) <> "" Then ActualValor7 = Trim(mDuenoTel.Text)
End Sub

Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
    If (Trim(mDuenoTel.Text) = ActualValor7 And Not ContactoPendiente) Or (mDuenoTel.Text.Length > 0 And mDuenoTel.Text.Length < 10) Then Exit Sub

    SavePersonaContacto()
    ActualValor7 = Trim(mDuenoTel.Text)
End Sub

Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
    If Trim(tbNumPtin.Text) <> "" Then ActualValor4 = Trim(tbNumPtin.Text)
End Sub
''' <summary>
''' Same pattern as the PIN box but with an exact length of 8, matching the preparer-number rule
''' in VerificarTodoReadyParaEfile. Both boxes reuse the EFilePinInc message.
''' </summary>
Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave
    If Trim(tbNumPtin.Text) = "" Then Exit Sub
    If Len(Trim(tbNumPtin.Text)) <> 8 Then
        MsgId = "EFilePinInc"
        ErrMsgDialog.ShowDialog()
        tbNumPtin.Focus()
        Exit Sub
    End If
    If Trim(tbNumPtin.Text) = ActualValor4 Then Exit Sub
    DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
    DatosPrepXmlSave()
    ActualValor4 = Trim(tbNumPtin.Text)
End Sub

Private ContactoPendiente As Boolean

''' <summary>
''' Writes owner and contact details to SysData with a parameterized command, then mirrors them
''' into SysDatos. After a failed write the next Leave of a contact field saves again.
''' </summary>
Private Sub SavePersonaContacto()
    Dim csql As New MySqlConnection(ConnString)
    ' Open sits outside the Try, so a connection failure propagates to the event handler that
    ' called this method.
    csql.Open()
    Dim userCmd As MySqlCommand = csql.CreateCommand
    Try
        sql = "UPDATE SysData SET DuenoNombre=@DuenoNombre, DuenoTitulo=@DuenoTitulo, DuenoTel=@DuenoTel, " &
            "PerContacto=@PerContacto, PerPosicion=@PerPosicion, PerPin=@PerPin, PerContTel=@PerContTel"
        userCmd.CommandText = sql
        userCmd.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
        userCmd.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
        userCmd.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
        userCmd.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
        userCmd.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
        userCmd.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
        userCmd.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
        userCmd.ExecuteNonQuery()
        ' The SysDatos copy is updated only after ExecuteNonQuery succeeds, so a failed write
        ' leaves the in-memory values unchanged.
        SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
        SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
        SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
        SysDatos.sPerCont = Trim(tbPerCont.Text)
        SysDatos.sPerPosi = Trim(tbPerPos.Text)
        SysDatos.sTelPCont = Trim(mTelPCont.Text)
        SysDatos.sPerPin = Trim(mPerPin.Text)
        ContactoPendiente = False
    Catch Ex As Exception
        csql.Close()
        RenvoDor.Show(Ex.Message, MsgBoxStyle.OkOnly, "Atención")
        ContactoPendiente = True
    End Try
    ' Runs on both paths. After an error the connection is already closed, and closing a
    ' closed connection does nothing.
    csql.Close()
End Sub

#End Region


#End Region


#Region "Control de No vaidos y Id duplicados"
''' <summary>
''' Loads the year chosen in ComboBox1. The change is ignored during form start-up, or when
''' answer is 156.
''' </summary>
Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
    If FlagStart Or answer = 156 Then Exit Sub   'Cancel Enmienda

    i9 = ComboBox1.SelectedItem
    ' tv wraps both loaders so SaveDeposit ignores events they trigger. It must be reset only
    ' after ReadF943PR finishes.
    tv = True        'Change to temp view
    ' Starting with ev False means the next SaveDeposit inserts unless the loading code marks
    ' the year as existing.
    ev = False       'exist in View
    Preparar943PR()  'Load data to screen
    ReadF943PR()     'Load data to screen
    tv = False

    un01.Focus()
End Sub

''' <summary>
''' Shared by both phone boxes. The keypad plus key clears the box; any other key passes the
''' text through c to VerNumTelefono.
''' </summary>
Private Sub mTelPCont_KeyUp(sender As Object, e As KeyEventArgs) Handles mTelPCont.KeyUp, mDuenoTel.KeyUp
    If e.KeyCode = Keys.Add Then
        sender.text = ""
    Else
        c = sender.text 'cadena
        VerNumTelefono()
        ' On answer 255 the box that raised the event is cleared and focus returns to that
        ' same box.
        If answer = 255 Then
            sender.text = ""
            sender.Focus()
        End If
    End If
End Sub

''' <summary>
''' An empty phone is accepted. Any shorter than 10 characters, such as "12345", is cleared and
''' refocused. e.Cancel is never set, so focus is not held back by validation.
''' </summary>
Private Sub CheckTelComplete(sender As Object, e As CancelEventArgs) Handles mTelPCont.Validating, mDuenoTel.Validating
    c = sender.text 'cadena
    If c.Length = 0 Then
        Exit Sub
    ElseIf c.Length < 10 Then
        sender.text = ""
        sender.Focus()
    End If
End Sub

Private Sub mFecImp_Validated(sender As Object, e As EventArgs) Handles mFecImp.Validated
    If FlagStart Then Exit Sub
    ' Runs the checks only while mFecImp still has focus.
    If mFecImp.Focused = True Then
        f = mFecImp.Text
        If f = "" Then
            Exit Sub
        End If
        ' Only 6- or 8-character dates go on to checking. A 7-character entry restores
        ' CurValue and refocuses the box.
        If (Len(f) <> 6) And (Len(f) <> 8) Then
            mFecImp.Text = CurValue
            mFecImp.Focus()
            Exit Sub
        End If
        ' VerificarFechaEsp reports through the shared tr field, while VerifyFechaFutura
        ' returns its result. Both use 255 for rejection, which restores CurValue.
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
    End If
End Sub

''' <summary>
''' The setting is saved before the mFechaImp box is enabled. Unchecking the box also clears
''' mFechaImp, so a disabled date never keeps old text.
''' </summary>
Private Sub ck6_Click(sender As Object, e As EventArgs) Handles ck6.Click
    Compdata.ImpFecHoy = If(ck6.Checked, 1, 0)
    CompdataXmlSaveNormal()
    mFechaImp.Enabled = ck6.Checked
    If ck6.Checked = True Then
        mFechaImp.Focus()
    Else
        mFechaImp.Text = ""
    End If
End Sub
''' <summary>
''' Stores the ck9 choice as 1 or 0 in Compdata and saves it immediately.
''' </summary>
Private Sub ck9_Click(sender As Object, e As EventArgs) Handles ck9.Click
    Compdata.ImpIng = If(ck9.Checked, 1, 0)
    CompdataXmlSaveNormal()
End Sub
#End Region

End Class
