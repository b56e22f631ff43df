Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

Partial Public Class CrearEditarComp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set when the user changes a box (TextChanged, or mNumPat on Validated) after load; FlagStart
    ''' keeps the loads and clears of the form itself out.
    ''' </summary>
    Dim TTr As Boolean = False

    ''' <summary>
    ''' Help bar: the box's Tag goes to lbComentario, and its text on entry is kept in CurValue,
    ''' which CheckFecha hands to ValidarFechaAim and ValForChanges compares with.
    ''' </summary>
    Private Sub ShowBarraAyuda(sender As Object, e As EventArgs) Handles tbNomCom.Enter, tbDirP1.Enter, tbDirP2.Enter, tbMunP.Enter,
        mZipP.Enter, tbPaisP.Enter, mNumPat.Enter, tbNumPatEst.Enter, tbNumPatSch.Enter, tbDirF1.Enter, tbDirF2.Enter, tbMunF.Enter,
        mZipF.Enter, tbPaisF.Enter, tbEmail.Enter, mTelVoz.Enter, tbExtVoz.Enter, mTelFax.Enter, tbPerCont.Enter, tbPosPer.Enter,
        mTelPerCon.Enter, mPin.Enter, tbDueno.Enter, tbDuenoTit.Enter, mDuenoTel.Enter, mFechaCO.Enter, mFechaSO.Enter,
        tbPorcSSE.Enter, tbPorcSSP.Enter, tbPorcMedE.Enter, tbPorcMedP.Enter, tbPorcIncE.Enter, tbPorcIncP.Enter, tbSegChof.Enter,
        tbMaxSS.Enter, tbMaxDes.Enter, tbMaxInc.Enter
        CurValue = sender.Text
        lbComentario.Text = CStr(sender.Tag)
    End Sub

    Private Sub ValForChanges(sender As Object, e As EventArgs) Handles tbNomCom.TextChanged, tbDirP1.TextChanged, tbDirP2.TextChanged,
        tbMunP.TextChanged, mZipP.TextChanged, tbNumPatEst.TextChanged, tbNumPatSch.TextChanged, tbDirF1.TextChanged, tbDirF2.TextChanged,
        tbMunF.TextChanged, mZipF.TextChanged, tbPaisF.TextChanged, mTelVoz.TextChanged, tbExtVoz.TextChanged, mTelFax.TextChanged,
        tbPerCont.TextChanged, tbPosPer.TextChanged, mTelPerCon.TextChanged, mPin.TextChanged, tbDueno.TextChanged, mDuenoTel.TextChanged,
        tbPorcSSE.TextChanged, tbPorcSSP.TextChanged, tbPorcMedE.TextChanged, tbPorcMedP.TextChanged, tbPorcIncE.TextChanged,
        tbPorcIncP.TextChanged, tbSegChof.TextChanged, tbMaxSS.TextChanged, tbMaxDes.TextChanged, tbMaxInc.TextChanged, mNumPat.Validated
        If FlagStart Then Exit Sub
        If sender.Text <> CurValue Then TTr = True
    End Sub

    ''' <summary>Enter moves on to the next box in tab order.</summary>
    Private Sub EnterKey(sender As Object, e As KeyEventArgs) Handles mTelVoz.KeyUp, mTelFax.KeyUp, mTelPerCon.KeyUp, mDuenoTel.KeyUp, mNumPat.KeyUp
        If e.KeyCode = Keys.Enter Then SelectNextControl(sender, True, True, True, True)
    End Sub

    ''' <summary>
    ''' As in Empleados: each key typed in a town box fills its zip combo (tbMunP UltraCombo1, tbMunF
    ''' UltraCombo2) with that town's zips; Enter or Tab then takes the only zip and moves on, or
    ''' opens the combo when there are several.
    ''' </summary>
    Private Sub tbMun_KeyUp(sender As Object, e As KeyEventArgs) Handles tbMunP.KeyUp, tbMunF.KeyUp
        If e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.Enter Then Return
        FillZipCodes(If(sender Is tbMunP, UltraCombo1, UltraCombo2), Trim(sender.Text))
    End Sub

    Private Sub tbMun_KeyDown(sender As Object, e As KeyEventArgs) Handles tbMunP.KeyDown, tbMunF.KeyDown
        If e.KeyCode <> Keys.Tab AndAlso e.KeyCode <> Keys.Enter Then Return
        Dim combo As UltraCombo = If(sender Is tbMunP, UltraCombo1, UltraCombo2)
        Dim zipCnt As Integer = FillZipCodes(combo, Trim(sender.Text))
        If zipCnt = 1 Then
            combo.ActiveRow = combo.Rows(0)
            SelectNextControl(sender, True, True, True, True)
        ElseIf zipCnt > 1 Then
            combo.Focus()
            combo.PerformAction(UltraComboAction.Dropdown)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' A telephone must be empty or whole (10 digits), a zip extension empty or 4 digits, the phone
    ''' extension digits only; anything else is wiped and focus stays in the box.
    ''' </summary>
    Private Sub CheckNumeros(sender As Object, e As CancelEventArgs) Handles mTelVoz.Validating, mTelFax.Validating, mTelPerCon.Validating,
        mDuenoTel.Validating, mZipP.Validating, mZipF.Validating, tbExtVoz.Validating
        If FlagStart Then Exit Sub
        Dim n As Integer = Len(FormatTelClean(sender.Text))
        Dim ok As Boolean
        If sender Is mZipP OrElse sender Is mZipF Then
            ok = (n = 0 OrElse n = 4)
        ElseIf sender Is tbExtVoz Then
            ok = (n = Len(Trim(tbExtVoz.Text)))
        Else
            ok = (n = 0 OrElse n = 10)
        End If
        If Not ok Then
            sender.Text = ""
            e.Cancel = True
        End If
    End Sub

    ''' <summary>The country is two letters (PR) or left empty; anything else is wiped and focus stays.</summary>
    Private Sub CheckPais(sender As Object, e As CancelEventArgs) Handles tbPaisP.Validating, tbPaisF.Validating
        If FlagStart OrElse Trim(sender.Text) = "" OrElse Trim(sender.Text) Like "[A-Za-z][A-Za-z]" Then Exit Sub
        sender.Text = ""
        e.Cancel = True
    End Sub

    ''' <summary>As in Empleados: an empty e-mail is accepted; a malformed one shows WrongEmail and focus goes back to the box.</summary>
    Private Sub ValidateForEmail(sender As Object, e As CancelEventArgs) Handles tbEmail.Validating
        If FlagStart OrElse Trim(tbEmail.Text) = "" Then Exit Sub
        If Not EmailAddressCheck(tbEmail.Text) Then
            MsgId = "WrongEmail"
            ErrMsgDialog.ShowDialog()
            tbEmail.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On leaving, a number is shown as SetActualValuesAsYear shows it: the maxima whole with
    ''' thousands separators (160,200), the rates with four decimals (6.2000). Text that is no
    ''' number is left for VerifyComplete to refuse.
    ''' </summary>
    Private Sub NumberFormat(sender As Object, e As EventArgs) Handles tbPorcSSE.Leave, tbPorcSSP.Leave, tbPorcMedE.Leave, tbPorcMedP.Leave,
        tbPorcIncE.Leave, tbPorcIncP.Leave, tbMaxSS.Leave, tbMaxDes.Leave, tbMaxInc.Leave
        If FlagStart OrElse Not IsNumeric(sender.Text) Then Exit Sub
        If sender Is tbMaxSS OrElse sender Is tbMaxDes OrElse sender Is tbMaxInc Then
            sender.Text = FormatNumber(CDec(sender.Text), 0)
        Else
            sender.Text = Format(CDec(sender.Text), "0.0000")
        End If
    End Sub

End Class
