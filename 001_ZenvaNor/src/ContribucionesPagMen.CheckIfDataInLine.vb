Partial Public Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets answer to 117 at the start so every early exit leaves a non-zero result. The only path
    ''' to answer = 0 is passing both passes over all sixteen lines.
    ''' </summary>
    Private Sub CheckIfDataInLine()
        answer = 117
        ' A line counts as in use if any of its five controls holds something, including a
        ' negative amount, because the amount test here is <> 0 rather than > 0. VB's Or does not
        ' short-circuit, so every operand is read.
        If mFec01.Text <> "" Or cb01.Text <> "" Or tbNB01.Text <> "" Or tbCk01.Text <> "" Or un01.Value <> 0 Then
            ' A line in use needs a date of at least seven characters, a month, a tbNB entry and
            ' an amount above zero. Example: a full date, month MAYO, tbNB filled and amount -5
            ' passes the previous test (-5 <> 0) but fails here (-5 <= 0).
            If mFec01.TextLength < 7 Or cb01.Text = "" Or tbNB01.Text = "" Or un01.Value <= 0 Then
                ' Exits right after the first failing line, so only one error is raised, and
                ' answer stays 117, which the caller sees as a failure.
                MsgError()
                Exit Sub
            End If
        End If
        If mFec02.Text <> "" Or cb02.Text <> "" Or tbNB02.Text <> "" Or tbCk02.Text <> "" Or un02.Value <> 0 Then
            If mFec02.TextLength < 7 Or cb02.Text = "" Or tbNB02.Text = "" Or un02.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec03.Text <> "" Or cb03.Text <> "" Or tbNB03.Text <> "" Or tbCk03.Text <> "" Or un03.Value <> 0 Then
            If mFec03.TextLength < 7 Or cb03.Text = "" Or tbNB03.Text = "" Or un03.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec04.Text <> "" Or cb04.Text <> "" Or tbNB04.Text <> "" Or tbCk04.Text <> "" Or un04.Value <> 0 Then
            If mFec04.TextLength < 7 Or cb04.Text = "" Or tbNB04.Text = "" Or un04.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec05.Text <> "" Or cb05.Text <> "" Or tbNB05.Text <> "" Or tbCk05.Text <> "" Or un05.Value <> 0 Then
            If mFec05.TextLength < 7 Or cb05.Text = "" Or tbNB05.Text = "" Or un05.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec06.Text <> "" Or cb06.Text <> "" Or tbNB06.Text <> "" Or tbCk06.Text <> "" Or un06.Value <> 0 Then
            If mFec06.TextLength < 7 Or cb06.Text = "" Or tbNB06.Text = "" Or un06.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec07.Text <> "" Or cb07.Text <> "" Or tbNB07.Text <> "" Or tbCk07.Text <> "" Or un07.Value <> 0 Then
            If mFec07.TextLength < 7 Or cb07.Text = "" Or tbNB07.Text = "" Or un07.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec08.Text <> "" Or cb08.Text <> "" Or tbNB08.Text <> "" Or tbCk08.Text <> "" Or un08.Value <> 0 Then
            If mFec08.TextLength < 7 Or cb08.Text = "" Or tbNB08.Text = "" Or un08.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec09.Text <> "" Or cb09.Text <> "" Or tbNB09.Text <> "" Or tbCk09.Text <> "" Or un09.Value <> 0 Then
            If mFec09.TextLength < 7 Or cb09.Text = "" Or tbNB09.Text = "" Or un09.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec10.Text <> "" Or cb10.Text <> "" Or tbNB10.Text <> "" Or tbCk10.Text <> "" Or un10.Value <> 0 Then
            If mFec10.TextLength < 7 Or cb10.Text = "" Or tbNB10.Text = "" Or un10.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec11.Text <> "" Or cb11.Text <> "" Or tbNB11.Text <> "" Or tbCk11.Text <> "" Or un11.Value <> 0 Then
            If mFec11.TextLength < 7 Or cb11.Text = "" Or tbNB11.Text = "" Or un11.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec12.Text <> "" Or cb12.Text <> "" Or tbNB12.Text <> "" Or tbCk12.Text <> "" Or un12.Value <> 0 Then
            If mFec12.TextLength < 7 Or cb12.Text = "" Or tbNB12.Text = "" Or un12.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec13.Text <> "" Or cb13.Text <> "" Or tbNB13.Text <> "" Or tbCk13.Text <> "" Or un13.Value <> 0 Then
            If mFec13.TextLength < 7 Or cb13.Text = "" Or tbNB13.Text = "" Or un13.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec14.Text <> "" Or cb14.Text <> "" Or tbNB14.Text <> "" Or tbCk14.Text <> "" Or un14.Value <> 0 Then
            If mFec14.TextLength < 7 Or cb14.Text = "" Or tbNB14.Text = "" Or un14.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec15.Text <> "" Or cb15.Text <> "" Or tbNB15.Text <> "" Or tbCk15.Text <> "" Or un15.Value <> 0 Then
            If mFec15.TextLength < 7 Or cb15.Text = "" Or tbNB15.Text = "" Or un15.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If
        If mFec16.Text <> "" Or cb16.Text <> "" Or tbNB16.Text <> "" Or tbCk16.Text <> "" Or un16.Value <> 0 Then
            If mFec16.TextLength < 7 Or cb16.Text = "" Or tbNB16.Text = "" Or un16.Value <= 0 Then
                MsgError()
                Exit Sub
            End If
        End If

        ' The month pass runs only after every line has passed the completeness check, so any
        ' dated line reaching this point already has a non-empty month text.
        If mFec01.Text <> "" Then
            ' b is the shared input for VerMes and must be set just before each call, or VerMes
            ' would check the previous line's month.
            b = cb01.Text
            VerMes()
            ' VerMes always leaves answer at 0 or 118, so this test stops only on a bad month. The
            ' first such line ends the check with answer 118, and later lines are not examined.
            If answer >= 117 Then Exit Sub
        End If
        If mFec02.Text <> "" Then
            b = cb02.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec03.Text <> "" Then
            b = cb03.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec04.Text <> "" Then
            b = cb04.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec05.Text <> "" Then
            b = cb05.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec06.Text <> "" Then
            b = cb06.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec07.Text <> "" Then
            b = cb07.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec08.Text <> "" Then
            b = cb08.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec09.Text <> "" Then
            b = cb09.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec10.Text <> "" Then
            b = cb10.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec11.Text <> "" Then
            b = cb11.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec12.Text <> "" Then
            b = cb12.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec13.Text <> "" Then
            b = cb13.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec14.Text <> "" Then
            b = cb14.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec15.Text <> "" Then
            b = cb15.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        If mFec16.Text <> "" Then
            b = cb16.Text
            VerMes()
            If answer >= 117 Then Exit Sub
        End If
        ' Reached only when every line has passed. A form with all sixteen lines empty also ends
        ' here with answer 0, because neither pass finds anything to reject.
        answer = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Compares the month text in b with the twelve upper-case Spanish month names and writes the
    ''' result to answer, overwriting whatever value it held.
    ''' </summary>
    Private Sub VerMes()
        ' The And chain is true only when b matches none of the names. Empty text, or a name with
        ' added spaces, is not one of these exact strings and falls into the error branch.
        If b <> "ENERO" And b <> "FEBRERO" And b <> "MARZO" And _
          b <> "ABRIL" And b <> "MAYO" And b <> "JUNIO" And _
          b <> "JULIO" And b <> "AGOSTO" And b <> "SEPTIEMBRE" And _
          b <> "OCTUBRE" And b <> "NOVIEMBRE" And b <> "DICIEMBRE" Then
            MsgId = "MalElMes"
            ' ShowDialog blocks until the dialog closes, so answer is set to 118 only after the
            ' user dismisses it. MsgId is assigned first so the key is in place while the dialog
            ' is open.
            ErrMsgDialog.ShowDialog()
            answer = 118
        Else
            ' Resetting answer to 0 on a valid month is what lets CheckIfDataInLine's answer >=
            ' 117 test pass. Without it, the 117 set at the start of that method would stop the
            ' check at the first dated line.
            answer = 0
        End If
        Exit Sub
    End Sub
End Class
