Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector

Imports AimEmployees
Imports Gnostice.PDFOne

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs before Load and Activated. It turns off AutoScroll and enables ReSize1, and _Activated
    ''' disables ReSize1 again once the form is shown.
    ''' </summary>
    Private Sub _HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated

        AutoScroll = False
        ReSize1.Enabled = True


    End Sub


    ''' <summary>
    ''' Runs every time the form gains focus, not just once. It marks this form as the one in use,
    ''' maximizes it and empties the grids and entry boxes through CleanScreen only while setup is
    ''' not done. It also clears FlagStart, so later year picks in ComboBox1 are acted on.
    ''' </summary>
    Private Sub _Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Variables.UseForm = "ContribucionesW2"
        WindowState = FormWindowState.Maximized
        If Variables.Flag <> 2 Then
            CleanScreen()
        End If
        ReSize1.Enabled = False
        Cursor = Cursors.Default
        Variables.FlagStart = False

    End Sub
    ''' <summary>
    ''' Setup runs in a fixed order. FlagStart stays True while GetAnoMasReciente fills ComboBox1,
    ''' so ComboBox1_SelectedIndexChanged exits early instead of searching. ChangeYear then needs
    ''' the AnoInUse that GetAnoMasReciente set, and SetW2 fills the grids last.
    ''' </summary>
    Private Sub _Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Variables.FlagStart = True
        KeyPreview = True
        Height = 800
        Panel2.Left = 8
        Panel2.Top = Label38.Top + 20
        UltraGroupBox5.Location = New Point(300, 385)
        ' The three statement group boxes share one location. ChangeYear shows only one of them at
        ' a time, so they stack in the same spot.
        UltraGroupBox4.Location = UltraGroupBox2.Location
        UltraGroupBox1.Location = UltraGroupBox2.Location
        Panel6.Location = New Point(338, 3)
        ' Flag stays -1 while the form loads and becomes 2 once setup is done.
        Variables.Flag = -1
        ' Centers Panel4 using the 800-pixel height set above. For example, a form width of 1200
        ' and a panel width of 400 give Left = 400.
        Panel4.Left = (Width - Panel4.Width) / 2
        Panel4.Top = (Height - Panel4.Height) / 2
        Panel5.Left = (Width - Panel5.Width) / 2
        Panel5.Top = 10
        ' Pre-checks the two print options from the company settings. ChangeYear keeps them
        ' visible only for years up to 2018.
        If FilesDef.Compdata.W2ImpHojaTot Then
            cb4.Checked = True
        End If
        If FilesDef.Compdata.W2ImpTel Then
            cb5.Checked = True
        End If
        lbNumFed.Text = AimFunctions.SSFormatP(FilesDef.SysDatos.sNumPatSS)
        GetAnoMasReciente()
        ChangeYear()
        Cp = 2
        SetW2()

        Variables.Flag = 2
        Text = FilesDef.SysDatos.sNombrePat


    End Sub
    ''' <summary>
    ''' Hides every year-specific control first, then shows one set based on AnoInUse. Years from
    ''' 2021 on get UltraGroupBox2 with the control-number fields. Years 2019–2020 get
    ''' UltraGroupBox1 and Panel6. Years up to 2018 get UltraGroupBox4, the control-number fields,
    ''' ub7 and both print options. For example, 2020 fails the first test, then passes &gt;= 2019
    ''' and fails &lt;= 2018.
    ''' </summary>
    Private Sub ChangeYear()
        UltraGroupBox1.Enabled = False
        UltraGroupBox1.Visible = False
        UltraGroupBox4.Visible = False
        UltraGroupBox4.Enabled = False
        UltraGroupBox2.Visible = False
        UltraGroupBox2.Enabled = False
        Label13.Visible = False
        tbNumConf.Visible = False
        Label72.Visible = False
        ub7.Visible = False
        cb4.Visible = False
        cb5.Visible = False
        Panel6.Visible = False
        If Variables.AnoInUse >= 2021 Then
            UltraGroupBox2.Visible = True
            UltraGroupBox2.Enabled = True
            UltraGroupBox2.BringToFront()
            Label13.Visible = True
            tbNumConf.Visible = True
            Label72.Visible = True
        Else
            If Variables.AnoInUse >= 2019 Then
                UltraGroupBox1.Enabled = True
                UltraGroupBox1.Visible = True
                UltraGroupBox1.BringToFront()
                UltraGroupBox2.Visible = False
                UltraGroupBox2.Enabled = False
                Panel6.Visible = True
            End If
            If Variables.AnoInUse <= 2018 Then
                Label13.Visible = True
                tbNumConf.Visible = True
                Label72.Visible = True
                Panel6.Visible = True
                UltraGroupBox4.Visible = True
                UltraGroupBox4.Enabled = True
                UltraGroupBox4.BringToFront()
                UltraGroupBox2.Visible = False
                UltraGroupBox2.Enabled = False

                ub7.Visible = True
                cb4.Visible = True
                cb5.Visible = True
                ' Panel6 was made visible a few lines above; this later assignment wins for years
                ' up to 2018.
                Panel6.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Assigning an empty data source and resetting layouts keeps the previous year's columns and
    ''' rows from lingering in ug2 and ug3. The starting-number, name, count and social security
    ''' boxes are emptied too.
    ''' </summary>
    Private Sub CleanScreen()

        ug2.DataSource = ""
        ug2.ResetLayouts()

        ug3.DataSource = ""
        ug3.ResetLayouts()
        tbNumInic.Text = ""
        tbNombre.Text = ""
        tbTotEmpList.Text = ""
        mBSegSoc.Text = ""
    End Sub
    ''' <summary>
    ''' Fills the employee grid, then runs exactly one process-grid routine. The &gt;= 2019 and
    ''' &lt;= 2018 tests never overlap, so no whole-number year runs both.
    ''' </summary>
    Private Sub SetW2()
        CleanScreen()
        ShowUltragridForEmpleados()

        If Variables.AnoInUse >= 2019 Then
            ShowUltragridForEmpleadosProcess2019()
        End If
        If Variables.AnoInUse <= 2018 Then
            ShowUltragridForEmpleadosProcess()
        End If

        ' The custom "yyy" specifier prints at least three year digits, so a current year still
        ' shows all four.
        mFecImp.Text = Format(Today, "MM/dd/yyy")
        Panel2.Visible = True
        Panel2.BringToFront()
        Panel2.Focus()
    End Sub

    ''' <summary>
    ''' One query reads the earliest and latest FechaNM in Nominas. AnoInUse becomes characters 1–4
    ''' of the latest date, and ComboBox1 lists every year from that down to the earliest, newest
    ''' first. For example, dates spanning 2017 to 2023 give the items 2023, 2022, …, 2017.
    ''' </summary>
    Private Sub GetAnoMasReciente()

        Dim Cx1 As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd1 As MySqlCommand = Cx1.CreateCommand
        cmd1.CommandText = "SELECT Min(FechaNM) AS FechaMenor, Max(FechaNM) AS FechaMayor FROM Nominas"
        Cx1.Open()
        rd = cmd1.ExecuteReader
        Try
            rd.Read()
            Variables.FechaMasReciente = rd.Item("FechaMayor")
            Variables.AnoInUse = Mid(Variables.FechaMasReciente, 1, 4)
            Variables.FechaMasVieja = rd.Item("FechaMenor")
            rd.Close()
            Cx1.Close()
        Catch ex As Exception
            rd.Close()
            Cx1.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
            Exit Sub
        End Try

        Variables.valor1 = Mid(Variables.FechaMasReciente, 1, 4)

        Variables.valor2 = Mid(Variables.FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()
        ' The counter is a String, but the comparison with valor2 - 1 and the subtraction below
        ' are numeric. The loop therefore adds valor2 as its last item and then stops.
        Dim i As String = Variables.AnoInUse
        While i > Variables.valor2 - 1
            ComboBox1.Items.Add(i)
            i = i - 1
        End While
        ' AnoDefault remembers the last chosen year between openings. When it is empty, the newest
        ' year is selected and stored. Setting SelectedIndex raises SelectedIndexChanged, but
        ' FlagStart is still True here, so that handler does nothing.
        If Variables.AnoDefault <> "" Then
            ComboBox1.Text = Variables.AnoDefault
            Variables.AnoInUse = Variables.AnoDefault
        Else
            ComboBox1.SelectedIndex = 0
            Variables.AnoDefault = ComboBox1.Text
        End If

        Dim Offset As Integer = 11

        FontDef = New Font(FilesDef.Compdata.CkFuentes, FilesDef.Compdata.CkPitchs)
    End Sub


    ''' <summary>
    ''' Adds each per-employee amount (T-prefixed) into its matching running total (TT-prefixed).
    ''' Nothing here sets either group back to zero, so totals only grow across calls until
    ''' something else resets them.
    ''' </summary>
    Private Sub SumarTotales()
        Variables.TTemp = Variables.TTemp + Variables.Temp
        Variables.TTPagos = Variables.TTPagos + Variables.TPagos
        Variables.TTsSS = Variables.TTsSS + Variables.TsSS
        Variables.TTsSA = Variables.TTsSA + Variables.TsSA
        Variables.TTDmr = Variables.TTDmr + Variables.TDmr
        Variables.TTDma = Variables.TTDma + Variables.TDma
        Variables.TTDes = Variables.TTDes + Variables.TDes
        Variables.TTsIcp = Variables.TTsIcp + Variables.TsIcp
        Variables.TTSegSocR = Variables.TTSegSocR + Variables.TSegSocR
        Variables.TTSegSocA = Variables.TTSegSocA + Variables.TSegSocA
        Variables.TTMedicaR = Variables.TTMedicaR + Variables.TMedicaR
        Variables.TTMedicaA = Variables.TTMedicaA + Variables.TMedicaA
        Variables.TTIncTax = Variables.TTIncTax + Variables.TIncTax
        Variables.TTIncapR = Variables.TTIncapR + Variables.TIncapR
        Variables.TTSChofR = Variables.TTSChofR + Variables.TSChofR
        Variables.TTAdici1 = Variables.TTAdici1 + Variables.TAdici1
        Variables.TTAdici2 = Variables.TTAdici2 + Variables.TAdici2
        Variables.TTAdici3 = Variables.TTAdici3 + Variables.TAdici3
        Variables.TTAdici4 = Variables.TTAdici4 + Variables.TAdici4
        Variables.TTAdici5 = Variables.TTAdici5 + Variables.TAdici5
        Variables.TTDedFi1 = Variables.TTDedFi1 + Variables.TDedFi1
        Variables.TTDedFi2 = Variables.TTDedFi2 + Variables.TDedFi2
        Variables.TTDedFi3 = Variables.TTDedFi3 + Variables.TDedFi3
        Variables.TTFonReT = Variables.TTFonReT + Variables.TFonReT
        Variables.TTDPlaC1 = Variables.TTDPlaC1 + Variables.TDPlaC1
        Variables.TTDPlaC2 = Variables.TTDPlaC2 + Variables.TDPlaC2
        Variables.TTPlNoCT = Variables.TTPlNoCT + Variables.TPlNoCT
        Variables.TTAhoDupT = Variables.TTAhoDupT + Variables.TAhoDupT
        Variables.TTCubSalT = Variables.TTCubSalT + Variables.TCubSalT
        Variables.TTDonatiT = Variables.TTDonatiT + Variables.TDonatiT

        ' The net and non-taxable payment totals follow the same add-into-total pattern.
        Variables.TTNetoNom = Variables.TTNetoNom + Variables.TNetoNom
        Variables.TTPagNoT1 = Variables.TTPagNoT1 + Variables.TPagNoT1
        Variables.TTPagNoT2 = Variables.TTPagNoT2 + Variables.TPagNoT2
        Variables.TTNeto = Variables.TTNeto + Variables.TNeto

        Variables.TTSSMedAPagarR = Variables.TTSSMedAPagarR + Variables.TSSMedAPagarR
        Variables.TTSSMedAPagarA = Variables.TTSSMedAPagarA + Variables.TSSMedAPagarA
        Variables.TTIncapP = Variables.TTIncapP + Variables.TIncapP
        Variables.TTSChofP = Variables.TTSChofP + Variables.TSChofP
        Variables.TTDesFed = Variables.TTDesFed + Variables.TDesFed

    End Sub

    ''' <summary>
    ''' Ignored while FlagStart is True, which covers Load until Activated clears the flag.
    ''' Otherwise the chosen year becomes both AnoInUse and the remembered AnoDefault, ChangeYear
    ''' swaps the visible panels, and SearchW2s reloads.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Variables.FlagStart Then
            Exit Sub
        End If
        Variables.AnoInUse = ComboBox1.Text
        Variables.AnoDefault = Variables.AnoInUse
        ChangeYear()
        Cp = 2
        SearchW2s()
    End Sub
    ''' <summary>
    ''' Copies the first cell of each ug2 row into the "PROCESAR A" column of a new dTable row,
    ''' without the control number that the pre-2019 routine assigns. With more than 50 rows, Panel1
    ''' is shown and repainted before the loop runs.
    ''' </summary>
    Private Sub ResetNuevosNumeros2019()

        With ug2
            If .Rows.Count > 50 Then
                Panel1.Visible = True
                Panel1.BringToFront()
                Panel1.Refresh()
            End If
            If .Rows.Count > 0 Then
                Dim _row2 As UltraGridRow
                For Each _row2 In .Rows
                    ' An error on one row is swallowed, so only that row is skipped and the loop
                    ' goes on.
                    Try
                        Variables.i2 = _row2.Index

                        Dim Row_DataSource2 As DataRow = dTable.NewRow
                        Row_DataSource2("PROCESAR A") = ug2.Rows(Variables.i2).Cells(0).Value
                        Variables.CodigoActual = ug2.Rows(Variables.i2).Cells(0).Value

                        dTable.Rows.Add(Row_DataSource2)

                    Catch

                    End Try
                Next
            End If

        End With


    End Sub

    ''' <summary>
    ''' Gives each ug2 employee a control number in a new dTable row. The counter starts from
    ''' tbNumInic, or from the built-in default when the box is empty. An employee with a stored
    ''' number keeps it, and counting resumes right after it. Otherwise the counter is zero-padded
    ''' to nine digits and then incremented.
    ''' </summary>
    Private Sub ResetNuevosNumeros()
        NSer = Trim(tbNumInic.Text)
        If NSer = "" Then
            NSer = 454500001
        End If
        With ug2
            If .Rows.Count > 50 Then
                Panel1.Visible = True
                Panel1.BringToFront()
            End If
            If .Rows.Count > 0 Then
                Dim _row2 As UltraGridRow
                For Each _row2 In .Rows
                    Try
                        Variables.i2 = _row2.Index

                        Dim Row_DataSource2 As DataRow = dTable.NewRow
                        Row_DataSource2("PROCESAR A") = ug2.Rows(Variables.i2).Cells(0).Value
                        ' The row's code goes into CodigoActual before GetNumeroSerieEsteEmpleado
                        ' runs; keep this order.
                        Variables.CodigoActual = ug2.Rows(Variables.i2).Cells(0).Value
                        GetNumeroSerieEsteEmpleado()
                        If Variables.f = "" Then
                            Variables.rv = NSer
                            ' Worked example: with NSer 124, this gives "000000000124", and the
                            ' last nine characters are "000000124".
                            Variables.rv = "000000000" & Variables.rv
                            Variables.c = AimFunctions.aRight(Variables.rv, 9)
                            NSer = Variables.c
                            Row_DataSource2("NUM. CONTROL") = NSer
                            ' Adding 1 to the padded text converts it to a number, so the leading
                            ' zeros drop. The next row pads it again.
                            NSer = NSer + 1
                        Else
                            ' A stored number resets the counter, so employees after it continue
                            ' from that number plus one.
                            NSer = Variables.f
                            Row_DataSource2("NUM. CONTROL") = NSer
                            NSer = NSer + 1
                        End If

                        dTable.Rows.Add(Row_DataSource2)

                    Catch

                    End Try
                Next
            End If

        End With


    End Sub
    ''' <summary>
    ''' Empties the print list through ClearUg3.
    ''' </summary>
    Private Sub ub2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub2.Click
        ClearUg3()
    End Sub
    ''' <summary>
    ''' Checks run in order before anything is printed or exported. Each failed check shows a
    ''' message and stops: the Modv(0) flag without SiWpd, years after 2026, then an empty ug3 list.
    ''' When ck3 is checked and the user confirms, every W2NumSerieAnual row for AnoInUse is deleted
    ''' before W2ImprimirExportar runs.
    ''' </summary>
    Private Sub ub29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub29.Click
        Flg = 2
        If FilesDef.Modv(0) = "1" And Not Variables.SiWpd Then
            Variables.MsgId = "W2NotReady18"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If Variables.AnoInUse > 2026 Then
            Variables.MsgId = "NoReadyEseAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' y is the last row index, so -1 means the print list in ug3 is empty.
        Dim y As Integer = ug3.Rows.Count - 1
        If y < 0 Then
            Variables.MsgId = "NadieEnPrintListW2"
            ErrMsgDialog.ShowDialog()
            tbNombre.Focus()
            Exit Sub
        End If
        Variables.MsgId = "SugerimosRevisarPlanillas"
        ErrMsgDialog.ShowDialog()

        If ck3.Checked Then
            ' Resetting answer keeps an earlier dialog reply from carrying into the check below,
            ' which cancels only when answer is 1.
            Variables.answer = 0
            Variables.MsgId = "SeguroReinicial"
            ErrMsgDialog.ShowDialog()
            ' Only a reply of 1 cancels. Any other answer goes on to delete the year's rows.
            If Variables.answer = 1 Then
                Variables.answer = 255
                Exit Sub
            End If
            ' The year passes through CInt, so a non-numeric AnoInUse throws here instead of
            ' reaching the SQL text.
            sql = "DELETE" & " FROM W2NumSerieAnual WHERE Ano='" & CInt(Variables.AnoInUse).ToString() & "'"
            ExecuteSQLCmd(sql)
        End If
        Flgv(1) = "2"
        Variables.valz1 = 0
        Call W2ImprimirExportar()

    End Sub
    ''' <summary>
    ''' Only shows the NumControlElUsuario message; no data changes.
    ''' </summary>
    Private Sub ub6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub6.Click
        Variables.MsgId = "NumControlElUsuario"
        ErrMsgDialog.ShowDialog()
    End Sub
End Class
