Partial Public Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets Answer to 117 if any of the sixteen lines has a date, type, bank, check number or
    ''' non-zero amount, and to 0 only when every line is empty; the checks stop at the first line
    ''' that has data.
    ''' </summary>
    Private Sub VerifyDataInLines()
        Answer = 117
        ' One filled field is enough to count the line as used; an amount of 0 counts as empty.
        If mFec01.Text <> "" Or cb01.Text <> "" Or tbNB01.Text <> "" Or tbCk01.Text <> "" Or un01.Value <> 0 Then Exit Sub
        If mFec02.Text <> "" Or cb02.Text <> "" Or tbNB02.Text <> "" Or tbCk02.Text <> "" Or un02.Value <> 0 Then Exit Sub
        If mFec03.Text <> "" Or cb03.Text <> "" Or tbNB03.Text <> "" Or tbCk03.Text <> "" Or un03.Value <> 0 Then Exit Sub
        If mFec04.Text <> "" Or cb04.Text <> "" Or tbNB04.Text <> "" Or tbCk04.Text <> "" Or un04.Value <> 0 Then Exit Sub
        If mFec05.Text <> "" Or cb05.Text <> "" Or tbNB05.Text <> "" Or tbCk05.Text <> "" Or un05.Value <> 0 Then Exit Sub
        If mFec06.Text <> "" Or cb06.Text <> "" Or tbNB06.Text <> "" Or tbCk06.Text <> "" Or un06.Value <> 0 Then Exit Sub
        If mFec07.Text <> "" Or cb07.Text <> "" Or tbNB07.Text <> "" Or tbCk07.Text <> "" Or un07.Value <> 0 Then Exit Sub
        If mFec08.Text <> "" Or cb08.Text <> "" Or tbNB08.Text <> "" Or tbCk08.Text <> "" Or un08.Value <> 0 Then Exit Sub
        If mFec09.Text <> "" Or cb09.Text <> "" Or tbNB09.Text <> "" Or tbCk09.Text <> "" Or un09.Value <> 0 Then Exit Sub
        If mFec10.Text <> "" Or cb10.Text <> "" Or tbNB10.Text <> "" Or tbCk10.Text <> "" Or un10.Value <> 0 Then Exit Sub
        If mFec11.Text <> "" Or cb11.Text <> "" Or tbNB11.Text <> "" Or tbCk11.Text <> "" Or un11.Value <> 0 Then Exit Sub
        If mFec12.Text <> "" Or cb12.Text <> "" Or tbNB12.Text <> "" Or tbCk12.Text <> "" Or un12.Value <> 0 Then Exit Sub
        If mFec13.Text <> "" Or cb13.Text <> "" Or tbNB13.Text <> "" Or tbCk13.Text <> "" Or un13.Value <> 0 Then Exit Sub
        If mFec14.Text <> "" Or cb14.Text <> "" Or tbNB14.Text <> "" Or tbCk14.Text <> "" Or un14.Value <> 0 Then Exit Sub
        If mFec15.Text <> "" Or cb15.Text <> "" Or tbNB15.Text <> "" Or tbCk15.Text <> "" Or un15.Value <> 0 Then Exit Sub
        If mFec16.Text <> "" Or cb16.Text <> "" Or tbNB16.Text <> "" Or tbCk16.Text <> "" Or un16.Value <> 0 Then Exit Sub
        Answer = 0
    End Sub

    ''' <summary>
    ''' Shows the missing-information message and then forces Answer to 119, replacing whatever the
    ''' dialog left in it.
    ''' </summary>
    Private Sub MsgError()
        MsgId = "FaltaInfoUnaLinea"
        ErrMsgDialog.ShowDialog()
        Answer = 119
    End Sub

    Private Sub Fecha_Validated(sender As Object, e As EventArgs) Handles mFec01.Validated, mFec02.Validated, mFec03.Validated, mFec04.Validated, mFec05.Validated, mFec06.Validated, mFec07.Validated, mFec08.Validated, mFec09.Validated, mFec10.Validated, mFec11.Validated, mFec12.Validated, mFec13.Validated, mFec14.Validated, mFec15.Validated, mFec16.Validated

        ' Skipped while FlagStart is set, so dates filled in during loading are not checked.
        If FlagStart Then Exit Sub
        f = sender.Text
        If f = "" Then Exit Sub

        ' Only 6- or 8-character entries go on to the date checks; any other length puts back
        ' CurValue and keeps focus on the field.
        If Len(f) = 6 Or Len(f) = 8 Then
        Else
            sender.Text = CurValue
            sender.Focus()
            Exit Sub
        End If

        ' The outcome is read from the shared tr flag after the call; True rejects the date the
        ' same way as a bad length.
        Call VerificarFechaEsp(f)
        If tr = True Then
            sender.Text = CurValue
            sender.Focus()
            Exit Sub
        End If

        ' A second rejection test stores its result in tr; True puts back CurValue and refocuses
        ' the field.
        tr = VerifyFechaFutura(f)
        If tr = True Then
            sender.Text = CurValue
            sender.Focus()
            Exit Sub
        End If

        sender.Text = f
    End Sub


    ''' <summary>
    ''' Recomputes the total when an amount field is left, so the total is current even if the value
    ''' changed without a key press.
    ''' </summary>
    Private Sub Sum(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles un01.Validating, un02.Validating, un03.Validating, un04.Validating, un05.Validating, un06.Validating, un07.Validating, un08.Validating, un09.Validating, un10.Validating, un11.Validating, un12.Validating, un13.Validating, un14.Validating, un15.Validating, un16.Validating
        SumAmount()
    End Sub

    Private Sub Flg_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles un01.KeyUp, un02.KeyUp, un03.KeyUp, un04.KeyUp, un05.KeyUp, un06.KeyUp, un07.KeyUp, un08.KeyUp, un09.KeyUp, un10.KeyUp, un11.KeyUp, un12.KeyUp, un13.KeyUp, un14.KeyUp, un15.KeyUp, un16.KeyUp
        ' Runs on every key release in an amount field, marking the screen changed and keeping the
        ' total in step with typing.
        Flg = True
        SumAmount()
    End Sub

    Private Sub SumAmount()
        ' Adds all sixteen amounts in two statements; blank amounts count as 0, for example 100.50
        ' + 20.25 and fourteen zeros give 120.75.
        valcal = un01.Value + un02.Value + un03.Value + un04.Value + un05.Value + un06.Value + un07.Value + un08.Value + un09.Value
        valcal = valcal + un10.Value + un11.Value + un12.Value + un13.Value + un14.Value + un15.Value + un16.Value
        ' The total field un17 receives the sum rounded to two decimals.
        un17.Value = FormatNumber(valcal, 2)
    End Sub

    Private Sub cb_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cb01.KeyPress, cb02.KeyPress, cb03.KeyPress, cb04.KeyPress, cb05.KeyPress, cb06.KeyPress, cb07.KeyPress, cb08.KeyPress, cb09.KeyPress, cb10.KeyPress, cb11.KeyPress, cb12.KeyPress, cb13.KeyPress, cb14.KeyPress, cb15.KeyPress, cb16.KeyPress
        ' Any key press marks the screen changed, and letters are turned to upper case before the
        ' combo box receives them.
        Flg = True
        If Char.IsLetter(e.KeyChar) Then
            e.KeyChar = Char.ToUpper(e.KeyChar)
        End If
    End Sub

    Private Sub cb_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cb01.SelectedIndexChanged, cb02.SelectedIndexChanged, cb03.SelectedIndexChanged, cb04.SelectedIndexChanged, cb05.SelectedIndexChanged, cb06.SelectedIndexChanged, cb07.SelectedIndexChanged, cb08.SelectedIndexChanged, cb09.SelectedIndexChanged, cb10.SelectedIndexChanged, cb11.SelectedIndexChanged, cb12.SelectedIndexChanged, cb13.SelectedIndexChanged, cb14.SelectedIndexChanged, cb15.SelectedIndexChanged, cb16.SelectedIndexChanged
        ' Only a user change counts: index changes during startup, or on a combo box without
        ' focus, do not set Flg.
        If FlagStart = False AndAlso sender.Focused Then Flg = True
    End Sub


    Private Sub SearchBankList(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tbNB01.KeyUp, tbNB02.KeyUp, tbNB03.KeyUp, tbNB04.KeyUp, tbNB05.KeyUp, tbNB06.KeyUp, tbNB07.KeyUp, tbNB08.KeyUp, tbNB09.KeyUp, tbNB10.KeyUp, tbNB11.KeyUp, tbNB12.KeyUp, tbNB13.KeyUp, tbNB14.KeyUp, tbNB15.KeyUp, tbNB16.KeyUp
        Flg = True
        ' i2 is the caret position, which is the number of characters the user has typed in front
        ' of any completed tail.
        i2 = sender.selectionStart
        ' With one character typed that matches the first letter of the last completion, the whole
        ' last completion is put back, caret after the first character.
        If i2 = 1 And Mid(sender.text, 1, 1) = Mid(PreSender, 1, 1) Then
            sender.text = PreSender
            sender.SelectionStart = i2
            Exit Sub
        End If
        If sender.Text <> "" And i2 > 0 Then
        Else
            Exit Sub
        End If

        ' valx is the length of the typed prefix, the smaller of the text length and the caret
        ' position.
        valx = Len(sender.Text)
        If valx > i2 Then
            valx = i2
        End If

        ' True only when BankList has at least one entry.
        If (BankList.Count - 1) > -1 Then
            ' Read the content of the BankList array
            For i = 0 To BankList.Count - 1
                ' The first entry whose first valx characters equal the typed prefix wins, so list
                ' order decides between several matches, e.g. typing "BA" fills the first entry
                ' that starts with "BA".
                c = BankList(i).ToString
                '*******************************************************************
                'Analizes each entry in the BankList looking for parcial coincidence, when first coe found it assign the value to the textbox and leave the loop
                '********************************************************************
                If Mid(c, 1, valx) = Mid(sender.Text, 1, valx) Then
                    sender.text = c
                    ' The caret stays after the typed prefix, so the next key typed continues the
                    ' prefix and the search runs again.
                    sender.SelectionStart = i2
                    ' PreSender remembers the completion for the one-character restore at the top.
                    PreSender = c
                    Exit Sub
                End If
            Next
        End If

        'If the loop does not find coincidence in the BankList then assign the original value keep the last characted written by the operator at the i2 position

        c = Mid(sender.text, 1, i2)
        ' With no match the text is cut back to the first i2 characters, dropping any tail left by
        ' an earlier completion.
        sender.text = c
        sender.SelectionStart = i2
        PreSender = c

    End Sub

    Private Sub FlgText_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tbCk01.KeyUp, tbCk02.KeyUp, tbCk03.KeyUp, tbCk04.KeyUp, tbCk05.KeyUp, tbCk06.KeyUp, tbCk07.KeyUp, tbCk08.KeyUp, tbCk09.KeyUp, tbCk10.KeyUp, tbCk11.KeyUp, tbCk12.KeyUp, tbCk13.KeyUp, tbCk14.KeyUp, tbCk15.KeyUp, tbCk16.KeyUp, mFec01.KeyUp, mFec02.KeyUp, mFec03.KeyUp, mFec04.KeyUp, mFec05.KeyUp, mFec06.KeyUp, mFec07.KeyUp, mFec08.KeyUp, mFec09.KeyUp, mFec10.KeyUp, mFec11.KeyUp, mFec12.KeyUp, mFec13.KeyUp, mFec14.KeyUp, mFec15.KeyUp, mFec16.KeyUp
        ' Any key in a check number or date field marks the screen as changed.
        Flg = True
    End Sub

    Private Sub ValName_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbNB01.Validating, tbNB02.Validating, tbNB03.Validating, tbNB04.Validating, tbNB05.Validating, tbNB06.Validating, tbNB07.Validating, tbNB08.Validating, tbNB09.Validating, tbNB10.Validating, tbNB11.Validating, tbNB12.Validating, tbNB13.Validating, tbNB14.Validating, tbNB15.Validating, tbNB16.Validating
        'If there is not content then exit
        If sender.text = "" Then Exit Sub

        'If it exist then exit, otherwise ask and if the answer is YES then create in the BankList and save to the BankList DB
        For i = 0 To BankList.Count - 1
            ' Only an exact match with an existing entry is accepted without asking.
            If sender.text = BankList(i).ToString Then
                Exit Sub
            End If
        Next

        c = sender.text
        ' Unknown names raise the not-found dialog; its reply is read from answer once it closes,
        ' and 1 leaves the name in the field without adding it.
        MsgId = "NoExisteNombreBankList"
        ErrMsgDialog.ShowDialog()

        If answer = 1 Then Exit Sub
        ' The trimmed text is what gets added to BankList and saved, since SaveToBankList reads
        ' the shared c.
        c = Trim(sender.text)

        ' The name is added to the in-memory list before the save; a failed insert removes it again.
        BankList.Add(c)
        SaveToBankList()
    End Sub

    Private Sub SaveToBankList()

        ' Inserts the shared c as a parameter, so the name's characters are never part of the SQL
        ' text.
        Try
            Using conn As New MySqlConnector.MySqlConnection(ConnString)
                conn.Open()
                Using cmd As New MySqlConnector.MySqlCommand("INSERT INTO BankNames (BankName) VALUES (@BankName)", conn)
                    cmd.Parameters.AddWithValue("@BankName", c)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            ' Any failure on connecting or inserting is not raised; it leaves answer at 117, takes
            ' the name out of the in-memory list again and is shown to the user.
            answer = 117
            BankList.Remove(c)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try

    End Sub

    Private Sub DelLine(sender As System.Object, e As System.EventArgs) Handles ub20.Click, ub21.Click, ub22.Click, ub23.Click, ub24.Click, ub25.Click, ub26.Click, ub27.Click, ub28.Click, ub29.Click, ub30.Click, ub31.Click, ub32.Click, ub33.Click, ub34.Click, ub35.Click
        ' Nothing is deleted or moved until one of rb1-rb4 and one of rbT1-rbT5 are checked;
        ' otherwise focus goes back to the first date.
        If rb1.Checked = False And rb2.Checked = False And rb3.Checked = False And rb4.Checked = False Then
            mFec01.Focus()
            Exit Sub
        End If

        If rbT1.Checked = False And rbT2.Checked = False And rbT3.Checked = False And rbT4.Checked = False And rbT5.Checked = False Then
            mFec01.Focus()
            Exit Sub
        End If

        If Me.ActiveControl.Name = "ub20" Then Lin = 1
        If Me.ActiveControl.Name = "ub21" Then Lin = 2
        If Me.ActiveControl.Name = "ub22" Then Lin = 3
        If Me.ActiveControl.Name = "ub23" Then Lin = 4
        If Me.ActiveControl.Name = "ub24" Then Lin = 5
        If Me.ActiveControl.Name = "ub25" Then Lin = 6
        If Me.ActiveControl.Name = "ub26" Then Lin = 7
        If Me.ActiveControl.Name = "ub27" Then Lin = 8
        If Me.ActiveControl.Name = "ub28" Then Lin = 9
        If Me.ActiveControl.Name = "ub29" Then Lin = 10
        If Me.ActiveControl.Name = "ub30" Then Lin = 11
        If Me.ActiveControl.Name = "ub31" Then Lin = 12
        If Me.ActiveControl.Name = "ub32" Then Lin = 13
        If Me.ActiveControl.Name = "ub33" Then Lin = 14
        If Me.ActiveControl.Name = "ub34" Then Lin = 15


        If Me.ActiveControl.Name = "ub35" Then
            Lin = 16
            DeleteLine()
            SumAmount()
            Flg = True
            Exit Sub
        End If


        ' Asks whether to move or delete line Lin; the reply read from answer is 0 to cancel, 1 to
        ' delete and 2 to move.
        MsgId = "MoveOrDelete"
        ErrMsgDialog.ShowDialog()

        If answer = 0 Then
            mFec01.Focus()
            Exit Sub
        End If

        If answer = 1 Then DeleteLine()
        If answer = 2 Then MoveLine()
        ' Any other reply changes no line but still recomputes the total and marks the screen
        ' changed.
        SumAmount()
        Flg = True
        Exit Sub
    End Sub


End Class
