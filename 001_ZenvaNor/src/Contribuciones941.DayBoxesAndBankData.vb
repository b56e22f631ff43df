Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinMaskedEdit
Imports ZenvaNor.ClassesNominas
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient
Partial Public Class Contribuciones941
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the current net amount into one day box of a three-month calendar, passes the bank
    ''' deposit entries to the save routine, and links a few buttons and fields to a dialog, focus
    ''' moves and a saved setting. PutTheDataInLine reads the shared Mes, Dia and TTNeto values.
    ''' SaveDatosBanco copies field values into shared fields before it calls the save process.
    ''' VerifyNumber and SetDiscutir each handle events from two controls.
    ''' </summary>
    Private Sub PutTheDataInLine()
        ' Mes chooses a row of boxes by the month's place in its quarter. Months 1, 4, 7 and 10
        ' use un1, months 2, 5, 8 and 11 use un2, and months 3, 6, 9 and 12 use un3. Example: Mes
        ' 5 with Dia 13 writes TTNeto into un2M13. A Mes outside 1 to 12 or a Dia outside 1 to 31
        ' writes nothing.
        Select Case Mes
            Case 1, 4, 7, 10
                If Dia = 1 Then un1M01.Text = TTNeto
                If Dia = 9 Then un1M09.Text = TTNeto
                If Dia = 17 Then un1M17.Text = TTNeto
                If Dia = 25 Then un1M25.Text = TTNeto
                If Dia = 2 Then un1M02.Text = TTNeto
                If Dia = 10 Then un1M10.Text = TTNeto
                If Dia = 18 Then un1M18.Text = TTNeto
                If Dia = 26 Then un1M26.Text = TTNeto
                If Dia = 3 Then un1M03.Text = TTNeto
                If Dia = 11 Then un1M11.Text = TTNeto
                If Dia = 19 Then un1M19.Text = TTNeto
                If Dia = 27 Then un1M27.Text = TTNeto

                If Dia = 4 Then un1M04.Text = TTNeto
                If Dia = 12 Then un1M12.Text = TTNeto
                If Dia = 20 Then un1M20.Text = TTNeto
                If Dia = 28 Then un1M28.Text = TTNeto
                If Dia = 5 Then un1M05.Text = TTNeto
                If Dia = 13 Then un1M13.Text = TTNeto
                If Dia = 21 Then un1M21.Text = TTNeto
                If Dia = 29 Then un1M29.Text = TTNeto
                If Dia = 6 Then un1M06.Text = TTNeto
                If Dia = 14 Then un1M14.Text = TTNeto
                If Dia = 22 Then un1M22.Text = TTNeto
                If Dia = 30 Then un1M30.Text = TTNeto

                If Dia = 7 Then un1M07.Text = TTNeto
                If Dia = 15 Then un1M15.Text = TTNeto
                If Dia = 23 Then un1M23.Text = TTNeto
                If Dia = 31 Then un1M31.Text = TTNeto
                If Dia = 8 Then un1M08.Text = TTNeto
                If Dia = 16 Then un1M16.Text = TTNeto
                If Dia = 24 Then un1M24.Text = TTNeto
            Case 2, 5, 8, 11
                If Dia = 1 Then un2M01.Text = TTNeto
                If Dia = 9 Then un2M09.Text = TTNeto
                If Dia = 17 Then un2M17.Text = TTNeto
                If Dia = 25 Then un2M25.Text = TTNeto
                If Dia = 2 Then un2M02.Text = TTNeto
                If Dia = 10 Then un2M10.Text = TTNeto
                If Dia = 18 Then un2M18.Text = TTNeto
                If Dia = 26 Then un2M26.Text = TTNeto
                If Dia = 3 Then un2M03.Text = TTNeto
                If Dia = 11 Then un2M11.Text = TTNeto
                If Dia = 19 Then un2M19.Text = TTNeto
                If Dia = 27 Then un2M27.Text = TTNeto

                If Dia = 4 Then un2M04.Text = TTNeto
                If Dia = 12 Then un2M12.Text = TTNeto
                If Dia = 20 Then un2M20.Text = TTNeto
                If Dia = 28 Then un2M28.Text = TTNeto
                If Dia = 5 Then un2M05.Text = TTNeto
                If Dia = 13 Then un2M13.Text = TTNeto
                If Dia = 21 Then un2M21.Text = TTNeto
                If Dia = 29 Then un2M29.Text = TTNeto
                If Dia = 6 Then un2M06.Text = TTNeto
                If Dia = 14 Then un2M14.Text = TTNeto
                If Dia = 22 Then un2M22.Text = TTNeto
                If Dia = 30 Then un2M30.Text = TTNeto

                If Dia = 7 Then un2M07.Text = TTNeto
                If Dia = 15 Then un2M15.Text = TTNeto
                If Dia = 23 Then un2M23.Text = TTNeto
                If Dia = 31 Then un2M31.Text = TTNeto
                If Dia = 8 Then un2M08.Text = TTNeto
                If Dia = 16 Then un2M16.Text = TTNeto
                If Dia = 24 Then un2M24.Text = TTNeto
            Case 3, 6, 9, 12
                If Dia = 1 Then un3M01.Text = TTNeto
                If Dia = 9 Then un3M09.Text = TTNeto
                If Dia = 17 Then un3M17.Text = TTNeto
                If Dia = 25 Then un3M25.Text = TTNeto
                If Dia = 2 Then un3M02.Text = TTNeto
                If Dia = 10 Then un3M10.Text = TTNeto
                If Dia = 18 Then un3M18.Text = TTNeto
                If Dia = 26 Then un3M26.Text = TTNeto
                If Dia = 3 Then un3M03.Text = TTNeto
                If Dia = 11 Then un3M11.Text = TTNeto
                If Dia = 19 Then un3M19.Text = TTNeto
                If Dia = 27 Then un3M27.Text = TTNeto

                If Dia = 4 Then un3M04.Text = TTNeto
                If Dia = 12 Then un3M12.Text = TTNeto
                If Dia = 20 Then un3M20.Text = TTNeto
                If Dia = 28 Then un3M28.Text = TTNeto
                If Dia = 5 Then un3M05.Text = TTNeto
                If Dia = 13 Then un3M13.Text = TTNeto
                If Dia = 21 Then un3M21.Text = TTNeto
                If Dia = 29 Then un3M29.Text = TTNeto
                If Dia = 6 Then un3M06.Text = TTNeto
                If Dia = 14 Then un3M14.Text = TTNeto
                If Dia = 22 Then un3M22.Text = TTNeto
                If Dia = 30 Then un3M30.Text = TTNeto

                If Dia = 7 Then un3M07.Text = TTNeto
                If Dia = 15 Then un3M15.Text = TTNeto
                If Dia = 23 Then un3M23.Text = TTNeto
                If Dia = 31 Then un3M31.Text = TTNeto
                If Dia = 8 Then un3M08.Text = TTNeto
                If Dia = 16 Then un3M16.Text = TTNeto
                If Dia = 24 Then un3M24.Text = TTNeto
        End Select
    End Sub

    Private Sub SaveDatosBanco()

        ' b is 1 by default and 2 when rb2 is checked; no other value is set here.
        b = 1
        If rb2.Checked = True Then
            b = 2
        End If
        ' The routing, bank and un76 entries are copied into shared fields before
        ' SaveDatosBancoProcess runs, so they hold the values on screen at that moment.
        valor1 = tbRuta.Text
        valor2 = tbBanco.Text
        valor3 = un76.Value

        SaveDatosBancoProcess()
        ' Panel9 is hidden and the e-file step continues only after the save call returns.
        Panel9.Visible = False
        SetToContinueEFile()

    End Sub

    Private Sub un40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles un40.Click
        ' MsgId is set before ShowDialog, which opens ErrMsgDialog modally and blocks until it
        ' closes.
        MsgId = "PractitionerOrAgent"
        ErrMsgDialog.ShowDialog()
    End Sub

    Private Sub VerifyNumber(sender As System.Object, e As System.EventArgs) Handles tbBanco.TextChanged, tbNumTran.TextChanged
        ' When FlagStart is set or answer equals 156, no check is made, so text set at those times
        ' stays as it is.
        If FlagStart = True Then
            Exit Sub
        End If

        If answer = 156 Then
            Exit Sub
        End If

        ' sender is typed Object, so Text, MaxLength and SelectionStart are reached by late
        ' binding on whichever of tbBanco or tbNumTran raised the event.
        Dim TxtLen As Integer = Len(sender.Text)

        If sender.text = "" Then
        Else
            ' Each character's code is tested against 48 to 57, the digits 0 to 9. On a non-digit
            ' that character is cut out and the caret moves to the end. Example: typing a
            ' after 12 gives 12a, code 97 fails, and the text goes back to 12. Setting Text raises
            ' TextChanged again, so the handler runs again on the shorter text.
            For x = 1 To TxtLen
                c = Mid(sender.Text, x, 1)
                bba = Asc(c)
                If bba < 48 Or bba > 57 Then
                    b = sender.text
                    sender.text = b.Remove(x - 1, 1)
                    sender.SelectionStart = sender.MaxLength
                    Exit For
                End If
            Next x
        End If

    End Sub

    Private Sub ub24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub24.Click
        ' Passes control to MdiMain.DatosEspecialista; nothing on this form is changed here.
        MdiMain.DatosEspecialista()
    End Sub

    Private Sub ub25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub25.Click
        ' Clicking ub25 returns focus to un01.
        un01.Focus()
    End Sub

    Private Sub un49_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles un49.Leave
        ' Leaving un49 moves focus to ub25, which with ub25's click handler brings the user back
        ' to un01.
        ub25.Focus()
    End Sub

    Private Sub SetDiscutir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPd1.Click, rbPd2.Click
        ' F941Dis is reset to 0 and becomes 1 only when rbPd2 is checked. A click on either button
        ' writes the setting out through CompdataXmlSaveNormal.
        Compdata.F941Dis = 0
        If rbPd2.Checked = True Then
            Compdata.F941Dis = 1
        End If
        CompdataXmlSaveNormal()
    End Sub

    Sub SetLabelBackToBlack()
        ' Sets the text colour of the wait labels back to black.
        LabelEspera3.ForeColor = Color.Black
        LabelEspera4.ForeColor = Color.Black
        LabelEspera5.ForeColor = Color.Black
        LabelEspera6.ForeColor = Color.Black
        LabelEspera7.ForeColor = Color.Black
        LabelEspera7.ForeColor = Color.Black
    End Sub
End Class
