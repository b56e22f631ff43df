Imports MySqlConnector

Partial Public Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unchecks all nine radio buttons, so both a form and a quarter must be chosen again. It
    ''' blanks only the sixteen MesCubre combos and leaves the dates, banks, checks and amounts as
    ''' they are. Setting Checked in code does not raise Click, so no reload is triggered here.
    ''' </summary>
    Private Sub ResetRbx()

        rb1.Checked = False
        rb2.Checked = False
        rb3.Checked = False
        rb4.Checked = False

        rbT1.Checked = False
        rbT2.Checked = False
        rbT3.Checked = False
        rbT4.Checked = False
        rbT5.Checked = False

        cb01.Text = ""
        cb02.Text = ""
        cb03.Text = ""
        cb04.Text = ""
        cb05.Text = ""
        cb06.Text = ""
        cb07.Text = ""
        cb08.Text = ""
        cb09.Text = ""
        cb10.Text = ""
        cb11.Text = ""
        cb12.Text = ""
        cb13.Text = ""
        cb14.Text = ""
        cb15.Text = ""
        cb16.Text = ""

        ' While the panel is disabled the rows cannot be edited. This lasts until a click passes
        ' both checks in BuscarPagos.
        Panel1.Enabled = False

    End Sub

    ''' <summary>
    ''' Checks the quarter and form buttons that match Trm and Frm, so the buttons agree with the
    ''' rows on screen.
    ''' </summary>
    Private Sub RestoreRbx()
        rb1.Checked = (Trm = 1)
        rb2.Checked = (Trm = 2)
        rb3.Checked = (Trm = 3)
        rb4.Checked = (Trm = 4)

        rbT1.Checked = (Frm = 1)
        rbT2.Checked = (Frm = 2)
        rbT3.Checked = (Frm = 3)
        rbT4.Checked = (Frm = 4)
        rbT5.Checked = (Frm = 5)
    End Sub


    ''' <summary>
    ''' Quarter selection, shared with rb2–rb4: when Flg is True, ErrMsgDialog is shown with MsgId
    ''' "hizocambiosPagos" and an answer of 1 puts the buttons back to match Trm and Frm and ends
    ''' the handler. Otherwise the year is read, Trm is set and the rows are reloaded.
    ''' </summary>
    Private Sub rb1_Click(sender As Object, e As EventArgs) Handles rb1.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        ' The year is read from ComboBox1 in both the quarter and the form handlers, so the query
        ' uses the year shown when the button is clicked.
        AnoInUse = ComboBox1.Text
        ' Sent to the query as the string "1" for @Trim.
        Trm = 1
        BuscarPagos()
        ' Focus goes to the first payment date, so entry starts at row 1. This runs even when
        ' BuscarPagos left early without loading anything.
        mFec01.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as rb1_Click, with Trm = 2.
    ''' </summary>
    Private Sub rb2_Click(sender As Object, e As EventArgs) Handles rb2.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        AnoInUse = ComboBox1.Text
        Trm = 2
        BuscarPagos()
        mFec01.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as rb1_Click, with Trm = 3.
    ''' </summary>
    Private Sub rb3_Click(sender As Object, e As EventArgs) Handles rb3.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        AnoInUse = ComboBox1.Text
        Trm = 3
        BuscarPagos()
        mFec01.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as rb1_Click, with Trm = 4.
    ''' </summary>
    Private Sub rb4_Click(sender As Object, e As EventArgs) Handles rb4.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        AnoInUse = ComboBox1.Text
        Trm = 4
        BuscarPagos()
        mFec01.Focus()
    End Sub

    ''' <summary>
    ''' Form selection, shared with rbT2–rbT5: the same Flg and answer check as the quarter
    ''' handlers, then the year is read from ComboBox1 and Frm is set to 1–5.
    ''' </summary>
    Private Sub rbT1_Click(sender As Object, e As EventArgs) Handles rbT1.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        AnoInUse = ComboBox1.Text
        Frm = 1
        BuscarPagos()
        mFec01.Focus()
    End Sub


    ''' <summary>
    ''' Same flow as rbT1_Click, with Frm = 2.
    ''' </summary>
    Private Sub rbT2_Click(sender As Object, e As EventArgs) Handles rbT2.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        AnoInUse = ComboBox1.Text
        Frm = 2
        BuscarPagos()
        mFec01.Focus()
    End Sub


    ''' <summary>
    ''' Same flow as rbT1_Click, with Frm = 3.
    ''' </summary>
    Private Sub rbT3_Click(sender As Object, e As EventArgs) Handles rbT3.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        AnoInUse = ComboBox1.Text
        Frm = 3
        BuscarPagos()
        mFec01.Focus()
    End Sub


    ''' <summary>
    ''' Same flow as rbT1_Click, with Frm = 4.
    ''' </summary>
    Private Sub rbT4_Click(sender As Object, e As EventArgs) Handles rbT4.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        AnoInUse = ComboBox1.Text
        Frm = 4
        BuscarPagos()
        mFec01.Focus()
    End Sub


    ''' <summary>
    ''' Same flow as rbT1_Click, with Frm = 5.
    ''' </summary>
    Private Sub rbT5_Click(sender As Object, e As EventArgs) Handles rbT5.Click
        If Flg = True Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                RestoreRbx()
                Exit Sub
            End If
        End If
        AnoInUse = ComboBox1.Text
        Frm = 5
        BuscarPagos()
        mFec01.Focus()
    End Sub

    ''' <summary>
    ''' Checks the four quarter buttons rb1–rb4 and reports through the shared answer variable. It
    ''' sets answer to 122 when none is checked and leaves it reset otherwise. Callers test for 122
    ''' right after the call.
    ''' </summary>
    Public Sub CheckIfMonthMarked()
        ' Clearing answer first keeps an older value, such as the dialog's 1 or an earlier 122,
        ' from being read as this check's result.
        answer = Nothing
        If rb1.Checked = False And rb2.Checked = False And rb3.Checked = False And rb4.Checked = False Then
            answer = 122
        End If
    End Sub

    ''' <summary>
    ''' Same contract as CheckIfMonthMarked, applied to the five form buttons rbT1–rbT5.
    ''' </summary>
    Public Sub CheckIfFormMarked()
        answer = Nothing
        If rbT1.Checked = False And rbT2.Checked = False And rbT3.Checked = False And rbT4.Checked = False And rbT5.Checked = False Then
            answer = 122
        End If
    End Sub

    ''' <summary>
    ''' Loads the payments for the chosen form, year and quarter into the sixteen screen rows. It
    ''' first needs both a form and a quarter chosen. Then it enables Panel1 and calls ClearScreen.
    ''' It reads matching records in FechaPago order, one per row, closes the reader and connection,
    ''' and finally calls SumAmount.
    ''' </summary>
    Private Sub BuscarPagos()

        ' The form check comes before the quarter check. For example, clicking rbT2 before any
        ' quarter sets Frm = 2 but exits here at the second check, with nothing loaded and Panel1
        ' unchanged. A later click on rb3 then loads form 2, quarter 3.
        CheckIfFormMarked()
        If answer = 122 Then
            Exit Sub
        End If

        CheckIfMonthMarked()
        If answer = 122 Then
            Exit Sub
        End If

        ' The panel is enabled only once both selections exist. ResetRbx is what disables it
        ' again.
        Panel1.Enabled = True

        ' Runs before the reads. Rows past the last matching record keep whatever ClearScreen
        ' leaves in them, because the blocks below only write rows that receive a record.
        ClearScreen()

        ' ORDER BY FechaPago decides which record lands in which row, so row 1 always holds the
        ' first record in that sort. The values are bound as parameters rather than joined into
        ' the text.
        sql = "SELECT * FROM PagosPlanillas WHERE Forma=@Forma AND Ano=@Ano AND Trim=@Trim ORDER BY FechaPago"

        ' A new connection is created for each lookup. It is closed at the end, after the reader.
        Dim connection As New MySqlConnection(ConnString)
        Dim command As MySqlCommand = connection.CreateCommand
        command.CommandText = sql
        ' Frm and Trm are Byte values converted to text, so form 3 is sent as "3". AnoInUse goes
        ' in as it stands.
        command.Parameters.AddWithValue("@Forma", CStr(Frm))
        command.Parameters.AddWithValue("@Ano", AnoInUse)
        command.Parameters.AddWithValue("@Trim", CStr(Trm))
        Try
        connection.Open()
        ' The reader is kept in the rd field rather than a local variable. It stays open only
        ' until the close at the end of this method.
        rd = command.ExecuteReader

        ' Each If rd.Read moves to the next record, so row n gets the n-th record. With 3 matches,
        ' rows 1–3 are filled. The fourth Read returns False, as do all the ones after it, so rows
        ' 4–16 are not touched.
        If rd.Read Then
            ' FechaPago goes through FechaInvertBackE before it reaches the masked box. MesCubre,
            ' Banco and CkNumero are assigned straight to Text, so a NULL in any of them raises an
            ' InvalidCastException at that line.
            mFec01.Text = FechaInvertBackE(rd("FechaPago"))
            cb01.Text = rd("MesCubre")
            tbNB01.Text = rd("Banco")
            tbCk01.Text = rd("CkNumero")
            ' FormatNumber rounds to two decimals and returns a string. For example, 1234.567
            ' becomes "1,234.57" under en-US settings, and that string is what is assigned to the
            ' editor's Value.
            un01.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        ' Second record goes into the 02 controls. The blocks that follow repeat this pattern up
        ' to row 16.
        If rd.Read Then
            mFec02.Text = FechaInvertBackE(rd("FechaPago"))
            cb02.Text = rd("MesCubre")
            tbNB02.Text = rd("Banco")
            tbCk02.Text = rd("CkNumero")
            un02.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec03.Text = FechaInvertBackE(rd("FechaPago"))
            cb03.Text = rd("MesCubre")
            tbNB03.Text = rd("Banco")
            tbCk03.Text = rd("CkNumero")
            un03.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec04.Text = FechaInvertBackE(rd("FechaPago"))
            cb04.Text = rd("MesCubre")
            tbNB04.Text = rd("Banco")
            tbCk04.Text = rd("CkNumero")
            un04.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec05.Text = FechaInvertBackE(rd("FechaPago"))
            cb05.Text = rd("MesCubre")
            tbNB05.Text = rd("Banco")
            tbCk05.Text = rd("CkNumero")
            un05.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec06.Text = FechaInvertBackE(rd("FechaPago"))
            cb06.Text = rd("MesCubre")
            tbNB06.Text = rd("Banco")
            tbCk06.Text = rd("CkNumero")
            un06.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec07.Text = FechaInvertBackE(rd("FechaPago"))
            cb07.Text = rd("MesCubre")
            tbNB07.Text = rd("Banco")
            tbCk07.Text = rd("CkNumero")
            un07.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec08.Text = FechaInvertBackE(rd("FechaPago"))
            cb08.Text = rd("MesCubre")
            tbNB08.Text = rd("Banco")
            tbCk08.Text = rd("CkNumero")
            un08.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec09.Text = FechaInvertBackE(rd("FechaPago"))
            cb09.Text = rd("MesCubre")
            tbNB09.Text = rd("Banco")
            tbCk09.Text = rd("CkNumero")
            un09.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec10.Text = FechaInvertBackE(rd("FechaPago"))
            cb10.Text = rd("MesCubre")
            tbNB10.Text = rd("Banco")
            tbCk10.Text = rd("CkNumero")
            un10.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec11.Text = FechaInvertBackE(rd("FechaPago"))
            cb11.Text = rd("MesCubre")
            tbNB11.Text = rd("Banco")
            tbCk11.Text = rd("CkNumero")
            un11.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec12.Text = FechaInvertBackE(rd("FechaPago"))
            cb12.Text = rd("MesCubre")
            tbNB12.Text = rd("Banco")
            tbCk12.Text = rd("CkNumero")
            un12.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec13.Text = FechaInvertBackE(rd("FechaPago"))
            cb13.Text = rd("MesCubre")
            tbNB13.Text = rd("Banco")
            tbCk13.Text = rd("CkNumero")
            un13.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec14.Text = FechaInvertBackE(rd("FechaPago"))
            cb14.Text = rd("MesCubre")
            tbNB14.Text = rd("Banco")
            tbCk14.Text = rd("CkNumero")
            un14.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        If rd.Read Then
            mFec15.Text = FechaInvertBackE(rd("FechaPago"))
            cb15.Text = rd("MesCubre")
            tbNB15.Text = rd("Banco")
            tbCk15.Text = rd("CkNumero")
            un15.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        ' The sixteenth record is the last one read. With 20 matches, records 17–20 are never read
        ' and never shown.
        If rd.Read Then
            mFec16.Text = FechaInvertBackE(rd("FechaPago"))
            cb16.Text = rd("MesCubre")
            tbNB16.Text = rd("Banco")
            tbCk16.Text = rd("CkNumero")
            un16.Value = FormatNumber(rd("Cantidad"), 2)
        End If

        Finally
        ' The reader is closed before the connection it reads from.
        If rd IsNot Nothing Then rd.Close()
        connection.Close()
        End Try

        ' Reached only when both checks passed. By this point every row has been written or left
        ' as ClearScreen set it, and the connection is already closed.
        SumAmount()

    End Sub


End Class
