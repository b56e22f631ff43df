Imports System.ComponentModel
Imports MySqlConnector
Imports System.IO
Imports Infragistics.Win.UltraWinEditors

Partial Public Class Contribuciones940
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the eleven deposit editors (un01 to un11) and the p9Esp flag to F940PR for the year
    ''' in Variables.i9. The values are joined into the SQL text as they stand.
    ''' </summary>
    Private Sub SaveDeposit()

        If tv = True Then Exit Sub

        ' p9Esp is stored as "1" when rbE2 is checked and "0" otherwise.
        Variables.b1 = "0"
        If rbE2.Checked = True Then Variables.b1 = "1"

        If ev = False Then

            ' A new row gets empty strings for pFecRad and pNumConf; the UPDATE branch never
            ' changes those two columns.
            sql = "INSERT INTO F940PR (p9Ano, p9Esp, p9Dep01, p9Dep02, p9Dep03, p9Dep04, p9Dep05, " & _
                  "p9Dep06, p9Dep07, p9Dep08, p9Dep09, p9Dep10, p9Dep11, pFecRad, pNumConf) " & _
                  "VALUES('" & Variables.i9 & "', '" & Variables.b1 & "', '" & un01.Value & "', '" & _
                  un02.Value & "', '" & un03.Value & "', '" & _
                  un04.Value & "', '" & un05.Value & "', '" & _
                  un06.Value & "', '" & un07.Value & "', '" & _
                  un08.Value & "', '" & un09.Value & "', '" & _
                  un10.Value & "', '" & un11.Value & "', '', '')"

            ExecuteSQLCmd(sql)
            ' Marks the row as existing, so a second call in the same session updates it instead
            ' of inserting another row for the same year.
            ev = True

        Else

            ' The row is found by p9Ano alone, so every row with that year receives the same
            ' deposit values.
            sql = "UPDATE F940PR SET p9Dep01='" & un01.Value & "', p9Esp='" & Variables.b1 & "', p9Dep02='" & _
                  un02.Value & "', p9Dep03='" & un03.Value & "', p9Dep04='" & _
                  un04.Value & "', p9Dep05='" & un05.Value & "', p9Dep06='" & _
                  un06.Value & "', p9Dep07='" & un07.Value & "', p9Dep08='" & _
                  un08.Value & "', p9Dep09='" & un09.Value & "', p9Dep10='" & _
                  un10.Value & "', p9Dep11='" & un11.Value & "' " & _
                  "WHERE p9Ano='" & Variables.i9 & "'"
            ExecuteSQLCmd(sql)

        End If

    End Sub


    ''' <summary>
    ''' When ck11 is checked, this loads the saved bank data from F94XBanco into Panel9 for the user
    ''' to confirm. The user then leaves Panel9 through ub16 (save and continue) or ub18 (cancel).
    ''' When ck11 is not checked, it goes straight on to SetToContinueEFile.
    ''' </summary>
    Private Sub ResetForNewSending()

        If ck11.Checked = True Then

            ' FlagStart makes mFecPago_Validated return early while fields are filled and focus
            ' moves. Both the Try and the Catch paths set it back to False.
            FlagStart = True

            Dim mConn As MySqlConnection
            Dim mCmd As MySqlCommand

            mConn = New MySqlConnection(ConnString)
            mCmd = mConn.CreateCommand

            ' Only the first row returned is used.
            mCmd.CommandText = "SELECT * FROM F94XBanco"
            mConn.Open()

            Try
                ' If the table is empty, Read returns False and the first Item call throws. A null
                ' column also fails when assigned to Text. Either case goes to the Catch branch,
                ' which shows Panel9 with blank routing and account fields.
                rd = mCmd.ExecuteReader
                rd.Read()
                tbRuta.Text = rd.Item("pTRuta")
                tbBanco.Text = rd.Item("pTBanco")
                Variables.b = rd.Item("pTipo")
                un76.Value = rd.Item("pTPago")
                ' lbCant shows the amount in un10 next to the bank details.
                lbCant.Text = un10.Value
                Panel9.Visible = True
                Panel9.BringToFront()
                tbRuta.Focus()
                FlagStart = False

            Catch
                Panel9.Visible = True
                Panel9.BringToFront()
                tbRuta.Text = ""
                tbBanco.Text = ""
                lbCant.Text = un10.Value
                tbRuta.Focus()
                FlagStart = False

            Finally
                If rd IsNot Nothing Then rd.Close()
                mConn.Close()

            End Try

        Else

            SetToContinueEFile()

        End If

    End Sub

    ''' <summary>
    ''' Moves the screen to the e-file step. It shows Panel3, enables ub9 and locks the main entry
    ''' panel Panel1, which ub10 later unlocks.
    ''' </summary>
    Private Sub SetToContinueEFile()
        SetLabelBackToBlack()

        ub9.Enabled = True

        Panel3.Enabled = True
        Panel3.Visible = True
        Panel3.BringToFront()

        Panel1.Enabled = False

        ' The disclaimer panel appears only until ub13 sets Compdata.EFileDisclaimer to True and
        ' saves it, so it is shown once, not on every filing.
        If Compdata.EFileDisclaimer = False Then
            Panel6.Enabled = True
            Panel6.BringToFront()
            Panel6.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Shows Panel3, disables ub3 and resets the progress labels LabelEspera3 to LabelEspera7 to
    ''' black before a filing run.
    ''' </summary>
    Public Sub SetLabelBackToBlack()

        Panel3.Enabled = True
        Panel3.Visible = True
        Panel3.BringToFront()
        ub3.Enabled = False
        LabelEspera3.ForeColor = Color.Black
        LabelEspera4.ForeColor = Color.Black
        LabelEspera5.ForeColor = Color.Black
        LabelEspera6.ForeColor = Color.Black
        LabelEspera7.ForeColor = Color.Black
        LabelEspera7.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Each contact field has an Enter/Leave pair. Enter records the text only when it is not
    ''' blank. Leave compares the current text with that record. Because VB compares a Nothing
    ''' string as equal to "", entering and leaving a blank field that has never been filled does
    ''' not save.
    ''' </summary>
    Private Sub tbPerCont_Enter(sender As Object, e As EventArgs) Handles tbPerCont.Enter
        If Trim(tbPerCont.Text) <> "" Then
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

    Private Sub tbPerCont_Leave(sender As Object, e As EventArgs) Handles tbPerCont.Leave
        ' Any change here saves all seven contact fields together through SavePersonaContacto, not
        ' just this one. After a failed save, the next Leave saves again.
        If (Trim(tbPerCont.Text)) <> ActualValor1 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

    Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
        If Trim(tbPerPos.Text) <> "" Then
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave
        If (Trim(tbPerPos.Text)) <> ActualValor3 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub


    Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
        If Trim(mTelPCont.Text) <> "" Then
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
        If (Trim(mTelPCont.Text)) <> ActualValor5 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
        If Trim(mPerPin.Text) <> "" Then
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
        If (Trim(mPerPin.Text)) <> ActualValor8 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub


    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        If Trim(tbDuenoRep.Text) <> "" Then
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub

    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        If (Trim(tbDuenoRep.Text)) <> ActualValor2 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub

    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        If Trim(tbDuenoTit.Text) <> "" Then
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        If (Trim(tbDuenoTit.Text)) <> ActualValor6 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        If Trim(mDuenoTel.Text) <> "" Then
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub

    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        If (Trim(mDuenoTel.Text)) <> ActualValor7 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub


    ''' <summary>
    ''' Pairs with tbNumPtin_Leave, which saves the PTIN through DatosPrepXmlSave rather than
    ''' SavePersonaContacto.
    ''' </summary>
    Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
        If Trim(tbNumPtin.Text) <> "" Then
            ActualValor4 = Trim(tbNumPtin.Text)
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to the payment date, so that date is entered right after the box is ticked.
    ''' </summary>
    Private Sub ck11_Click(sender As Object, e As EventArgs) Handles ck11.Click
        mFecPago.Focus()
    End Sub

    ''' <summary>
    ''' Blocks every typed character except digits and control keys such as Backspace. Text that
    ''' reaches the box another way is still checked by tbRuta_Validating.
    ''' </summary>
    Private Sub tbRuta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbRuta.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            ' Marca el evento como manejado para que no se procese la entrada
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Rejects any routing number that is not in the file. e.Cancel keeps focus in the box until a
    ''' listed number is entered. Blank text normally fails too, because a line only matches "" when
    ''' its first nine characters are spaces.
    ''' </summary>
    Private Sub tbRuta_Validating(sender As Object, e As CancelEventArgs) Handles tbRuta.Validating
        Dim rutaIngresada As String = tbRuta.Text.Trim()

        If Not ExisteRutaBanco(rutaIngresada) Then
            MsgId = "ETieBankRoutingWrong"
            ErrMsgDialog.ShowDialog()

            tbRuta.Focus()
            e.Cancel = True
        Else
        End If

    End Sub
    ''' <summary>
    ''' Same digit-only filter for the account number. Nothing else checks this field here.
    ''' </summary>
    Private Sub tbBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbBanco.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            ' Marca el evento como manejado para que no se procese la entrada
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' A blank PTIN is allowed and skipped. Otherwise the trimmed text must be exactly 8
    ''' characters: "12345678" is accepted and "1234567" shows EFilePinInc and returns focus, with
    ''' nothing saved. An accepted change goes to DatosPrep.EspPTIN and its XML store.
    ''' </summary>
    Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave

        If Trim(tbNumPtin.Text) = "" Then Exit Sub

        If Len(Trim(tbNumPtin.Text)) <> 8 Then

            MsgId = "EFilePinInc"
            ErrMsgDialog.ShowDialog()
            tbNumPtin.Focus()

        Else

            If Trim(tbNumPtin.Text) <> ActualValor4 Then
                DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
                DatosPrepXmlSave()
                ActualValor4 = Trim(tbNumPtin.Text)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Checks the payment date after it is edited. Only text of length 6 or 8 is checked further.
    ''' Text that fails the length check, VerificarFechaEsp (Variables.tr = 255) or
    ''' VerifyFechaFutura (255) is replaced with CurValue and focus returns to the box.
    ''' </summary>
    Private Sub mFecPago_Validated(sender As Object, e As EventArgs) Handles mFecPago.Validated

        If FlagStart = True Then Exit Sub

        Variables.f = mFecPago.Text

        If Variables.f = "" Then Exit Sub

        If Len(Variables.f) <> 6 And Len(Variables.f) <> 8 Then
            mFecPago.Text = CurValue
            mFecPago.Focus()
        Else

            VerificarFechaEsp(Variables.f)

            If Variables.tr = 255 Then
                mFecPago.Text = CurValue
                mFecPago.Focus()
            Else

                tr = VerifyFechaFutura(Variables.f)

                If tr = 255 Then
                    mFecPago.Text = CurValue
                    mFecPago.Focus()
                Else
                    If Mid(Variables.f, 7, 4) = "1926" Then Variables.f = Mid(Variables.f, 1, 6) & AnoInUse + 1
                    mFecPago.Text = Variables.f
                End If

            End If

        End If

    End Sub
    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes all seven owner and contact fields to SysData with parameters. The UPDATE has no
    ''' WHERE clause, so every SysData row gets these values. The in-memory SysDatos copy is updated
    ''' only after ExecuteNonQuery succeeds. On an error the message is shown, SysDatos keeps its
    ''' old values and the next Leave of a contact field saves again.
    ''' </summary>
    Private Sub SavePersonaContacto()

        Dim mConn As MySqlConnection
        Dim cmd As MySqlCommand

        mConn = New MySqlConnection(ConnString)
        mConn.Open()

        cmd = mConn.CreateCommand
        Try
            sql = "UPDATE SysData SET DuenoNombre=@DuenoNombre, " & _
                  "DuenoTitulo=@DuenoTitulo, " & _
                  "DuenoTel=@DuenoTel, " & _
                  "PerContacto=@PerContacto, " & _
                  "PerPosicion=@PerPosicion, " & _
                  "PerPin=@PerPin, " & _
                  "PerContTel=@PerContTel"

            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
            cmd.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
            cmd.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
            cmd.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
            cmd.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
            cmd.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
            cmd.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
            cmd.ExecuteNonQuery()
            SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            SysDatos.sPerCont = Trim(tbPerCont.Text)
            SysDatos.sPerPosi = Trim(tbPerPos.Text)
            SysDatos.sTelPCont = Trim(mTelPCont.Text)
            SysDatos.sPerPin = Trim(mPerPin.Text)
            ContactoPendiente = False
        Catch ex As Exception
            mConn.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ContactoPendiente = True
        End Try

        mConn.Close()

    End Sub
    ''' <summary>
    ''' Reads the whole file on each call. Lines shorter than 9 characters are skipped. The first
    ''' nine characters of each line are trimmed and compared exactly with rutaBuscar: a line
    ''' "123456789 XYZ" matches "123456789". A missing file shows its own message and returns False,
    ''' so the Validating error also appears.
    ''' </summary>
    Private Function ExisteRutaBanco(ByVal rutaBuscar As String) As Boolean

        If Not File.Exists(archivo) Then
            MessageBox.Show("No se encontró el archivo de rutas bancarias.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Dim lines() As String = File.ReadAllLines(archivo)
        For Each line As String In lines
            If line.Length < 9 Then
                Continue For
            End If

            Dim ruta As String = line.Substring(0, 9).Trim()
            If ruta = rutaBuscar Then
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Runs the e-file preparation in order. VerificarTodoReadyParaEfile can stop it by setting
    ''' answer to 113. Then the print controls are hidden, the return is prepared, the deposits are
    ''' saved, and the bank-data check or the e-file panel follows.
    ''' </summary>
    Private Sub ub12_Click(sender As Object, e As EventArgs) Handles ub12.Click
        VerificarTodoReadyParaEfile()
        If answer = 113 Then Exit Sub

        Me.ub15.Visible = False
        lbImpPla.Visible = False

        FlagM = 1

        Preparar940PR()
        SaveDeposit()
        ResetForNewSending()

    End Sub

    ''' <summary>
    ''' Accepts the disclaimer and saves that choice, so SetToContinueEFile no longer shows Panel6.
    ''' </summary>
    Private Sub ub13_Click(sender As Object, e As EventArgs) Handles ub13.Click
        Compdata.EFileDisclaimer = True
        CompdataXmlSaveNormal()

        Panel6.Enabled = True
        Panel6.Visible = False

    End Sub

    Private Sub ub14_Click(sender As Object, e As EventArgs) Handles ub14.Click
        SetOnPanel()
    End Sub

    ''' <summary>
    ''' Leaves the e-file step, the reverse of SetToContinueEFile, and makes the main entry panel
    ''' editable again.
    ''' </summary>
    Private Sub ub10_Click(sender As Object, e As EventArgs) Handles ub10.Click
        Panel3.Enabled = False
        Panel3.Visible = False
        Panel1.Enabled = True
    End Sub

    ''' <summary>
    ''' Imprimir reads the shared valor and FormToPrint, so both must be set before the dialog
    ''' opens.
    ''' </summary>
    Private Sub ub15_Click(sender As Object, e As EventArgs) Handles ub15.Click

        valor = "Planilla de Seguro Social 940PR"
        FormToPrint = "Print940PR"

        Imprimir.ShowDialog()

    End Sub

    ''' <summary>
    ''' Passes the bank data to EFile.SaveDatosBancoProcess through the shared b, valor1, valor2 and
    ''' valor3: b is 2 when rb2 is checked and 1 otherwise. Panel9 then closes and the e-file step
    ''' continues.
    ''' </summary>
    Private Sub ub16_Click(sender As Object, e As EventArgs) Handles ub16.Click

        b = 1
        If rb2.Checked = True Then b = 2
        valor1 = tbRuta.Text
        valor2 = tbBanco.Text
        valor3 = un76.Value

        EFile.SaveDatosBancoProcess()

        Panel9.Visible = False

        SetToContinueEFile()

    End Sub

    ''' <summary>
    ''' Closes the bank panel without continuing. Unticking ck11 makes the next ub12 run skip the
    ''' bank check and go straight to the e-file panel.
    ''' </summary>
    Private Sub ub18_Click(sender As Object, e As EventArgs) Handles ub18.Click
        Panel9.Visible = False
        ck11.Checked = False
    End Sub

    ''' <summary>
    ''' Clears the bank fields for new entry (routing, account, rb1, amount 0) without saving
    ''' anything. ub16 still has to be pressed to store them.
    ''' </summary>
    Private Sub ub19_Click(sender As Object, e As EventArgs) Handles ub19.Click

        tbRuta.Text = ""
        tbBanco.Text = ""
        rb1.Checked = True
        un76.Value = 0

        tbRuta.Focus()

    End Sub


End Class
