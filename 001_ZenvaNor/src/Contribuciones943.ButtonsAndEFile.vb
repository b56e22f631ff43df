Imports MySqlConnector

Partial Public Class Contribuciones943
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the deposit editors from PagosPlanillas for form '5' and the year in use, sorted by
    ''' Trim. The editors are cleared first and each If rd.Read consumes the next row, so with only
    ''' 3 rows un01 to un03 are filled and un04 to un26 stay at zero.
    ''' </summary>
    Private Sub ub03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub03.Click
        sql = "SELECT * FROM PagosPlanillas WHERE Forma='5' AND Ano=@Ano ORDER BY Trim"
        Dim Con As New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = Con.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
        Con.Open()
        rd = cmd.ExecuteReader
        un01.Value = 0 : un02.Value = 0 : un03.Value = 0 : un04.Value = 0 : un05.Value = 0 : un06.Value = 0 : un07.Value = 0 : un08.Value = 0 : un09.Value = 0 : un10.Value = 0 : un11.Value = 0 : un12.Value = 0 : un13.Value = 0
        un14.Value = 0 : un15.Value = 0 : un16.Value = 0 : un17.Value = 0 : un18.Value = 0 : un19.Value = 0 : un20.Value = 0 : un21.Value = 0 : un22.Value = 0 : un23.Value = 0 : un24.Value = 0 : un25.Value = 0
        If rd.Read Then un01.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un02.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un03.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un04.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un05.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un06.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un07.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un08.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un09.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un10.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un11.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un12.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un13.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un14.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un15.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un16.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un17.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un18.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un19.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un20.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un21.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un22.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un23.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un24.Value = FormatNumber(rd("Cantidad"), 2)
        If rd.Read Then un25.Value = FormatNumber(rd("Cantidad"), 2)

        ' Rows after the 25th are summed here. With 27 rows, where rows 26 and 27 hold 100.00 and
        ' 50.00, un26 becomes 150.00.
        valcal = 0 : un26.Value = 0
        Do While rd.Read
            valcal = valcal + FormatNumber(rd("Cantidad"), 2)
        Loop
        ' un26 is written only for a positive sum, so with 25 rows or fewer it stays at zero.
        If valcal > 0 Then
            un26.Value = FormatNumber(valcal, 2)
        End If

        rd.Close()
        Con.Close()
        ' Runs after every editor is filled so that it works from the newly loaded amounts.
        BalanceOReintegro()
    End Sub

    ''' <summary>
    ''' Returns to the main screen; the MDI parent is captured first because the form is disposed
    ''' before MostrarPantallaPrincipal is called on it.
    ''' </summary>
    Private Sub ub04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub04.Click
        Dim frmMadre As MdiMain

        frmMadre = Me.MdiParent
        Me.Dispose()
        frmMadre.MostrarPantallaPrincipal()

    End Sub

    ''' <summary>
    ''' Production e-file entry. Until the disclaimer is accepted it only shows Panel6; after that
    ''' it checks the module and SiWpd, a tax year of 2024 or 2025, and rbE1, and it runs
    ''' VerificarTodoReadyParaEfile before opening the progress panel.
    ''' </summary>
    Private Sub ub07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub07.Click
        If FilesDef.Compdata.F943Disclaimer = 0 Then
            Panel6.BringToFront()
            Panel6.Visible = True
        Else
            If FilesDef.Modv(1) = "3" And Not SiWpd Then
                MsgId = "AunNoListoEFile943PR"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            If CInt(AnoInUse) < 2024 OrElse CInt(AnoInUse) > 2025 Then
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
            ' VerificarTodoReadyParaEfile reports through the shared answer variable, and a value
            ' of 113 stops the e-file here.
            If answer = 113 Then Exit Sub

            ' FlagM 2 makes ProcessEFile use the "PROD" service and the real employer number;
            ' saveDeposit runs before the progress panel opens.
            FlagM = 2
            saveDeposit()

            SetToContinueEFile()
        End If


    End Sub


    ''' <summary>
    ''' Test e-file entry. FlagM 1 selects the "ATS" service and the altered TIN. Unlike ub07 it
    ''' checks neither the year nor the disclaimer, so a year without an XML builder fails later in
    ''' ProcessEFile.
    ''' </summary>
    Private Sub ub08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub08.Click
        VerificarTodoReadyParaEfile()
        If answer = 113 Then Exit Sub

        ' Hides the print button and label left over from an earlier accepted submission.
        ub15.Visible = False
        lbImpPla.Visible = False

        FlagM = 1
        Call saveDeposit()

        Call SetToContinueEFile()

    End Sub


    ''' <summary>
    ''' Accepting the disclaimer saves F943Disclaimer = 1 to the company settings, so later ub07
    ''' clicks skip Panel6 and go straight to the checks.
    ''' </summary>
    Private Sub ub10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub10.Click
        FilesDef.Compdata.F943Disclaimer = 1
        FilesDef.CompdataXmlSaveNormal()
        Panel6.Visible = False
        Panel1.Enabled = False
        ComboBox1.Enabled = False
        Panel3.Visible = True
    End Sub

    Private Sub ub11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub11.Click
        Panel6.Visible = False
    End Sub


    ''' <summary>
    ''' Hands the title and the print form key to the Imprimir dialog through the shared Variables
    ''' fields.
    ''' </summary>
    Private Sub ub15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub15.Click
        Variables.valor = "Planilla de Seguro Social 943PR"
        Variables.FormToPrint = "Print943PR"
        Imprimir.ShowDialog()
    End Sub

    Private Sub ub16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub16.Click
        ProcessEFile()
    End Sub

    ''' <summary>
    ''' Closes the progress panel and gives input back to Panel1 and ComboBox1.
    ''' </summary>
    Private Sub ub17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub17.Click
        Panel3.Visible = False
        Panel1.Enabled = True
        ComboBox1.Enabled = True
        un35.Focus()
    End Sub

    ''' <summary>
    ''' Unchecking also empties mFecImp so that no stale date stays behind the disabled box.
    ''' </summary>
    Private Sub ck0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ck0.Click
        If ck0.Checked = True Then
            mFecImp.Enabled = True
            mFecImp.Focus()
        ElseIf ck0.Checked = False Then
            mFecImp.Enabled = False
            mFecImp.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Re-shows the disclaimer if it still hasn't been accepted; otherwise it brings up the
    ''' progress panel and locks Panel1, with ub16 enabled to start the send.
    ''' </summary>
    Private Sub SetToContinueEFile()
        SetLabelBackToBlack()
        ub16.Enabled = True
        If FilesDef.Compdata.F943Disclaimer <> 1 Then
            Panel6.Enabled = True
            Panel6.BringToFront()
            Panel6.Visible = True
        Else
            Panel3.Enabled = True
            Panel3.Visible = True
            Panel3.BringToFront()
            Panel1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the progress panel and disables ub03 so the deposit amounts can't be reloaded during
    ''' an e-file. Only the colours of the step labels are reset; any "Completado" text from an
    ''' earlier run stays.
    ''' </summary>
    Public Sub SetLabelBackToBlack()
        Panel3.Enabled = True
        Panel3.Visible = True
        Panel3.BringToFront()
        ub03.Enabled = False
        LabelEspera3.ForeColor = System.Drawing.Color.Black
        LabelEspera4.ForeColor = System.Drawing.Color.Black
        LabelEspera5.ForeColor = System.Drawing.Color.Black
        LabelEspera6.ForeColor = System.Drawing.Color.Black
        LabelEspera7.ForeColor = System.Drawing.Color.Black
        LabelEspera7.ForeColor = System.Drawing.Color.Black
    End Sub

    ''' <summary>
    ''' Runs the whole e-file: it resets the working folder, builds the submission id, manifest and
    ''' return XML, sends them, waits for the acknowledgement, then shows the receipt or an error.
    ''' The steps share globals such as sbn, taxPeriodBeg, taxPeriodEnd and answer, so their order
    ''' matters.
    ''' </summary>
    Private Sub ProcessEFile()
        Try
            ETransDir = AppDir & "EIrsTransmit943"
            ' Errors from the delete are ignored, for example when the folder doesn't exist yet on
            ' a first run; the folder is then recreated empty.
            DeleteCompleteFolder(ETransDir)
        Catch
        End Try
        System.IO.Directory.CreateDirectory(ETransDir)

        ub16.Enabled = False
        UseWaitCursor = True

        Label136.ForeColor = System.Drawing.Color.Black
        Me.Refresh()

        ' Create943Manifest writes sbn into SubmissionId, so the id has to be created before it.
        CreateSubmissionID()
        Create943Manifest()

        ' A value of 152 left in the shared answer variable sends the run to the SomethingWrong
        ' path.
        If answer = 152 Then GoTo SomethingWrong

        ' Picks the XML builder that matches the tax year. Any other year sets answer to 162,
        ' which leads to SomethingWrong unless ck8 ends the run first.
        Select Case CInt(AnoInUse)
            Case 2026
                Call Create943XML2026(Me)
            Case 2025
                Call Create943XML2025(Me)
            Case 2024
                Call Create943XML2024(Me)
            Case Else
                answer = 162
        End Select

        ' ck8 leaves the run right after the build, before the 162 check, so the generated files
        ' stay in ETransDir for inspection.
        If ck8.Checked = True Then
            UseWaitCursor = False
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If answer = 162 Then GoTo SomethingWrong

        Label137.ForeColor = System.Drawing.Color.Black
        Me.Refresh()

        If ck7.Checked = True Then
            UseWaitCursor = False
            SetLabelBackToBlack()
            Exit Sub
        End If

        LabelEspera3.ForeColor = System.Drawing.Color.Red
        LabelEspera3.Text = "Completado"
        Me.Refresh()

        Label138.ForeColor = System.Drawing.Color.Black
        Me.Refresh()

        ' FlagM 1, set by ub08, selects the "ATS" test service; any other value selects "PROD".
        Dim irsApi = New IRSComApi(If(FlagM = 1, "ATS", "PROD"))

        Dim patronEFile As String = FilesDef.SysDatos.sNumPatSS
        ' In test mode the first two characters of the number become "00" and the next seven are
        ' kept, so "661234567" is sent as "001234567". Create943Manifest does the same so that
        ' both TINs match.
        If FlagM = 1 Then
            patronEFile = "00" + Mid(patronEFile, 3, 7)
        End If

        ' Reads the return that the year's Create943XML routine wrote into the freshly recreated
        ' folder.
        Dim XMLdata As String = IO.File.ReadAllText(ETransDir & "\submission.xml")

        Dim taxFormTypeCode As String = "943"

        ' taxPeriodBeg and taxPeriodEnd come from Create943Manifest, which always runs earlier in
        ' this method.
        Dim resultSubmission = irsApi.SendSubmission(appSysOrg.ToString, sbn, taxFormTypeCode, CInt(AnoInUse), patronEFile, taxPeriodBeg, taxPeriodEnd, XMLdata)
        If resultSubmission.Success = False Then
            UseWaitCursor = False
            ub16.Enabled = True
            ' A "Session limit reached" error is matched case-insensitively and gets its own
            ' message; every other failure shows the service's error text as it is. Both cases set
            ' answer to 220 and stop.
            If Not resultSubmission.Error Is Nothing AndAlso
               resultSubmission.Error.IndexOf("Session limit reached", StringComparison.OrdinalIgnoreCase) >= 0 Then
                MsgId = "SessionLimit"
                ShowErrorDialog(Me)
                answer = 220
                Exit Sub
            End If
            RenvoDor.Show(resultSubmission.Error, MsgBoxStyle.OkOnly, "Atención")
            answer = 220
            Exit Sub
        End If

        LabelEspera5.ForeColor = System.Drawing.Color.Red
        LabelEspera5.Text = "Completado"
        Me.Refresh()

        Label139.ForeColor = System.Drawing.Color.Black
        Label139.Text = ": Esperando el Resultado del IRS (puede ser hasta 2 minutos)"
        Me.Refresh()

        ' Called synchronously, so the label is refreshed first to stay painted while the call
        ' waits for the result.
        Dim resultAck = irsApi.GetAcknowledgement(sbn)
        ' Cleared so that a receipt from an earlier run can't be taken as acceptance of this one.
        ConfirmNum = ""
        If resultAck.Success = False Then
            ErrorMessageTxt = resultAck.Error
            answer = 178
        Else
            ' The acknowledgement XML is saved as <sbn>.xml. Only "Accepted" sets ConfirmNum;
            ' "Rejected" or any other status leaves it empty, which leads to the EFileErrorTrans
            ' message below.
            If resultAck.AcknowledgementXml <> "" Then IO.File.WriteAllText(ETransDir & "\" & sbn & ".xml", resultAck.AcknowledgementXml)
            If resultAck.Status.Equals("Rejected", StringComparison.OrdinalIgnoreCase) Then ErrorMessageTxt = resultAck.Error
            If resultAck.Status.Equals("Accepted", StringComparison.OrdinalIgnoreCase) Then ConfirmNum = resultAck.ReceiptId
        End If

        Dim i As Integer = 45

        LabelEspera6.ForeColor = System.Drawing.Color.Red
        LabelEspera6.Text = "Completado"
        Me.Refresh()

        Me.UseWaitCursor = False

        LabelEspera7.ForeColor = System.Drawing.Color.Red
        LabelEspera7.Text = "Completado"
        Me.Refresh()

        ub16.Enabled = False

        Label140.ForeColor = System.Drawing.Color.Black
        Me.Refresh()

        ' There are three outcomes: the acknowledgement call failed (178), the submission was not
        ' accepted (ConfirmNum is empty), or it was accepted. Only the last one calls
        ' saveSubmission and shows the print option.
        If answer = 178 Then
            MsgId = "EFileErrorConfirmNum"
            ErrMsgDialog.ShowDialog()
            TurnOnPantallaProcesoEfile()
            Panel3.Enabled = False
            Panel3.Visible = False
            Panel1.Enabled = True
        ElseIf ConfirmNum = "" Then
            MsgId = "EFileErrorTrans"
            ErrMsgDialog.ShowDialog()
            TurnOnPantallaProcesoEfile()
            Panel3.Enabled = False
            Panel3.Visible = False
            Panel1.Enabled = True
        Else
            saveSubmission()
            TurnOnPantallaProcesoEfile()
            lbSum1.Visible = True
            lbSum1ID.Visible = True
            lbSum1ID.Text = FechaRad
            lbSum2.Visible = True
            lbSum2ID.Visible = True
            lbSum2ID.Text = sbn
            lbFechaSom.Text = FechaRad
            ' lbNumConf and lbSum2ID both show the submission id sbn.
            lbNumConf.Text = sbn
            lbImpPla.Visible = True
            ub15.Visible = True
            Me.Refresh()
        End If
        Exit Sub

' Shared exit for build failures; it restores the cursor and the step labels before the
' "EFileProbEnvio" message.
SomethingWrong:
        Me.UseWaitCursor = False
        SetLabelBackToBlack()
        MsgId = "EFileProbEnvio"
        ErrMsgDialog.ShowDialog()

    End Sub


    ''' <summary>
    ''' Writes manifest.xml into ETransDir and sets the shared tax period dates. For year 2025 these
    ''' are "2025-01-01" and "2025-12-31", and ProcessEFile passes them on to SendSubmission.
    ''' </summary>
    Private Sub Create943Manifest()
        UseWaitCursor = True
        XMLFile = "\manifest.xml"
        FileToSave = ETransDir & XMLFile
        ' Errors from the delete are ignored; the StreamWriter opened with append set to False
        ' overwrites the file in any case.
        Try
            Kill(FileToSave)
        Catch
        End Try
        Dim CrFile As New System.IO.StreamWriter(FileToSave, False)

        taxPeriodBeg = AnoInUse & "-01-01"
        taxPeriodEnd = AnoInUse & "-12-31"
        c = "<?xml version=" & QQ & "1.0" & QQ & " encoding=" & QQ & "UTF-8" & QQ & "?>"
        CrFile.WriteLine(c)
        ' The efile namespace is declared both as the default and under the efile prefix.
        CrFile.WriteLine("<IRSSubmissionManifest xmlns:efile=" & QQ & "http://www.irs.gov/efile" & QQ & " xmlns=" & QQ & "http://www.irs.gov/efile" & QQ & ">")
        CrFile.WriteLine("<SubmissionId>" & sbn & "</SubmissionId>")
        CrFile.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        CrFile.WriteLine("<TaxYr>" & AnoInUse & "</TaxYr>")
        CrFile.WriteLine("<GovernmentCd>IRS</GovernmentCd>")
        CrFile.WriteLine("<FederalSubmissionTypeCd>943</FederalSubmissionTypeCd>")
        CrFile.WriteLine("<TaxPeriodBeginDt>" & taxPeriodBeg & "</TaxPeriodBeginDt>")
        CrFile.WriteLine("<TaxPeriodEndDt>" & taxPeriodEnd & "</TaxPeriodEndDt>")

        c = FilesDef.SysDatos.sNumPatSS
        ' Test mode uses the same "00" plus seven-character TIN as ProcessEFile, so the manifest
        ' matches what is sent.
        If FlagM = 1 Then c = "00" & Mid(c, 3, 7)
        CrFile.WriteLine("<TIN>" & c & "</TIN>")
        CrFile.WriteLine("</IRSSubmissionManifest>")
        ' Closing flushes the manifest to disk before the XML builders and the send step run.
        CrFile.Close()
        ' Marks the manifest step done; ProcessEFile sets the same label again once the return XML
        ' is built.
        LabelEspera3.ForeColor = System.Drawing.Color.Red
        LabelEspera3.Text = "Completado"
        Me.Refresh()
    End Sub
End Class
