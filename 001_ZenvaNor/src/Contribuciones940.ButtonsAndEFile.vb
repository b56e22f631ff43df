Imports MySqlConnector
Imports System.Xml
Imports System.IO
Imports ZenvaNor.AimVBtools

Partial Public Class Contribuciones940
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first failure, showing the dialog for
    ''' the MsgId set just before it. If every check passes, it calls the print routine that matches
    ''' AnoInUse.
    ''' </summary>
    Friend Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click


        If un14.Value = 0 Then
            MsgId = "EscojaAno940PR"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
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

        ' One MsgId covers both signer checks. Which pair of fields is required depends on the
        ' radio button: rbF1 needs tbPerCont and tbPerPos, and rbF2 needs tbDuenoRep and
        ' tbDuenoTit. Comparing a trimmed string to Nothing is true for an empty string, so fields
        ' holding only spaces also fail.
        MsgId = "PlanSSInfoFirma"
        If rbF1.Checked = True Then

            If Trim(tbPerCont.Text) = Nothing Or Trim(tbPerPos.Text) = Nothing Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If
        If rbF2.Checked = True Then

            If Trim(tbDuenoRep.Text) = Nothing Or Trim(tbDuenoTit.Text) = Nothing Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If
        ' When rbE2 is selected, the stored preparer PTIN must exist. The IsDBNull test runs first
        ' so that Trim never receives a DBNull value.
        If rbE2.Checked = True Then
            MsgId = "NoExistNumPTin"
            If IsDBNull(DatosPrep.EspPTIN) = True Then
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            If Trim(DatosPrep.EspPTIN) = "" Then

                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        ' A nonzero un11 requires exactly one of ck6 or ck7. Their click handlers make the two
        ' boxes mutually exclusive.
        If Val(un11.Text) <> 0 Then
            If ck6.Checked = False And ck7.Checked = False Then
                MsgId = "EscojaAplORem"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
        End If

        If AnoInUse = 2026 Then

            PrintForms.Print940PR2026(Me)
        End If
        If AnoInUse = 2025 Then

            PrintForms.Print940PR2025(Me)
        End If
        If AnoInUse = 2024 Then

            PrintForms.Print940PR2024(Me)
        End If
        If AnoInUse = 2023 Then
            PrintForms.Print940PR2023(Me)
        End If
        If AnoInUse = 2022 Then
            PrintForms.Print940PR2022(Me)
        End If
        If AnoInUse = 2021 Then
            PrintForms.Print940PR2021(Me)
        End If
        If AnoInUse = 2020 Then
            PrintForms.Print940PR2020(Me)
        End If
    End Sub
    ''' <summary>
    ''' Prints the payment voucher. It needs both un14 and un16 to be nonzero. Each year calls its
    ''' own voucher routine, except that 2022 calls the 2021 routine, 2026 calls the 2025 routine
    ''' (as the 2026 return prints on the 2025 templates), and every year up to 2020 calls the 2017
    ''' routine.
    ''' </summary>
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click

        If un14.Value = 0 Then
            MsgId = "EscojaAno940PR"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If un16.Value = 0 Then
            MsgId = "EntreCant940PR"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        If AnoInUse = 2026 Then
            PrintForms.Print940PR2025V(Me)
        End If
        If AnoInUse = 2025 Then
            PrintForms.Print940PR2025V(Me)
        End If
        If AnoInUse = 2024 Then
            PrintForms.Print940PR2024V(Me)
        End If
        If AnoInUse = 2023 Then
            PrintForms.Print940PR2023V(Me)
        End If
        If AnoInUse = 2022 Then
            PrintForms.Print940PR2021V(Me)
        End If
        If AnoInUse = 2021 Then
            PrintForms.Print940PR2021V(Me)
        End If
        If AnoInUse <= 2020 Then
            PrintForms.Print940PR2017V(Me)
        End If

    End Sub

    ''' <summary>
    ''' Loads the deposits stored for this year with Forma '3', ordered by Trim. Rows are assigned
    ''' in read order: the first seven fill un01 through un07, and every later row is summed into
    ''' un08. For example, with nine rows, rows eight and nine are added together and Label56 is
    ''' shown.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click

        Dim ConnDB As MySqlConnection
        Dim CmdDB As MySqlCommand

        sql = "SELECT * FROM PagosPlanillas WHERE Forma='3'" & " AND Ano=@Ano" & " ORDER BY Trim"

        ConnDB = New MySqlConnection(ConnString)
        CmdDB = ConnDB.CreateCommand

        CmdDB.CommandText = sql
        ' The year is sent as a parameter rather than joined into the SQL text.
        CmdDB.Parameters.AddWithValue("@Ano", AnoInUse)
        ConnDB.Open()

        rd = CmdDB.ExecuteReader
        un01.Value = 0 : un02.Value = 0 : un03.Value = 0 : un04.Value = 0 : un05.Value = 0 : un06.Value = 0 : un07.Value = 0
        If rd.Read = True Then
            ' Each assignment raises ValueChanged, which runs SumDepositos unless FlagStart is set
            ' or answer is 156.
            un01.Value = FormatNumber(rd.Item("Cantidad"), 2)
        End If
        If rd.Read = True Then
            un02.Value = FormatNumber(rd.Item("Cantidad"), 2)
        End If
        If rd.Read = True Then
            un03.Value = FormatNumber(rd.Item("Cantidad"), 2)
        End If
        If rd.Read = True Then
            un04.Value = FormatNumber(rd.Item("Cantidad"), 2)
        End If
        If rd.Read = True Then
            un05.Value = FormatNumber(rd.Item("Cantidad"), 2)
        End If
        If rd.Read = True Then
            un06.Value = FormatNumber(rd.Item("Cantidad"), 2)
        End If
        If rd.Read = True Then
            un07.Value = FormatNumber(rd.Item("Cantidad"), 2)
        End If


        ' Resets un08 and the running total so rows from an earlier load are not added again;
        ' un08 goes first, as its ValueChanged handler uses valcal. Label56 stays hidden unless the
        ' extra rows add up to more than zero.
        un08.Value = 0
        valcal = Nothing
        Label56.Visible = False

        Do While rd.Read = True

            valcal = valcal + FormatNumber(rd.Item("Cantidad"), 2)
        Loop
        If valcal > 0 Then
            un08.Value = FormatNumber(valcal, 2)
            Label56.Visible = True
        End If

        rd.Close()
        ConnDB.Close()

        ' Recalculates the balance or refund once, after all deposit fields hold the loaded
        ' values.
        BalanceOReintegro()

    End Sub

    ''' <summary>
    ''' Reads MdiParent into M1 before Dispose, because the main screen is shown through that
    ''' reference after this form is gone.
    ''' </summary>
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        Dim M1 As MdiMain
        M1 = CType(MdiParent, MdiMain)
        Me.Dispose()
        M1.MostrarPantallaPrincipal()
    End Sub

    ''' <summary>
    ''' Imprimir uses FormToPrint to decide what to print, so it must be set before the dialog
    ''' opens.
    ''' </summary>
    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click

        FormToPrint = "Print940-Ins"
        Imprimir.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs the e-file pre-checks. It is blocked when Modv(1) is "1" without SiWpd, when the year
    ''' is after 2026, or when rbE1 is selected. It then runs the full readiness check, which sets
    ''' answer to 113 on any failure.
    ''' </summary>
    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click

        If Modv(1) = "1" And Not SiWpd Then
            MsgId = "AunNoListoEFile940PR"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        If AnoInUse > 2026 Then
            MsgId = "NoReadyEFile"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If rbE1.Checked = True Then
            MsgId = "SoloEspONo"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        VerificarTodoReadyParaEfile()

        If answer = 113 Then
            Exit Sub
        End If


        ' FlagM 2 makes ProcessEFile use the "PROD" environment and the real EIN. A value of 1
        ' would select "ATS" and rewrite the EIN.
        FlagM = 2

        SaveDeposit()
        ResetForNewSending()

    End Sub

    Private Sub ub9_Click(sender As Object, e As EventArgs) Handles ub9.Click

        ProcessEFile()

    End Sub

    Private Sub ub20_Click(sender As Object, e As EventArgs) Handles ub20.Click

        MsgId = "PractitionerOrAgent"
        ErrMsgDialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs the electronic filing from start to finish: it clears the work folder, builds the
    ''' manifest and the year's submission XML, sends them, and waits for the acknowledgement. It
    ''' saves the result only on acceptance. Progress labels Label136 to Label140 turn black as each
    ''' stage starts, and the LabelEspera labels turn red with "Completado" when a stage finishes.
    ''' </summary>
    Private Sub ProcessEFile()

        ' Errors while deleting the old folder are ignored, so a first run with no folder still
        ' goes on. The folder is then recreated empty.
        Try
            ETransDir = AppDir & "EIrsTransmit940"
            DeleteCompleteFolder(ETransDir)
        Catch
        End Try

        Directory.CreateDirectory(ETransDir)

        ' Clears the state from any earlier run, so leftover codes or a stale confirmation number
        ' cannot steer the checks below.
        answer = 0
        ConfirmNum = ""
        ErrorMessageTxt = ""
        ' Disables ub9 for the whole run so a second click cannot start an overlapping submission.
        ub9.Enabled = False   ' evitar doble clic
        UseWaitCursor = True
        ' ==== PASO 1 ====
        Label136.ForeColor = Color.Black

        Me.Refresh()
        CreateSubmissionID()
        ' The tax period always covers the full calendar year. For example, AnoInUse 2025 gives
        ' 2025-01-01 to 2025-12-31.
        taxPeriodBeg = AnoInUse & "-" & "01-01"
        taxPeriodEnd = AnoInUse & "-" & "12-31"

        ' -- TODOS LOS FORMATOS -- 
        Create940Manifest(Me)

        ' Create940Manifest signals failure by setting answer to 152. In that case the code skips
        ' to the generic error at the end.
        If answer <> 152 Then

            ' Only 2024 to 2026 have XML builders. Any other year sets answer to 162 and ends at
            ' the generic error.
            Select Case CInt(AnoInUse)
                Case 2026
                    Create940XML2026(Me)
                Case 2025
                    Create940XML2025(Me)
                Case 2024
                    Create940XML2024(Me)
                Case Else
                    answer = 162 ' ERROR AL CREAR XML FILES
            End Select


            If answer <> 162 Then
                ' A missing or zero-length submission.xml also ends at the generic error, because
                ' nothing valid exists to send.
                If File.Exists(ETransDir & "\" & "submission.xml") = True Then
                    Dim fi As IO.FileInfo
                    fi = New IO.FileInfo(ETransDir & "\submission.xml")
                    If fi.Length <> 0 Then
                        Label137.ForeColor = Color.Black
                        Me.Refresh()

                        ' With ck10 checked, the run stops once the XML is built and sends
                        ' nothing. The files stay in the folder and ub9 is enabled again.
                        If ck10.Checked Then
                            UseWaitCursor = False
                            SetLabelBackToBlack()
                            ub9.Enabled = True
                            Exit Sub
                        End If

                        LabelEspera3.ForeColor = Color.Red
                        LabelEspera3.Text = "Completado"
                        Me.Refresh()

                        Label138.ForeColor = Color.Black
                        Me.Refresh()

                        Dim IRSApiEF As IRSComApi
                        IRSApiEF = New IRSComApi(If(FlagM = 1, "ATS", "PROD"))
                        Dim myEIN As String = FilesDef.SysDatos.sNumPatSS
                        If FlagM = 1 Then
                            ' Keeps seven characters starting at the third and puts "00" in front.
                            ' For example, "661234567" becomes "001234567".
                            myEIN = "00" & Mid(myEIN, 3, 7)
                        End If

                        Dim subXmlContent As String = File.ReadAllText(ETransDir & "\submission.xml")

                        Dim result As IRSComApi.SendResult
                        Dim taxType = "940"
                        result = IRSApiEF.SendSubmission(appSysOrg.ToString, sbn, taxType, AnoInUse, myEIN, taxPeriodBeg, taxPeriodEnd, subXmlContent)

                        ' A send failure whose error text mentions the session limit gets its own
                        ' dialog. Any other failure, including one with no error text, shows the
                        ' raw error. Both set answer to 220 and end the run.
                        If Not result.Success Then
                            If result.Error Is Nothing OrElse result.Error.IndexOf("Session limit reached", StringComparison.OrdinalIgnoreCase) < 0 Then
                                RenvoDor.Show(result.Error, MsgBoxStyle.OkOnly, "Atención")
                            Else
                                MsgId = "SessionLimit"
                                ShowErrorDialog(Me)
                            End If

                            answer = 220
                            UseWaitCursor = False
                            SetLabelBackToBlack()
                            ub9.Enabled = False
                            Exit Sub
                        Else
                            LabelEspera5.ForeColor = Color.Red
                            LabelEspera5.Text = "Completado"
                            Me.Refresh()

                            Label139.ForeColor = Color.Black
                            Label139.Text = ": Esperando el Resultado del IRS (puede ser hasta 2 minutos)"
                            Me.Refresh()
                        End If

                        Dim ackResult As IRSComApi.AckResult
                        ' The acknowledgement is requested with the same sbn used to send the
                        ' submission.
                        ackResult = IRSApiEF.GetAcknowledgement(sbn)

                        ConfirmNum = ""

                        ' A failed request sets answer to 178. A successful response fills
                        ' ConfirmNum only when the status is "Accepted". A "Rejected" status keeps
                        ' the error text and leaves ConfirmNum empty.
                        If Not ackResult.Success Then
                            ErrorMessageTxt = ackResult.Error
                            answer = 178
                        Else

                            If ackResult.AcknowledgementXml <> "" Then
                                ' The acknowledgement XML is saved in the work folder under the
                                ' submission number.
                                File.WriteAllText(ETransDir & "\" & sbn & ".xml", ackResult.AcknowledgementXml)
                            End If

                            If String.Equals(ackResult.Status, "Rejected", StringComparison.OrdinalIgnoreCase) Then
                                ErrorMessageTxt = ackResult.Error
                            End If
                            If String.Equals(ackResult.Status, "Accepted", StringComparison.OrdinalIgnoreCase) Then
                                ConfirmNum = ackResult.ReceiptId
                            End If

                        End If

45:
                        LabelEspera6.ForeColor = Color.Red
                        LabelEspera6.Text = "Completado"
                        Me.Refresh()

                        UseWaitCursor = False

                        LabelEspera7.ForeColor = Color.Red
                        LabelEspera7.Text = "Completado"
                        Me.Refresh()
                        ub9.Enabled = False

                        Label140.ForeColor = Color.Black
                        Me.Refresh()

                        ' Both failure branches show their message, then hide Panel3 and enable
                        ' Panel1, and do not save anything to the database.
                        If answer = 178 Then
                            MsgId = "EFileErrorConfirmNum"
                            ErrMsgDialog.ShowDialog()
                            TurnOnPantallaProcesoEfile()
                            Panel3.Enabled = False
                            Panel3.Visible = False
                            Panel1.Enabled = True
                            Exit Sub
                        End If


                        ' An empty ConfirmNum covers a rejection and any status other than
                        ' "Accepted".
                        If ConfirmNum = "" Or answer = 172 Then
                            MsgId = "EFileErrorTrans"
                            ErrMsgDialog.ShowDialog()
                            TurnOnPantallaProcesoEfile()
                            Panel3.Enabled = False
                            Panel3.Visible = False
                            Panel1.Enabled = True
                            Exit Sub
                        End If

                        ' Reached only with a confirmation number. saveSubmission catches its own
                        ' errors, so the summary below is shown even if the database update fails.
                        saveSubmission()

                        TurnOnPantallaProcesoEfile()

                        lbSum1.Visible = True
                        lbSum1ID.Visible = True
                        lbSum1ID.Text = sbn
                        lbSum2.Visible = True
                        lbSum2ID.Visible = True
                        lbSum2ID.Text = ConfirmNum
                        lbImpPla.Visible = True
                        ub15.Visible = True

                        lbFechaSom.Text = FechaRad
                        lbNumSomN.Text = sbn
                        lbNumConf.Text = ConfirmNum
                        Me.Refresh()

                        Exit Sub

                    End If
                End If
            End If
        End If
50:
        ' Reached when the manifest failed, the year has no XML builder, or submission.xml is
        ' missing or empty. ub9 is enabled again so the user can retry.
        UseWaitCursor = False
        SetLabelBackToBlack()
        ub9.Enabled = True
        MsgId = "EFileProbEnvio"
        ErrMsgDialog.ShowDialog()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Records the filing date, confirmation number and submission number in F940PR. The row is
    ''' chosen by i9.
    ''' </summary>
    Private Sub saveSubmission()

        ib = 0
        f = ""
        ' When ck11 is checked, ib becomes "1" and f takes the payment date converted by
        ' FechaInvertE. If that conversion returns an empty string, today's date in MM-dd-yyyy is
        ' used instead.
        If ck11.Checked = True Then
            ib = "1"
            f = mFecPago.Text
            f = FechaInvertE(f)
            If f = "" Then
                f = Format(Today, "MM-dd-yyyy")
            End If
        End If

        Try
            ' Two formats of the same moment are kept: c is stored as yyyyMMdd (for example
            ' 20250131), and FechaRad is used for display as 01-31-2025.
            c = DateTime.Now.ToString("yyyyMMdd")
            FechaRad = DateTime.Now.ToString("MM-dd-yyyy")

            sql = "UPDATE F940PR SET pFecRad=@pFecRad, " &
                                                "pNumConf=@pNumConf, " &
                                                "pNumSbn=@pNumSbn, " &
                                                "pSomPag=@pSomPag, " &
                                                "pFechaS=@pFechaS WHERE p9Ano=@p9Ano"

            Using ConnDB As New MySqlConnection(ConnString)
                Using CmdDB As MySqlCommand = ConnDB.CreateCommand
                    CmdDB.CommandText = sql
                    CmdDB.Parameters.AddWithValue("@pFecRad", c)
                    CmdDB.Parameters.AddWithValue("@pNumConf", ConfirmNum)
                    CmdDB.Parameters.AddWithValue("@pNumSbn", sbn)
                    CmdDB.Parameters.AddWithValue("@pSomPag", ib)
                    CmdDB.Parameters.AddWithValue("@pFechaS", f)
                    CmdDB.Parameters.AddWithValue("@p9Ano", CStr(i9))
                    ConnDB.Open()
                    CmdDB.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try

    End Sub

    ''' <summary>
    ''' Checks the e-file requirements in order and stops at the first one missing. Each failure
    ''' sets MsgId and reaches ErrorMsg, either by GoTo or by falling out of the If chain, which
    ''' shows the dialog and sets answer to 113. Answer 0 means everything passed.
    ''' </summary>
    Private Sub VerificarTodoReadyParaEfile()

        lbSum1.Visible = False
        lbSum2.Visible = False
        lbSum1ID.Visible = False
        lbSum2ID.Visible = False

        ' For e-filing, both contact sets and both phone numbers are required, whichever signer
        ' radio button is selected. Printing needs only the selected set.
        If tbPerCont.Text = "" Or tbPerPos.Text = "" Or mTelPCont.Text = "" Or
            tbDuenoRep.Text = "" Or tbDuenoTit.Text = "" Or mDuenoTel.Text = "" Then
            MsgId = "EfileNombrePerCont"
        Else
            If un11.Value > 0 Then
                If ck6.Checked = False And ck7.Checked = False Then
                    MsgId = "EfileErrorReem"
                    GoTo ErrorMsg
                End If
            End If

            ' Outside the rbE2 blank case, tbNumPtin must still be at least 8 characters and
            ' tbNumPPin at least 5. The 5-character minimum matches the check in tbNumPPin_Leave.
            If rbE2.Checked = True And Trim(tbNumPtin.Text) = "" Then
                MsgId = "EfileInfPrepReq"
            Else

                If Len(tbNumPtin.Text) < 8 Then
                    MsgId = "EfileReqDatosPrep"
                Else
                    If Len(tbNumPPin.Text) < 5 Then
                        MsgId = "EfileReqPractitioner"
                    Else

                        If un14.Value = 0 Then
                            MsgId = "EfileEscogerAno"
                        Else
                            If ck11.Checked = True Then
                                If mFecPago.Text = "" Then
                                    MsgId = "F940FechaFalta"
                                    GoTo ErrorMsg
                                End If
                            End If


                            ' Treats any date shown in lbFechaSom as a prior submission. Val reads
                            ' the leading digits, so "01-31-2025" gives 1. A dialog reply of 1
                            ' turns into 113 and cancels; any other reply goes on.
                            If Val(lbFechaSom.Text) > 0 Then
                                MsgId = "EfileYaSometida"
                                ErrMsgDialog.ShowDialog()
                                If answer = 1 Then
                                    answer = 113
                                    Exit Sub
                                End If
                            End If

                            answer = 0
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If
' Shared exit for every failed check. answer 113 tells ub7_Click to stop.
ErrorMsg:
        ErrMsgDialog.ShowDialog()
        answer = 113
    End Sub

    Private Sub TurnOnPantallaProcesoEfile()
        ub15.Visible = True
        lbImpPla.Visible = True
        lbSum1.Visible = True
        lbSum1ID.Visible = True
        ub9.Enabled = False
    End Sub
    Private Sub TurnOffPantallaProcesoEfile()
        ub15.Visible = False
        lbImpPla.Visible = False
        lbSum1.Visible = False
        lbSum1ID.Visible = False
        ub9.Enabled = True
        Panel3.Enabled = True
        Panel3.Visible = True
        Panel3.BringToFront()
    End Sub

    ''' <summary>
    ''' Handles all eight deposit fields. Each change recalculates the balance or refund and then
    ''' saves the deposits. Setting FlagStart or answer to 156 suppresses both steps while values
    ''' are being filled in by code.
    ''' </summary>
    Private Sub SumDepositos(sender As Object, e As EventArgs) Handles un01.ValueChanged, un02.ValueChanged, un03.ValueChanged, un04.ValueChanged, un05.ValueChanged, un06.ValueChanged, un07.ValueChanged, un08.ValueChanged
        If FlagStart Or answer = 156 Then Exit Sub

        BalanceOReintegro()
        SaveDeposit()

    End Sub

    ''' <summary>
    ''' ck6 and ck7 are mutually exclusive. When un11 is below 1, both are cleared, so neither can
    ''' stay checked without an amount to apply.
    ''' </summary>
    Private Sub ck6_Click(sender As Object, e As EventArgs) Handles ck6.Click

        If un11.Value < 1 Then
            ck6.Checked = False
            ck7.Checked = False
            Exit Sub
        End If

        ck7.Checked = False


    End Sub

    Private Sub ck7_Click(sender As Object, e As EventArgs) Handles ck7.Click

        If un11.Value < 1 Then
            ck6.Checked = False
            ck7.Checked = False
            Exit Sub
        End If

        ck6.Checked = False


    End Sub

    ''' <summary>
    ''' Saves the choice right away as 1 or 0 in Compdata.ImpFecHoy, so the setting persists without
    ''' a separate save step.
    ''' </summary>
    Private Sub ck9_Click(sender As Object, e As EventArgs) Handles ck9.Click

        Compdata.ImpFecHoy = 0
        If ck9.Checked = True Then
            Compdata.ImpFecHoy = 1
        End If
        CompdataXmlSaveNormal()

    End Sub

    ''' <summary>
    ''' Stores the choice as 1 or 0 in Compdata.ssImpPerDiscutir and writes the settings file at
    ''' once.
    ''' </summary>
    Private Sub ck8_Click(sender As Object, e As EventArgs) Handles ck8.Click

        Compdata.ssImpPerDiscutir = 0
        If ck8.Checked = True Then
            Compdata.ssImpPerDiscutir = 1

        Else

        End If
        CompdataXmlSaveNormal()

    End Sub

    ''' <summary>
    ''' Enables ComboBox1 and ub3 and hides both Panel6 and Panel3. SetOffPanel disables the same
    ''' two controls and hides only Panel6.
    ''' </summary>
    Private Sub SetOnPanel()

        ComboBox1.Enabled = True
        ub3.Enabled = True

        Panel6.Visible = False
        Panel6.Enabled = False
        Panel3.Enabled = False
        Panel3.Visible = False

    End Sub
    Private Sub SetOffPanel()

        Panel6.Visible = False
        Panel6.Enabled = False

        ComboBox1.Enabled = False
        ub3.Enabled = False

    End Sub

    Private Sub tbNumPPin_Enter(sender As Object, e As EventArgs) Handles tbNumPPin.Enter

        If Trim(tbNumPPin.Text) = "" Then Exit Sub
        ActualValor9 = Trim(tbNumPPin.Text)

    End Sub

    ''' <summary>
    ''' Validates the PIN when focus leaves the field. A blank value is skipped. A value shorter
    ''' than 5 characters shows an error and moves focus back. A changed value is saved to
    ''' DatosPrep.EspPPrac and becomes the new baseline in ActualValor9.
    ''' </summary>
    Private Sub tbNumPPin_Leave(sender As Object, e As EventArgs) Handles tbNumPPin.Leave

        If Trim(tbNumPPin.Text) = "" Then Exit Sub

        If Len(Trim(tbNumPPin.Text)) < 5 Then
            MsgId = "EFilePinInc"
            ErrMsgDialog.ShowDialog()
            tbNumPPin.Focus()
        Else
            If Trim(tbNumPPin.Text) = ActualValor9 Then Exit Sub

            DatosPrep.EspPPrac = Trim(tbNumPPin.Text)
            DatosPrepXmlSave()
            ActualValor9 = Trim(tbNumPPin.Text)
        End If
    End Sub
End Class
