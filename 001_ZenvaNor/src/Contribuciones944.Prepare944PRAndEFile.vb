Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Ionic.Zip
Imports Ionic.Zlib
Imports MySqlConnector
Imports Newtonsoft.Json.Linq
Imports nsoftware.InQB
Imports RestSharp


Partial Public Class Contribuciones944
    Inherits System.Windows.Forms.Form

#Region "Control de Eventos"

    ''' <summary>
    ''' Saves the contact data only when the trimmed title differs from ActualValor6, which holds
    ''' the value last saved, so leaving the field unchanged causes no database write unless the
    ''' last save failed.
    ''' </summary>
    Private Sub tbDuenoTit_Leave(sender As Object, e As EventArgs) Handles tbDuenoTit.Leave
        If Trim(tbDuenoTit.Text) <> ActualValor6 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If

    End Sub

    ''' <summary>
    ''' Records the phone as it was on entry, so Leave can tell whether it changed; an empty field
    ''' leaves ActualValor7 holding its earlier value.
    ''' </summary>
    Private Sub mDuenoTel_Enter(sender As Object, e As EventArgs) Handles mDuenoTel.Enter
        If Trim(mDuenoTel.Text) <> "" Then ActualValor7 = Trim(mDuenoTel.Text)
    End Sub

    ''' <summary>
    ''' Any change to a blank or complete number saves the whole contact block through
    ''' SavePersonaContacto, not just this phone, and then takes the new text as the baseline for
    ''' the next comparison.
    ''' </summary>
    Private Sub mDuenoTel_Leave(sender As Object, e As EventArgs) Handles mDuenoTel.Leave
        If (Trim(mDuenoTel.Text) <> ActualValor7 Or ContactoPendiente) And (mDuenoTel.Text.Length = 0 Or mDuenoTel.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor7 = Trim(mDuenoTel.Text)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the PTIN as it was on entry so that Leave writes the preparer file only on a real
    ''' change.
    ''' </summary>
    Private Sub tbNumPtin_Enter(sender As Object, e As EventArgs) Handles tbNumPtin.Enter
        If Trim(tbNumPtin.Text) <> "" Then ActualValor4 = Trim(tbNumPtin.Text)

    End Sub

    ''' <summary>
    ''' The PTIN goes to DatosPrep and is saved through DatosPrepXmlSave rather than the SysData
    ''' table used for the contact fields.
    ''' </summary>
    Private Sub tbNumPtin_Leave(sender As Object, e As EventArgs) Handles tbNumPtin.Leave
        If Trim(tbNumPtin.Text) <> ActualValor4 Then
            DatosPrep.EspPTIN = Trim(tbNumPtin.Text)
            DatosPrepXmlSave()
            ActualValor4 = Trim(tbNumPtin.Text)
        End If

    End Sub

    Private ContactoPendiente As Boolean

    ''' <summary>
    ''' Writes all seven owner and contact fields in one statement, so a change to any one field
    ''' rewrites them all with the screen's current values. After a failed write the next Leave of
    ''' a contact field saves again.
    ''' </summary>
    Private Sub SavePersonaContacto()
        Dim connection1 As New MySqlConnection(ConnString)
        connection1.Open()
        Dim command1 As MySqlCommand = connection1.CreateCommand()

        Try
            ' The UPDATE has no WHERE clause, so every row of SysData receives these values.
            sql = "UPDATE SysData SET DuenoNombre=@DuenoNombre, DuenoTitulo=@DuenoTitulo, DuenoTel=@DuenoTel, PerContacto=@PerContacto, PerPosicion=@PerPosicion, PerPin=@PerPin, PerContTel=@PerContTel"
            command1.CommandText = sql
            command1.Parameters.AddWithValue("@DuenoNombre", Trim(tbDuenoRep.Text))
            command1.Parameters.AddWithValue("@DuenoTitulo", Trim(tbDuenoTit.Text))
            command1.Parameters.AddWithValue("@DuenoTel", Trim(mDuenoTel.Text))
            command1.Parameters.AddWithValue("@PerContacto", Trim(tbPerCont.Text))
            command1.Parameters.AddWithValue("@PerPosicion", Trim(tbPerPos.Text))
            command1.Parameters.AddWithValue("@PerPin", Trim(mPerPin.Text))
            command1.Parameters.AddWithValue("@PerContTel", Trim(mTelPCont.Text))
            command1.ExecuteNonQuery()
            ' SysDatos is refreshed only after ExecuteNonQuery returns, so on a database error the
            ' in-memory copy keeps the old values while the message is shown.
            SysDatos.sDuenoNom = Trim(tbDuenoRep.Text)
            SysDatos.sDuenoTit = Trim(tbDuenoTit.Text)
            SysDatos.sDuenoTel = Trim(mDuenoTel.Text)
            SysDatos.sPerCont = Trim(tbPerCont.Text)
            SysDatos.sPerPosi = Trim(tbPerPos.Text)
            SysDatos.sTelPCont = Trim(mTelPCont.Text)
            SysDatos.sPerPin = Trim(mPerPin.Text)
            ContactoPendiente = False

        Catch ex As Exception
            connection1.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ContactoPendiente = True
        End Try
        connection1.Close()

    End Sub

    ''' <summary>
    ''' Opening the year list wipes the figures on screen, unless the form is still starting up as
    ''' FlagStart shows.
    ''' </summary>
    Private Sub ComboBox1_DropDown(sender As Object, e As EventArgs)
        If FlagStart Then Exit Sub
        ClearScreen()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Picking a year recomputes the whole return, unless the form is starting or answer is 156,
    ''' then moves focus to the first amount.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        If FlagStart Or answer = 156 Then Exit Sub
        Preparar944PR()
        un01.Focus()
    End Sub

    ''' <summary>
    ''' The numeric keypad plus key clears the phone, and any other key sends the text through c to
    ''' VerNumTelefono, which marks a bad number by setting answer to 255.
    ''' </summary>
    Private Sub mTelPCont_KeyUp(sender As Object, e As KeyEventArgs) Handles mTelPCont.KeyUp, mDuenoTel.KeyUp

        If e.KeyCode = Keys.Add Then
            sender.text = ""
        Else
            c = sender.text
            VerNumTelefono()
            If answer = 255 Then
                sender.text = ""
                ' Focus goes back to the field where the key was pressed.
                sender.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared Validating handler for both phone fields: an empty field passes, while one with fewer
    ''' than 10 characters is cleared and refocused, so only blank or complete numbers leave the
    ''' control.
    ''' </summary>
    Private Sub CheckTelComplete(sender As Object, e As CancelEventArgs) Handles mTelPCont.Validating, mDuenoTel.Validating
        c = sender.text

        If c.Length = 0 Then
            Exit Sub   'This sometimes happen because it lost original focus and when it step on the new control first this method is called naturally

        End If
        If c.Length < 10 Then
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds the return for the chosen year: yearly wage totals and tax, then the twelve monthly
    ''' liabilities through CalcularOblilgacion, then the employee count, the balance and any
    ''' earlier submission, in that order, because each later step reads fields the earlier ones
    ''' fill.
    ''' </summary>
    Private Sub Preparar944PR()
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        ClearScreen()
        ' Only years 2017 to 2026 go on; other years show a message and leave the cleared screen
        ' empty.
        If AnoInUse > 2026 Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If AnoInUse < 2017 Then
            MsgId = "AnoPrevioUsar16"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Rates are read for January of the year (f as YYYYMM, e.g. "202501") before the yearly
        ' figures are computed, so the yearly lines use January's rates.
        f = AnoInUse & "01"
        ReadPorcientosSegunFecha()
        ClearTotales()

        ' valor1 and valor2 are YYYYMM bounds; GetCantidadPorAno adds "01" and "31", so 2025
        ' queries "20250101" through "20251231".
        valor1 = AnoInUse & "01"
        valor2 = AnoInUse & "12"

        GetCantidadPorAno()
        ' GetCantidadPorAno sets answer to 255 when its query fails; the flag is reset here so
        ' later handlers do not see it.
        If answer = 255 Then
            answer = 0
            Exit Sub
        End If

        TotalPagos944 = TPagos
        un28.Value = FormatNumber(TSegSocA, 2)
        un31.Value = FormatNumber(TMedicaA, 2)
        un55.Value = FormatNumber(TDma, 2)

        'OBLIGACION NETA
        un29.Value = pSSoPat * 100
        un32.Value = pMedPat * 100
        un56.Value = 0.9

        ' Each tax is rounded to cents on its own before the three are added, so un34 is the sum
        ' of rounded parts: wages of 1000.55 at 0.05 give 50.03.
        valcal = un28.Value * pSSoPat
        Amt = Math.Round(valcal, 2)
        un30.Value = Amt

        valcal = un31.Value * pMedPat
        Amt = Math.Round(valcal, 2)
        un33.Value = Amt

        valcal = un55.Value * 0.009
        Amt = Math.Round(valcal, 2)
        un57.Value = Amt

        valcal = un30.Value + un33.Value + un57.Value
        un34.Value = FormatNumber(valcal, 2)

        'LEER SEGURO SOCIAL A PAGAR POR MES
        AnoInUse = ComboBox1.Text
        ' TSegSocA was used only for the yearly line and is cleared here; TTSegSocA starts at zero
        ' because CalcularOblilgacion adds each month's liability into it.
        TSegSocA = 0
        TTSegSocA = 0

        ' Each month sets both bounds to the same month and reloads the rates for that month, so a
        ' rate change partway through the year applies only to the months after it.
        valor1 = AnoInUse & "01"
        valor2 = AnoInUse & "01"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "02"
        valor2 = AnoInUse & "02"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "03"
        valor2 = AnoInUse & "03"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "04"
        valor2 = AnoInUse & "04"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "05"
        valor2 = AnoInUse & "05"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "06"
        valor2 = AnoInUse & "06"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "07"
        valor2 = AnoInUse & "07"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "08"
        valor2 = AnoInUse & "08"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "09"
        valor2 = AnoInUse & "09"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "10"
        valor2 = AnoInUse & "10"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "11"
        valor2 = AnoInUse & "11"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        valor1 = AnoInUse & "12"
        valor2 = AnoInUse & "12"
        f = valor2
        ReadPorcientosSegunFecha()
        CalcularOblilgacion()

        ' un53 is the total of the twelve rounded monthly amounts, so it can differ by cents from
        ' the yearly un34, which rounds each tax on the year's totals.
        un53.Value = FormatNumber(TTSegSocA, 2)
        GetEmpleados12Marzo()
        BalanceOReintegro()
        LoadSubmission944()

    End Sub

    ''' <summary>
    ''' Puts fixed amounts into the return fields in place of the payroll figures and then
    ''' recomputes the balance from them, so the file built next carries those amounts.
    ''' </summary>
    Private Sub ATS944()
        TotalPagos944 = 194680D
        un28.Value = 118500D
        un30.Value = 14694D
        un31.Value = 194680D
        un33.Value = 5645.72D

        un55.Value = 0D
        un57.Value = 0D
        un34.Value = 105277.72D
        un35.Value = 0D
        un01.Value = 105277.72D
        BalanceOReintegro()

    End Sub

    ''' <summary>
    ''' Resets the five progress labels that ProcessEFile greys out and recolours as it works.
    ''' </summary>
    Private Sub SetLabelBackToBlack()
        Label136.ForeColor = Color.Black
        Label137.ForeColor = Color.Black
        Label138.ForeColor = Color.Black
        Label139.ForeColor = Color.Black
        Label140.ForeColor = Color.Black
        Refresh()
    End Sub

    ''' <summary>
    ''' Sends the return: builds the manifest and XML in a fresh folder, saves the amounts,
    ''' transmits, waits for the acknowledgement and records the receipt. Each progress label turns
    ''' black while its step runs and red once it is done.
    ''' </summary>
    Private Sub ProcessEFile()
        AnoInUse = ComboBox1.Text
        EFile.taxPeriodBeg = AnoInUse & "-01-01"
        EFile.taxPeriodEnd = AnoInUse & "-12-31"


        ' Only tax year 2026 can be filed; the period dates above are set before this check either
        ' way.
        If AnoInUse <> "2026" Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' A number in lbNumSom means the year was sent before, and answering 1 in the dialog stops
        ' here with answer set to 113.
        If Val(lbNumSom.Text) > 0 Then
            MsgId = "EfileYaSometida"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then
                answer = 113
                Exit Sub
            End If
        End If



        ' In FlagM test mode, a match on the stored employer name swaps in the fixed amounts from
        ' ATS944 before the files are built.
        If FlagM = 1 Then
            If AnoInUse = "2026" Then
                If SysDatos.sNombrePat.Trim.Equals("PERIWINKLE CORPORATION", StringComparison.OrdinalIgnoreCase) Then
                    ATS944()
                End If
            End If
        End If

        ub7.Enabled = False
        UseWaitCursor = True
        Label136.ForeColor = Color.Gray
        Label137.ForeColor = Color.Gray
        Label138.ForeColor = Color.Gray
        Label139.ForeColor = Color.Gray
        Label140.ForeColor = Color.Gray


        Try
            EFile.ETransDir = AppDir & "EIrsTransmit944"
            ' The transmit folder is deleted and recreated so that files from an earlier run
            ' cannot end up in this submission; a failed delete is ignored.
            Try
                DeleteCompleteFolder(EFile.ETransDir)
            Catch

            End Try
            IO.Directory.CreateDirectory(EFile.ETransDir)

            Label136.ForeColor = Color.Black
            Refresh()
            EFile.CreateSubmissionID()
            answer = 0

            EFile.Create944Manifest(Me)
            ' The Exit Sub calls below are inside the Try, so the Finally block still restores the
            ' cursor and re-enables ub7.
            If answer = 152 Then Exit Sub

            Label136.ForeColor = Color.Red
            Refresh()
            Label137.ForeColor = Color.Black
            Refresh()

            EFile.Create944XML2026(Me)
            If answer = 162 Then
                SetLabelBackToBlack()
                Exit Sub

            End If
            SaveAmounts944()
            Label137.ForeColor = Color.Red
            Refresh()

            ' With ck5 checked, the run stops after the XML is built and the amounts are saved, so
            ' nothing is transmitted.
            If ck5.Checked Then
                SetLabelBackToBlack()
                Exit Sub
            End If
            UseWaitCursor = True
            Label138.ForeColor = Color.Black
            Refresh()


            ' Send submission using IRSCOM
            Dim irs = New IRSComApi(If(FlagM = 1, "ATS", "PROD"))
            Dim ein = SysDatos.sNumPatSS

            ' In test mode the first two digits of the EIN become "00", so "123456789" is sent as
            ' "003456789".
            If FlagM = 1 Then
                ein = "00" & Mid(ein, 3, 7)
            End If

            Dim submissionXml = File.ReadAllText(EFile.ETransDir & "\submission.xml")

            Dim sendResult = irs.SendSubmission(EFile.appSysOrg.ToString(),
                                                EFile.sbn,
                                                "944",
                                                AnoInUse,
                                                ein,
                                                EFile.taxPeriodBeg,
                                                EFile.taxPeriodEnd,
                                                submissionXml)
            If Not sendResult.Success Then
                ' A session-limit error gets its own message, and any other failure shows the
                ' service's text; both set answer to 220.
                If sendResult.Error IsNot Nothing AndAlso
                      sendResult.Error.IndexOf("Session limit reached", StringComparison.OrdinalIgnoreCase) >= 0 Then

                    MsgId = "SessionLimit"
                    ShowErrorDialog(Me)
                Else
                    RenvoDor.Show(sendResult.Error, MsgBoxStyle.OkOnly, "Atención")
                End If

                answer = 220
                Exit Sub
            End If

            Label138.ForeColor = Color.Red
            Refresh()
            Label139.ForeColor = Color.Black
            Label139.Text = ": Esperando el Resultado del IRS (puede ser hasta 2 minutos)"
            Refresh()

            ' The acknowledgement is requested once the send succeeds; the label above warns that
            ' the wait can take up to two minutes.
            Dim ackResult = irs.GetAcknowledgement(EFile.sbn)

            ' ConfirmNum is cleared first so that a value left from an earlier run is never
            ' recorded as this submission's receipt.
            EFile.ConfirmNum = ""

            If Not ackResult.Success Then
                ErrorMessageTxt = ackResult.Error
                answer = 178
                MsgId = "EFileErrorConfirmNum"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            ' The raw acknowledgement is kept in the transmit folder as <submission id>.xml, even
            ' when the return is rejected.
            If ackResult.AcknowledgementXml <> "" Then
                File.WriteAllText(EFile.ETransDir & "\" & EFile.sbn & ".xml", ackResult.AcknowledgementXml)
            End If

            ' A rejection keeps the service's error text in ErrorMessageTxt for the dialog and
            ' sets answer to 172.
            If ackResult.Status.Equals("Rejected", StringComparison.OrdinalIgnoreCase) Then
                ErrorMessageTxt = ackResult.Error
                answer = 172
                MsgId = "EFileErrorTrans"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            If ackResult.Status.Equals("Accepted", StringComparison.OrdinalIgnoreCase) Then
                EFile.ConfirmNum = ackResult.ReceiptId
            End If

            ' Any status other than Accepted, or an accepted one with an empty receipt id, ends
            ' the run with answer 178 and nothing is saved.
            If EFile.ConfirmNum = "" Then
                answer = 178
                MsgId = "EFileErrorConfirmNum"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            SaveSubmission944()

            Label139.ForeColor = Color.Red
            Refresh()
            Label140.ForeColor = Color.Black
            Refresh()

            lbSum1.Visible = True
            lbSum1ID.Visible = True
            lbSum1ID.Text = EFile.sbn
            lbSum2.Visible = True
            lbSum2ID.Visible = True

            lbSum2ID.Text = EFile.ConfirmNum
            lbImpPla.Visible = True
            ub9.Visible = True

            ' The labels now show the submission id, today's date as MM/dd/yyyy and the receipt,
            ' and a non-zero lbNumSom is what makes a later send ask first.
            lbNumSom.Text = EFile.sbn
            lbNumSomN.Text = Date.Now.ToString("MM/dd/yyyy")
            lbNumConf.Text = EFile.ConfirmNum
            Label140.ForeColor = Color.Red
            Refresh()
        Catch ex As Exception
            answer = 220
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")

        Finally
            UseWaitCursor = False
            ub7.Enabled = True
            Refresh()
        End Try


    End Sub

    ''' <summary>
    ''' Loads the year's totals for payments, Social Security wages, Medicare wages and the
    ''' TotSujMR2 amount in one query; COALESCE returns 0 for a year with no payroll, so the totals
    ''' are never null.
    ''' </summary>
    Private Sub GetCantidadPorAno()
        TPagos = 0
        TSegSocA = 0
        TMedicaA = 0
        TDma = 0

        answer = 0
        sql = "SELECT COALESCE(SUM(TotalPagos),0) AS TPagos, COALESCE(SUM(TotSujSS),0) AS TSegSocA, COALESCE(SUM(TotSujMR),0) AS TMedicaA, COALESCE(SUM(TotSujMR2),0) AS TMedicaB " & "FROM Nominas WHERE FechaNM BETWEEN @Desde AND @Hasta"

        Try
            Using connection1 As New MySqlConnector.MySqlConnection(ConnString)
                connection1.Open()

                Using command1 As New MySqlConnector.MySqlCommand(sql, connection1)
                    command1.Parameters.AddWithValue("@Desde", valor1 & "01")
                    command1.Parameters.AddWithValue("@Hasta", valor2 & "31")
                    Using reader1 As MySqlConnector.MySqlDataReader = command1.ExecuteReader()

                        If reader1.Read() Then
                            TPagos = reader1("TPagos")
                            TSegSocA = reader1("TSegSocA")
                            TMedicaA = reader1("TMedicaA")
                            TDma = reader1("TMedicaB")
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' On failure the totals stay at the zeros set above and answer 255 tells Preparar944PR
            ' to stop.
            answer = 255
        End Try

    End Sub

    ''' <summary>
    ''' Works out one month's liability over the valor1 to valor2 range, using the rates last loaded
    ''' by ReadPorcientosSegunFecha, so the caller must set both bounds and load the rates first.
    ''' </summary>
    Private Sub CalcularOblilgacion()
        Dim valorObligacion As Decimal = 0

        Dim sqlSS As String =
        "SELECT COALESCE(SUM(TotSujSS),0) AS SS, " &
        "COALESCE(SUM(TotSujMR),0) AS MR, " &
        "COALESCE(SUM(TotSujMR2),0) AS MA " &
        "FROM Nominas " &
        "WHERE FechaNM BETWEEN @Desde AND @Hasta"

        Try
            Using connection1 As New MySqlConnection(ConnString)
                connection1.Open()

                Using command1 As New MySqlCommand(sqlSS, connection1)
                    command1.Parameters.AddWithValue("@Desde", valor1 & "01")
                    command1.Parameters.AddWithValue("@Hasta", valor2 & "31")

                    Using reader1 As MySqlDataReader = command1.ExecuteReader()

                        If reader1.Read() Then

                            Dim ss As Decimal = reader1("SS")
                            Dim mr As Decimal = reader1("MR")
                            Dim ma As Decimal = reader1("MA")

                            ' Each part is rounded to cents before they are added: Social Security
                            ' 1000 at 0.05 gives 50.00, Medicare 1000 at 0.01 gives 10.00, and 100
                            ' at 0.009 gives 0.90, so the month totals 60.90.
                            Dim valSS As Decimal = Math.Round(ss * pSSoPat, 2)
                            Dim valMR As Decimal = Math.Round(mr * pMedPat, 2)
                            Dim valMA As Decimal = Math.Round(ma * 0.009D, 2)

                            valorObligacion = valSS + valMR + valMA

                        End If
                    End Using
                End Using
            End Using

            ' The month comes from characters five and six of valor1, so "202503" gives 3 and the
            ' amount goes into control un43; January through December fill un41 through un52.
            Dim monthIdx As Integer =
            CInt(valor1.Substring(4, 2))
            Dim found = Me.Controls.Find("un" & (40 + monthIdx).ToString("00"), True)
            If found.Length = 0 Then
                Throw New Exception("No se encontró el control de obligación del mes " & monthIdx)
            End If

            ' If the query returns no row, the month is written as 0 rather than being left with
            ' its earlier value.
            CType(found(0), UltraNumericEditor).Value = valorObligacion


            ' The running total is rounded again after each month, so un53 is the sum of the
            ' twelve amounts shown on screen.
            TTSegSocA = Math.Round(TTSegSocA + valorObligacion, 2)

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try

    End Sub

    ''' <summary>
    ''' Counts the distinct CodigoNM values with payroll dated from the 1st to the 31st of January
    ''' of AnoInUse and shows the count in un54.
    ''' </summary>
    Private Sub GetEmpleados12Marzo()

        sql = "SELECT COUNT(DISTINCT CodigoNM) AS Cnt FROM Nominas " & "Where FechaNM BETWEEN @Desde AND @Hasta"
        Using connection1 As New MySqlConnection(ConnString)
            Dim command1 As MySqlCommand = connection1.CreateCommand()
            command1.CommandText = sql
            command1.Parameters.AddWithValue("@Desde", AnoInUse & "0101")
            command1.Parameters.AddWithValue("@Hasta", AnoInUse & "0131")
            connection1.Open()
            rd = command1.ExecuteReader()
            Try
                rd.Read()
                un54.Value = rd("Cnt")
            Finally
                rd.Close()
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' The checks run only while the date field still has focus, so a Validated event raised when
    ''' focus goes to another control is ignored.
    ''' </summary>
    Private Sub mFechaOpe_Validated(sender As Object, e As EventArgs) Handles mFechaOpe.Validated
        If FlagStart Then Exit Sub
        If mFechaOpe.Focused Then
            f = mFechaOpe.Text
            If f = "" Then Exit Sub
            ' Only 6- or 8-character dates are checked; any other length, or a failed check, puts
            ' back CurValue and returns focus to the field.
            If Len(f) <> 6 And Len(f) <> 8 Then
                mFechaOpe.Text = CurValue
                mFechaOpe.Focus()
                Exit Sub
            End If
            VerificarFechaEsp(f)
            If tr = 255 Then
                mFechaOpe.Text = CurValue
                mFechaOpe.Focus()
                Exit Sub
            End If
            ' The date must pass VerificarFechaEsp, which reports through tr, and then
            ' VerifyFechaFutura, which returns tr; 255 from either rejects it.
            tr = VerifyFechaFutura(f)
            If tr = 255 Then
                mFechaOpe.Text = CurValue
                mFechaOpe.Focus()
                Exit Sub
            End If
            ' Writes back f as the checks left it, so the field holds the value that passed.
            mFechaOpe.Text = f
        End If
    End Sub

    ''' <summary>
    ''' Same checks as mFechaOpe, applied to the date enabled by ck4.
    ''' </summary>
    Private Sub mFechaImp_Validated(sender As Object, e As EventArgs) Handles mFechaImp.Validated
        If FlagStart Then Exit Sub
        If mFechaImp.Focused Then
            f = mFechaImp.Text
            If f = "" Then Exit Sub
            If Len(f) <> 6 And Len(f) <> 8 Then
                mFechaImp.Text = CurValue
                mFechaImp.Focus()
                Exit Sub
            End If
            VerificarFechaEsp(f)
            If tr = 255 Then
                mFechaImp.Text = CurValue
                mFechaImp.Focus()
                Exit Sub
            End If
            tr = VerifyFechaFutura(f)
            If tr = 255 Then
                mFechaImp.Text = CurValue
                mFechaImp.Focus()
                Exit Sub
            End If
            mFechaImp.Text = f
        End If
    End Sub

    ''' <summary>
    ''' The choice is saved right away as 1 or 0 in Compdata.ImpFecHoy; clearing the box also
    ''' empties the date, while ticking it enables the date and moves focus there.
    ''' </summary>
    Private Sub ck4_Click(sender As Object, e As EventArgs) Handles ck4.Click
        Compdata.ImpFecHoy = If(ck4.Checked, 1, 0)
        CompdataXmlSaveNormal()
        mFechaImp.Enabled = ck4.Checked

        If ck4.Checked Then
            mFechaImp.Focus()
        Else
            mFechaImp.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Unlike ck4, this choice is not saved; it only enables the date and moves focus there, or
    ''' disables the date and clears it.
    ''' </summary>
    Private Sub ck0_Click(sender As Object, e As EventArgs) Handles ck0.Click
        If ck0.Checked Then
            mFechaOpe.Enabled = True
            mFechaOpe.Focus()
        ElseIf Not ck0.Checked Then
            mFechaOpe.Enabled = False
            mFechaOpe.Text = ""
        End If

    End Sub
#End Region
End Class
