Imports ZenvaNor.modPForms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports RestSharp
Imports Newtonsoft.Json
Imports System.IO
Imports MySqlConnector

Partial Public Class Contribuciones941
    Inherits Form

    ''' <summary>
    ''' Rebuilds the transmission folder from scratch, builds the manifest and the year's return
    ''' XML, sends it, and waits for the acknowledgement. Progress is shown by turning step labels
    ''' black and setting the LabelEspera labels to "Completado". The outcome is left in answer and
    ''' EFile.ConfirmNum for the summary panels. Every exit through TransmitionError restores the
    ''' cursor and labels.
    ''' </summary>
    Private Sub ProcessEFile()
        'Si cerraban al medio para continuar debe borrar la carpeta de Transmisión
        'Luego se vuelve a crear, se ponen los archivos y se transmite de nuevo.
        Try
            ' The folder path is set before the delete so it is known even when
            ' DeleteCompleteFolder fails. Any delete error, such as a folder that doesn't exist
            ' yet, is swallowed, and CreateDirectory below then makes an empty folder.
            EFile.ETransDir = AppDir & "EIrsTransmit"
            DeleteCompleteFolder(EFile.ETransDir)
        Catch
        End Try
        Directory.CreateDirectory(EFile.ETransDir)

        ub9.Enabled = False
        Me.UseWaitCursor = True
        Label136.ForeColor = Color.Black
        Me.Refresh()
        ' The submission ID must be created before the manifest and the XML, and EFile.sbn is used
        ' later to send, fetch the acknowledgement and name files.
        EFile.CreateSubmissionID()
        EFile.Create941Manifest(Me)
        ' Create941Manifest reports failure only through the shared answer field, so it is checked
        ' right after the call.
        If answer = 152 Then GoTo TransmitionError
        ' Only tax years 2024 to 2026 have an XML builder. Any other year sets answer to 162 and
        ' leaves through the error label without sending.
        Select Case CInt(AnoInUse)
            Case 2026
                EFile.Create941XML2026(Me)
            Case 2025
                EFile.Create941XML2025(Me)
            Case 2024
                EFile.Create941XML2024(Me)
            Case Else
                answer = 162
        End Select
        If answer = 162 Then GoTo TransmitionError
        Label137.ForeColor = Color.Black : Me.Refresh()
        ' With ck8 checked the run stops once the files are built, before anything is sent.
        If ck8.Checked Then
            Me.UseWaitCursor = False
            SetLabelBackToBlack()
            Exit Sub
        End If

        LabelEspera3.ForeColor = Color.Red
        LabelEspera3.Text = "Completado"
        Me.Refresh()

        Label138.ForeColor = Color.Black : Me.Refresh()
        Label138.ForeColor = Color.Black : Me.Refresh()

        ' FlagM = 1 selects the "ATS" environment for the API object and also rewrites the
        ' employer number sent.
        Dim api = New IRSComApi(If(FlagM = 1, "ATS", "PROD"))
        Dim suspNum = SysDatos.sNumPatSS
        ' Keeps the first two characters as "00" and the next seven from position 3, so a value
        ' like "121234567" is sent as "001234567".
        If FlagM = 1 Then suspNum = "00" & Mid$(suspNum, 3, 7)
        ' The payload is read from submission.xml in the freshly rebuilt folder, so the builders
        ' above must have written it there or ReadAllText throws.
        Dim xmlc = System.IO.File.ReadAllText(EFile.ETransDir & "\submission.xml")
        ' Tax years up to 2023 are sent with form code "941PR". Later years are sent with "941".
        Dim frmCode = If(CInt(AnoInUse) <= 2023, "941PR", "941")
        Dim sr = api.SendSubmission(EFile.appSysOrg.ToString(), EFile.sbn, frmCode, CInt(AnoInUse),
                                       suspNum, EFile.taxPeriodBeg, EFile.taxPeriodEnd, xmlc)
        ' A failed send sets answer to 220 and leaves right away. A failure whose error text
        ' contains "Session limit reached" (case-insensitive) gets its own dialog instead of the
        ' raw error.
        If Not sr.Success Then
            Me.UseWaitCursor = False : SetLabelBackToBlack() : ub9.Enabled = True
            If sr.Error IsNot Nothing AndAlso sr.Error.IndexOf("Session limit reached", StringComparison.OrdinalIgnoreCase) >= 0 Then
                MsgId = "SessionLimit" : ShowErrorDialog(Me) : answer = 220 : Exit Sub
            End If
            RenvoDor.Show(sr.Error, MsgBoxStyle.OkOnly, "Atención") : answer = 220 : Exit Sub
        End If

        LabelEspera5.ForeColor = Color.Red
        LabelEspera5.Text = "Completado"
        Me.Refresh()
        Label139.ForeColor = Color.Black : Me.Refresh()
        Label139.Text = ": Esperando el Resultado del IRS (puede ser hasta 2 minutos)"
        Me.Refresh()
        Dim gotAkn = api.GetAcknowledgement(EFile.sbn)
        ' ConfirmNum is cleared before the status is read, so only an "Accepted" acknowledgement
        ' leaves a confirmation number. Rejected, pending or unknown statuses all keep it empty.
        EFile.ConfirmNum = ""
        If Not gotAkn.Success Then
            ErrorMessageTxt = gotAkn.Error : answer = 178
        Else
            ' The acknowledgement XML is saved as <sbn>.xml in the transmission folder, but only
            ' when it isn't empty.
            If gotAkn.AcknowledgementXml <> "" Then System.IO.File.WriteAllText(EFile.ETransDir & "\" & EFile.sbn & ".xml", gotAkn.AcknowledgementXml)
            If gotAkn.Status.Equals("Rejected", StringComparison.OrdinalIgnoreCase) Then ErrorMessageTxt = gotAkn.Error
            If gotAkn.Status.Equals("Accepted", StringComparison.OrdinalIgnoreCase) Then EFile.ConfirmNum = gotAkn.ReceiptId
        End If
45:

        LabelEspera6.ForeColor = Color.Red
        LabelEspera6.Text = "Completado"
        Me.Refresh()

        Me.UseWaitCursor = False

        LabelEspera7.ForeColor = Color.Red
        LabelEspera7.Text = "Completado"
        Me.Refresh()
        ub9.Enabled = False
        Label140.ForeColor = Color.Black : Me.Refresh()
        ' When the acknowledgement could not be fetched, tbNumTran is prefilled with the
        ' submission ID and Panel5 is enabled, so GetNumAgain can query the same submission later.
        If answer = 178 Then
            MsgId = "EFileErrorConfirmNum"
            ErrMsgDialog.ShowDialog() ' No se completo la Transmision
            TurnOnPantallaProcesoEfile()
            Panel3.Enabled = False
            Panel3.Visible = False
            Panel5.Enabled = True
            tbNumTran.Text = EFile.sbn
            Exit Sub
        ElseIf EFile.ConfirmNum = "" Or answer = 172 Then
            MsgId = "EFileErrorTrans"
            ErrMsgDialog.ShowDialog() ' No se completo la Transmision
            TurnOnPantallaProcesoEfile()
            Panel3.Enabled = False
            Panel3.Visible = False
            Panel5.Enabled = True
        Else
            ' The accepted return is saved first. If that leaves answer at 255, it is reset to 0
            ' and the error dialog is shown instead of the summary.
            saveSubmission()
            TurnOnPantallaProcesoEfile()

            If answer = 255 Then
                answer = 0
                Panel3.Visible = False
                GoTo TransmitionError
            End If
            lbSum1.Visible = True
            lbSum1ID.Visible = True
            lbSum1ID.Text = EFile.sbn

            lbSum2.Visible = True
            lbSum2ID.Visible = True
            lbSum2ID.Text = EFile.ConfirmNum


            lbImpPla.Visible = True
            ub15.Visible = True   'DESREMBOLSO/RECHAZAR

            lbNumSom.Text = EFile.sbn
            lbNumSomN.Text = FechaRad
            Label158.Text = EFile.ConfirmNum
            lbSometida.Visible = True
            Me.Refresh()
        End If
        ' Removes the zip named after the submission ID from the root of drive C. File.Delete
        ' doesn't throw when that file isn't there.
        b1 = "c:\" & EFile.sbn & ".zip"
        File.Delete(b1)
        Exit Sub
TransmitionError:
50:
        Me.UseWaitCursor = False
        SetLabelBackToBlack()
        MsgId = "EFileProbEnvio"
        ErrMsgDialog.ShowDialog()
    End Sub

    Private Sub tbRutaRem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbRutaRem.KeyPress
        ' Accepts only digits and control keys such as backspace.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub tbCtaRem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbCtaRem.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Builds per-pay-date employer contributions for the checked quarter, then balances each month
    ''' against un32–un34 and copies those month totals to the un1MTot–un3MTot fields.
    ''' </summary>
    Friend Sub GetTotalesPorDiaAnejoB()
        ' Quarter bounds are yyyyMMdd strings, so the text comparison in the query follows date
        ' order. For example, year 2025 with rbT2 checked gives "20250401" to "20250630". If no
        ' quarter is checked, valor1 and valor2 keep their previous values.
        If rbT1.Checked = True Then
            valor1 = AnoInUse & "0101"
            valor2 = AnoInUse & "0331"
        End If
        If rbT2.Checked = True Then
            valor1 = AnoInUse & "0401"
            valor2 = AnoInUse & "0630"
        End If
        If rbT3.Checked = True Then
            valor1 = AnoInUse & "0701"
            valor2 = AnoInUse & "0930"
        End If
        If rbT4.Checked = True Then
            valor1 = AnoInUse & "1001"
            valor2 = AnoInUse & "1231"
        End If

        ' The distinct pay dates are gathered first and each date is queried separately afterward,
        ' so only one reader is open on a connection at a time.
        Dim fechas As New List(Of String)()
        '-------------------------obtengo todas las fechasNM existentes en ese trimestre---------------------------------
        sql = "SELECT DISTINCT FechaNM FROM Nominas " &
      "WHERE FechaNm>=@valor1 AND FechaNm<=@valor2 ORDER BY FechaNm"
        Try
            Using cnn As MySqlConnection = New MySqlConnection(ConnString)
                cnn.Open()
                Using cmd As MySqlCommand = New MySqlCommand(sql, cnn)
                    cmd.Parameters.AddWithValue("@valor1", valor1)
                    cmd.Parameters.AddWithValue("@valor2", valor2)
                    Using dr As MySqlDataReader = cmd.ExecuteReader
                        While dr.Read
                            'obtengo todas las fechasNM
                            fechas.Add(dr("FechaNM"))
                            b = b + 1
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' On a database error, answer is set to 255 and the month balancing is skipped.
            answer = 255
            Exit Sub
        End Try

        For i = 0 To fechas.Count - 1
            c = fechas(i) 'c = fecha de pago que se esta analizando

            ' The three accumulators are reset for every pay date, so each TTNeto covers one date
            ' only.
            TDedFi1 = 0 : TDedFi2 = 0 : TDedFi3 = 0

            sql = "SELECT * FROM Nominas " &
 "WHERE FechaNm=@fecha"
            Try
                Using cnn As MySqlConnection = New MySqlConnection(ConnString)
                    cnn.Open()
                    Using cmd As MySqlCommand = New MySqlCommand(sql, cnn)
                        cmd.Parameters.AddWithValue("@fecha", c)
                        Using dr As MySqlDataReader = cmd.ExecuteReader
                            While dr.Read
                                TDedFi1 = TDedFi1 + Val(dr("TotSujSS"))
                                TDedFi2 = TDedFi2 + Val(dr("TotSujMR")) + Val(dr("TotSujMA"))
                                TDedFi3 = TDedFi3 + Val(dr("TotSujMR2"))
                            End While
                        End Using
                    End Using
                End Using

                ' Each part is rounded to cents before the parts are added, so TTNeto is a sum of
                ' rounded amounts. For example, TDedFi3 = 1234.56 gives 1234.56 × 0.009 =
                ' 11.11104, which rounds to 11.11.
                TTsSS = TDedFi1 * pSSoPat : TTsSS = Math.Round(TTsSS, 2)
                TTDmr = TDedFi2 * pMedPat : TTDmr = Math.Round(TTDmr, 2)
                TTDma = TDedFi3 * 0.009 : TTDma = Math.Round(TTDma, 2)
                TTNeto = TTsSS + TTDmr + TTDma
                ' Month and day are sliced from the yyyyMMdd date, so "20250415" gives Mes "04"
                ' and Dia "15".
                Mes = Mid(c, 5, 2)
                Dia = Mid(c, 7, 2)
                PonerNetoEnDiaAnejoB()
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                answer = 255
                Exit Sub
            End Try
        Next

        ' Each month is checked in order, and the first month that fails stops the routine before
        ' any month total is copied.
        If Not CuadrarMesAnejoB(1, CDec(un32.Value)) Then Exit Sub
        If Not CuadrarMesAnejoB(2, CDec(un33.Value)) Then Exit Sub
        If Not CuadrarMesAnejoB(3, CDec(un34.Value)) Then Exit Sub

        un1MTot.Value = un32.Value
        un2MTot.Value = un33.Value
        un3MTot.Value = un34.Value
    End Sub

    ''' <summary>
    ''' Adds the current pay date's TTNeto to the running total for its position in the quarter. For
    ''' example, May (5) is the second month, so it goes to ValCalT2. A month outside 1–12 adds
    ''' nothing.
    ''' </summary>
    Private Sub BuscarParaSumarPorDia()
        Select Case Mes
            Case 1, 4, 7, 10
                ValCalT1 = ValCalT1 + TTNeto
            Case 2, 5, 8, 11
                ValCalT2 = ValCalT2 + TTNeto
            Case 3, 6, 9, 12
                ValCalT3 = ValCalT3 + TTNeto
        End Select
    End Sub

    ''' <summary>
    ''' Compares the three monthly amounts with un79. An exact match passes. A difference of more
    ''' than 0.05 fails with a message. A difference of 0.05 or less is absorbed into one month.
    ''' </summary>
    Friend Function CuadrarMensualConLinea12() As Boolean
        ' All three values are rounded to cents with AwayFromZero, so a difference in fractions of
        ' a cent doesn't trigger the check.
        Dim sumaIngresada As Decimal = Math.Round(CDec(un32.Value) + CDec(un33.Value) + CDec(un34.Value), 2, MidpointRounding.AwayFromZero)
        Dim l12           As Decimal = Math.Round(CDec(un79.Value), 2, MidpointRounding.AwayFromZero)
        Dim diferencia    As Decimal = Math.Round(l12 - sumaIngresada, 2, MidpointRounding.AwayFromZero)
        If diferencia = 0D Then Return True
        If Math.Abs(diferencia) > 0.05D Then
            RenvoDor.Show("El total mensual difiere de la Línea 12 por $" & Math.Abs(diferencia).ToString("0.00") & ".", MsgBoxStyle.OkOnly, "Atención")
            Return False
        End If
        ' Aplicar el centavo de ajuste en el primer mes con valor > 0 (3º, 2º, 1º)
        If CDec(un34.Value) > 0D Then
            un34.Value = Math.Round(CDec(un34.Value) + diferencia, 2, MidpointRounding.AwayFromZero)
        ElseIf CDec(un33.Value) > 0D Then
            un33.Value = Math.Round(CDec(un33.Value) + diferencia, 2, MidpointRounding.AwayFromZero)
        ElseIf CDec(un32.Value) > 0D Then
            un32.Value = Math.Round(CDec(un32.Value) + diferencia, 2, MidpointRounding.AwayFromZero)
        Else
            RenvoDor.Show("No se encontró un mes donde aplicar el ajuste.", MsgBoxStyle.OkOnly, "Atención")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Leaves answer at 0 when the return may be e-filed, and at 113 after any blocking message.
    ''' Checks that set MsgId in the ElseIf chain all fall through to the dialog at mostrarmsj.
    ''' </summary>
    Private Sub VerificarTodoReadyParaEfile()
        ' With rbA2 checked, the routing number must be exactly 9 characters, the account can't be
        ' blank, and either rbR01 or rbR02 must be selected.
        If rbA2.Checked = True Then
            MsgId = "ReembolsoVer"  'se debe llenar cuando se esta reembolsando
            If tbRutaRem.Text.Trim.Length <> 9 Then GoTo mostrarmsj
            If tbCtaRem.Text.Trim = ("") Then GoTo mostrarmsj
            If rbR01.Checked = False AndAlso rbR02.Checked = False Then GoTo mostrarmsj
        End If

        lbSum1.Visible = False : lbSum2.Visible = False
        lbSum1ID.Visible = False : lbSum1ID.Text = ""
        lbSum2ID.Visible = False : lbSum2ID.Text = ""
        lbImpPla.Visible = False : ub15.Visible = False   'DESREMBOLSO/RECHAZAR
        ' Only the first failing check in this chain is reported. The contact and duplicate checks
        ' run only when all of them pass.
        If mPerPin.Text.Trim.Length <> 5 Then
            MsgId = "EfileReqPractitioner"
        ElseIf rbE2.Checked = True AndAlso tbNumPtin.Text.Trim.Length <> 8 Then
            MsgId = "EfileInfPrepReq"
        ElseIf un36.Value > 0 AndAlso rbA1.Checked = False AndAlso rbA2.Checked = False Then
            MsgId = "EfileErrorReem"
        ElseIf un75.Value <= 2500 AndAlso rbD2.Checked = True Then
            MsgId = "EfileMayor2500"
        Else
            ' One of rbF1 or rbF2 must be checked, and the name, title and phone for that choice
            ' must all be filled in.
            If rbF1.Checked Then
                If tbPerCont.Text.Trim = "" OrElse tbPerPos.Text.Trim = "" OrElse mTelPCont.Text.Trim = "" Then
                    MsgId = "EfileNombrePerCont"
                    GoTo mostrarmsj
                End If
            ElseIf rbF2.Checked Then
                If tbDuenoRep.Text.Trim = "" OrElse tbDuenoTit.Text.Trim = "" OrElse mDuenoTel.Text.Trim = "" Then
                    MsgId = "EfileNombrePerCont"
                    GoTo mostrarmsj
                End If
            Else
                MsgId = "EfileNombrePerCont"
                GoTo mostrarmsj
            End If
            ' A numeric submission number already shown means this quarter was sent before. An
            ' answer of 1 from the dialog returns 113 without showing a second message.
            If Val(lbNumSom.Text) > 0 Then
                MsgId = "EfileYaSometida"
                ErrMsgDialog.ShowDialog()
                If answer = 1 Then
                    answer = 113
                    Exit Sub
                End If
            End If
            ' A value in un49 blocks filing and shows "NoUsarLinea11". Otherwise every check has
            ' passed and answer is 0.
            If un49.Value > 0 Then
                MsgId = "NoUsarLinea11"
            Else
                answer = 0
                Exit Sub
            End If
        End If
mostrarmsj:
        ErrMsgDialog.ShowDialog()
        answer = 113
    End Sub

    ''' <summary>
    ''' Switches the screen to its post-transmission state. Transmission stays disabled until
    ''' TurnOffPantallaProcesoEfile or SetToContinueEFile enables ub9 again.
    ''' </summary>
    Private Sub TurnOnPantallaProcesoEfile()
        lbSum1.Visible = True : lbSum1ID.Visible = True
        ub9.Enabled = False
    End Sub

    Private Sub TurnOffPantallaProcesoEfile()
        lbSum1.Visible = False : lbSum1ID.Visible = False
        ub9.Enabled = True
        Panel3.Enabled = True : Panel3.Visible = True : Panel3.BringToFront()
        Panel5.Enabled = False
    End Sub

    Private Sub un76_Leave(sender As Object, e As EventArgs) Handles un76.Leave
        tbRuta.Focus()
    End Sub

    Private Sub tbRuta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbRuta.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Runs only while Panel9 is shown. Clearing both the routing number and the bank field closes
    ''' the panel and unchecks ck7. Otherwise an unknown routing number cancels validation, so focus
    ''' stays on tbRuta.
    ''' </summary>
    Private Sub tbRuta_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbRuta.Validating
        If Panel9.Visible = True Then
            If tbRuta.Text = "" And tbBanco.Text = "" Then
                Panel9.Visible = False
                ck7.Checked = False
                Exit Sub
            ElseIf ExisteRutaBanco(tbRuta.Text.Trim) Then
                Exit Sub
            Else
                MsgId = "ETieBankRoutingWrong"
                ErrMsgDialog.ShowDialog()
                tbRuta.Focus()
                e.Cancel = True
                Exit Sub
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads the whole file in archivo on every call and matches the first nine characters of each
    ''' line, trimmed. For example, a line "123456789 BANK" matches the input "123456789". The
    ''' comparison is exact and case-sensitive, and the input is expected to be trimmed already.
    ''' </summary>
    Private Function ExisteRutaBanco(rutaBuscar As String) As Boolean
        If Not System.IO.File.Exists(archivo) Then
            ' A missing file counts as not found, so the caller's validation also fails.
            MessageBox.Show("No se encontró el archivo de rutas bancarias.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ExisteRutaBanco = False
            Exit Function
        End If

        Dim lineas() As String = System.IO.File.ReadAllLines(archivo)

        For Each linea As String In lineas
            ' Verificamos que la línea tenga al menos 9 caracteres (longitud de la ruta)
            If linea.Length < 9 Then
                Continue For ' Salta a la siguiente iteración si la línea es muy corta
            End If

            ' Extraemos los primeros 9 caracteres de la línea para obtener la ruta bancaria
            Dim ruta As String = linea.Substring(0, 9).Trim()

            ' Comparamos la ruta extraída con la ruta que queremos buscar
            If ruta = rutaBuscar Then
                Return True ' Si se encuentra, retorna True
            End If
        Next

        Return False ' Si no se encuentra, retorna False
    End Function

    Private Sub tbBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbBanco.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Picks the printer for the tax year. For 2025 and 2026, Compdata.ImpIng = 1 selects the
    ''' English form and any other value the Spanish one. For 2021 and 2022, the first quarter uses
    ''' a different form than the later quarters. Years outside 2021–2026 print nothing.
    ''' </summary>
    Friend Sub PrintForm941()
        If AnoInUse = 2026 Then
            If Compdata.ImpIng = 1 Then
                PrintForms.Print941PR2026Ing(Me)
            Else
                PrintForms.Print941PR2026Esp(Me)
            End If
            ' The monthly schedule is printed only when ck2 is unchecked and rbD2 is checked.
            ' Years 2024–2026 use the 2026 layout, and 2021–2023 use the 2022 layout.
            If ck2.Checked = False And rbD2.Checked = True Then
                PrintForms.Print941PRAnejoB2026(Me)
            End If
        ElseIf AnoInUse = 2025 Then
            If Compdata.ImpIng = 1 Then
                PrintForms.Print941PR2025Ing(Me)
            Else
                PrintForms.Print941PR2025Esp(Me)
            End If
            If ck2.Checked = False And rbD2.Checked = True Then
                PrintForms.Print941PRAnejoB2026(Me)
            End If
        ElseIf AnoInUse = 2024 Then
            PrintForms.Print941PR2024(Me)
            If ck2.Checked = False And rbD2.Checked = True Then
                PrintForms.Print941PRAnejoB2026(Me)
            End If
        ElseIf AnoInUse = 2023 Then
            PrintForms.Print941PR2023(Me)

            If ck2.Checked = False And rbD2.Checked = True Then
                PrintForms.Print941PRAnejoB2022(Me)
            End If
        ElseIf AnoInUse = 2022 Then
            If rbT1.Checked = True Then
                PrintForms.Print941PR2022(Me)
            Else
                PrintForms.Print941PR2022Jun(Me)
            End If
            If ck2.Checked = False And rbD2.Checked = True Then
                PrintForms.Print941PRAnejoB2022(Me)
            End If
        ElseIf AnoInUse = 2021 Then
            If rbT1.Checked = True Then
                PrintForms.Print941PR2021(Me)
            Else
                PrintForms.Print941PR2021Jun(Me)
            End If
            If ck2.Checked = False And rbD2.Checked = True Then
                PrintForms.Print941PRAnejoB2022(Me)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Queries the acknowledgement again, using the number in tbNumTran when one is typed, and then
    ''' follows the same outcome rules as ProcessEFile. A failed query only shows Label162 and
    ''' clears answer, so the user can retry.
    ''' </summary>
    Private Sub GetNumAgain()
        If Trim(tbNumTran.Text) <> "" Then EFile.sbn = Trim(tbNumTran.Text)
        Dim api = New IRSComApi(If(FlagM = 1, "ATS", "PROD"))
        Dim gotAkn2 = api.GetAcknowledgement(EFile.sbn)
        EFile.ConfirmNum = ""
        If Not gotAkn2.Success Then
            ErrorMessageTxt = gotAkn2.Error
            answer = 178
        End If
        If gotAkn2.Success AndAlso gotAkn2.AcknowledgementXml <> "" Then
            ' ETransDir may not be set in this session when the query runs without a transmission
            ' first, so the default folder is set and created before the XML is written.
            If EFile.ETransDir = "" Then EFile.ETransDir = AppDir & "EIrsTransmit"
            Directory.CreateDirectory(EFile.ETransDir)
            File.WriteAllText(EFile.ETransDir & "\" & EFile.sbn & ".xml", gotAkn2.AcknowledgementXml)
        End If
        If gotAkn2.Success Then
            If gotAkn2.Status.Equals("Accepted", StringComparison.OrdinalIgnoreCase) Then
                EFile.ConfirmNum = gotAkn2.ReceiptId
            End If
        End If
        If answer = 178 Then
            Label162.Visible = True : Me.Refresh()
            answer = 0
            Exit Sub
        ElseIf EFile.ConfirmNum = "" Or answer = 172 Then
            MsgId = "EFileErrorTrans"
            ErrMsgDialog.ShowDialog() ' No se completo la Transmision
            TurnOnPantallaProcesoEfile()
            Panel3.Enabled = False
            Panel3.Visible = False
            Panel5.Enabled = True
            Exit Sub
        End If
        saveSubmission()
        TurnOnPantallaProcesoEfile()
        lbSum1.Visible = True
        lbSum1ID.Visible = True
        lbSum1ID.Text = EFile.sbn
        lbSum2.Visible = True
        lbSum2ID.Visible = True
        lbSum2ID.Text = EFile.ConfirmNum
        lbImpPla.Visible = True
        ub15.Visible = True   'DESREMBOLSO/RECHAZAR
        lbNumSom.Text = EFile.sbn
        lbNumSomN.Text = FechaRad
        Label158.Text = EFile.ConfirmNum
        lbSometida.Visible = True
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Reopens the transmission panel for another attempt. The disclaimer panel is shown only while
    ''' Compdata.EFileDisclaimer is 0.
    ''' </summary>
    Private Sub SetToContinueEFile()
        SetLabelBackToBlack()
        ub9.Enabled = True
        Panel3.Enabled = True : Panel3.Visible = True : Panel3.BringToFront()
        Panel5.Enabled = False
        If Compdata.EFileDisclaimer = 0 Then
            Panel6.Enabled = True : Panel6.BringToFront() : Panel6.Visible = True
        End If
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        ' Years after 2026 are rejected before any other check because no printer exists for them.
        If AnoInUse > 2026 Then
            MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' When no quarter is checked, printing is still allowed as long as un31 holds a nonzero
        ' amount.
        If rbT1.Checked = True Or rbT2.Checked = True Or rbT3.Checked = True Or rbT4.Checked = True Then
            '-----------OK----------------
        Else
            If Val(un31.Text) < 0.005 Then
                MsgId = "EscojaTrimPrimero"
                GoTo NO_SIGA
            End If
        End If

        ' MsgId is set again before each group of checks, so the dialog at NO_SIGA names the group
        ' that failed. In VB, comparing a String with = Nothing is true for an empty string, so
        ' blank fields fail here.
        MsgId = "PlanSSInfoFirma"
        If rbF1.Checked = True Then
            If Trim(tbPerCont.Text) = Nothing Or Trim(tbPerPos.Text) = Nothing Then GoTo NO_SIGA
        End If
        If rbF2.Checked = True Then
            If Trim(tbDuenoRep.Text) = Nothing Or Trim(tbDuenoTit.Text) = Nothing Then GoTo NO_SIGA
        End If
        If rbE2.Checked = True Then
            MsgId = "NoExistNumPTin"
            ' The DBNull test comes first because Trim can't be applied to a DBNull value.
            If IsDBNull(DatosPrep.EspPTIN) = True Then GoTo NO_SIGA
            If Trim(DatosPrep.EspPTIN) = "" Then GoTo NO_SIGA
        End If

        MsgId = "ReqInfoAgenteODueno"
        If rbPd1.Checked = True Then
            ' With rbPd1 checked, the contact name and position must be filled in, and the phone
            ' text must be at least 9 characters long.
            If tbPerCont.Text = "" Or tbPerPos.Text = "" Or Len(mTelPCont.Text) < 9 Then GoTo NO_SIGA
        End If

        PrintForm941()
        Exit Sub

NO_SIGA:
        ErrMsgDialog.ShowDialog()
        answer = 0
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        ' A zero un41 exits silently. A missing quarter amount shows a message.
        If un41.Value = 0 Then Exit Sub
        If Val(un31.Text) < 0.005 Then
            MsgId = "EscojaTrimPrimero" : ErrMsgDialog.ShowDialog() : Exit Sub
        End If
        ' ImpAbrirPanel and FormToPrint tell the Imprimir dialog what to show, and ImpAbrirPanel
        ' is reset to 0 once the modal dialog closes.
        ImpAbrirPanel = 2 : FormToPrint = "Print941-VPR"
        Imprimir.ShowDialog() : ImpAbrirPanel = 0
    End Sub
End Class
