Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports ConvertUtility
Imports MySqlConnector
Imports Newtonsoft.Json
Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win.UltraWinTabControl
Imports Gnostice.PDFOne
Imports Infragistics.Win.Printing

Partial Public Class Contribuciones944
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read once when the form is created; every query on this screen opens its own connection with
    ''' this string.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()

    Private ATS944Obligaciones As New Dictionary(Of String, Decimal)

    Private PantallaCargada As Boolean

    ''' <summary>
    ''' The resizer gets the form as its host here, but it is switched on only in _HandleCreated,
    ''' once the window exists.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ReSize1.HostContainer = Me
    End Sub

    ''' <summary>
    ''' The resizer is enabled before the form is maximized, so it is active when the window changes
    ''' size.
    ''' </summary>
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Runs each time the form gains focus, but the numeric editors are cleared and the print
    ''' preferences are loaded only on the first activation; a later one only takes the shown year
    ''' back into the shared AnoInUse, which other screens change. FlagStart stays True until
    ''' LoadInformation finishes, which stops Generic_Enter from selecting text during loading.
    ''' </summary>
    Private Sub _Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Variables.UseForm = "Contribuciones944PR"
        If PantallaCargada Then
            If ComboBox1.Text <> "" Then Variables.AnoInUse = ComboBox1.Text
            Exit Sub
        End If
        PantallaCargada = True
        Variables.FlagStart = True
        Me.AutoScroll = False

        ClearScreen()

        ' ssImpDatosEspSS maps 0 to rbE3, 1 to rbE1 and 2 to rbE2, the same mapping the rbE click
        ' handlers write back. Any other value leaves all three unchecked.
        If FilesDef.Compdata.ssImpDatosEspSS = 0 Then rbE3.Checked = True
        If FilesDef.Compdata.ssImpDatosEspSS = 1 Then rbE1.Checked = True
        If FilesDef.Compdata.ssImpDatosEspSS = 2 Then rbE2.Checked = True

        If FilesDef.Compdata.ssImpPersCont = 0 Then rbF1.Checked = True
        If FilesDef.Compdata.ssImpPersCont = 1 Then rbF2.Checked = True

        ' Only a stored 1 sets the check; a 0 leaves ck3 as it already is.
        If FilesDef.Compdata.ssImpPerDiscutir = 1 Then ck3.Checked = True

        tbPerCont.Text = Trim(FilesDef.SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(FilesDef.SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(FilesDef.SysDatos.sPerPosi)
        mPerPin.Text = Trim(FilesDef.SysDatos.sPerPin)
        tbNumPtin.Text = FilesDef.DatosPrep.EspPTIN
        mTelPCont.Text = Trim(FilesDef.SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(FilesDef.SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(FilesDef.SysDatos.sDuenoTel)

        lbNumFed.Text = AimFunctions.SSFormatP(FilesDef.SysDatos.sNumPatSS)

        If FilesDef.Compdata.ImpFecHoy = 1 Then ck4.Checked = True

        Me.Text = FilesDef.SysDatos.sNombrePat

        ck9.Checked = (FilesDef.Compdata.ImpIng = 1)

        ' The data load is deferred to Timer1_Tick, so the database work runs after this handler
        ' returns.
        Timer1.Enabled = True
    End Sub

    Private Sub _Load(sender As Object, e As EventArgs) Handles Me.Load
        ' KeyPreview lets the form see key presses before the focused control does.
        Me.KeyPreview = True
        ub6.Visible = True
        ck5.Visible = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled first, so it fires only once.
        Timer1.Enabled = False
        LoadInformation()
    End Sub

    ''' <summary>
    ''' Reads the oldest and newest payroll dates through NomProcess, fills the year list with the
    ''' newest year first, then prepares the return for that year.
    ''' </summary>
    Private Sub LoadInformation()
        NomProcess.GetAnoMasRecienteYAntiguo()
        ' 255 is the value GetAnoMasReciente sets when its query fails. Leaving here skips the
        ' rest, so the combo is not refilled and FlagStart stays True.
        If Variables.answer = 255 Then
            Exit Sub
        End If

        ' Mid takes the first four characters of the date text as the year.
        Variables.AnoInUse = Mid(Variables.FechaMasReciente, 1, 4)

        Variables.valor1 = Mid(Variables.FechaMasReciente, 1, 4)
        Variables.valor2 = Mid(Variables.FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()
        ' The list runs from the newest year down to the oldest, but never below 2021. For
        ' example, a newest year of 2025 and an oldest year of 2018 give 2025, 2024, 2023, 2022
        ' and 2021.
        Dim firstYear As Integer = CInt(Variables.valor1)
        Dim lastYear As Integer = Math.Max(2021, CInt(Variables.valor2))
        For yr As Integer = firstYear To lastYear Step -1
            ComboBox1.Items.Add(yr.ToString())
        Next
        ' Index 0 is the newest year, so the screen opens on the latest payroll year.
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
        ComboBox1.Refresh()
        Me.Refresh()

        If ComboBox1.Items.Count > 0 Then Preparar944PR()

        Me.Cursor = Cursors.Default
        ' FlagStart is cleared before the focus call, so un01 gets its select-all on entry.
        Variables.FlagStart = False
        un01.Focus()
    End Sub

    ''' <summary>
    ''' Queries the newest and oldest FechaNM in Nominas. On error it shows the message and sets
    ''' answer to 255. The combo offers only 2025 and 2024, and picks AnoDefault when it matches one
    ''' of them, else the first item.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Database.sql = "SELECT Max(FechaNM) AS FechaMayor, Min(FechaNM) AS FechaMenor " &
                "FROM Nominas"
        Dim conn As New MySqlConnector.MySqlConnection(ConnString)
        Dim cmd As MySqlConnector.MySqlCommand = conn.CreateCommand()

        Try
            cmd.CommandText = Database.sql
            conn.Open()

            rd = cmd.ExecuteReader()

            If rd.Read = True Then
                Variables.FechaMasReciente = rd.Item("FechaMayor").ToString
                Variables.FechaMasVieja = rd.Item("FechaMenor").ToString
            End If

        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            Variables.answer = 255
            Exit Sub
        Finally
            ' Finally also runs after the Exit Sub in Catch, so the reader and the connection are
            ' closed on failure too.
            If rd IsNot Nothing AndAlso Not rd.IsClosed Then
                rd.Close()
            End If

            If conn.State <> ConnectionState.Closed Then
                conn.Close()
            End If
        End Try

        Variables.valor1 = Mid(Variables.FechaMasReciente, 1, 4)
        Variables.valor2 = Mid(Variables.FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(2025)
        ComboBox1.Items.Add(2024)

        If Variables.AnoDefault = "2025" Then
            ComboBox1.Text = "2025"
        Else
            If Variables.AnoDefault = "2024" Then
                ComboBox1.Text = "2024"
            Else
                ComboBox1.SelectedIndex = 0
            End If
        End If

        ' AnoInUse and AnoDefault both follow whatever year the combo ends up showing.
        Variables.AnoInUse = ComboBox1.Text
        Variables.AnoDefault = ComboBox1.Text

        ' The print font is built from the font name and point size stored in Compdata.
        PrintForms.FontDef = New System.Drawing.Font(FilesDef.Compdata.CkFuentes, CSng(FilesDef.Compdata.CkPitchs))
    End Sub

    ''' <summary>
    ''' Selects the whole contents of the editor on entry, so typed digits replace the old amount
    ''' instead of being appended to it.
    ''' </summary>
    Private Sub Generic_Enter(sender As Object, e As EventArgs) Handles un12.Enter, un06.Enter, un11.Enter, un05.Enter, un16.Enter, un10.Enter, un04.Enter, un15.Enter, un09.Enter, un03.Enter, un14.Enter, un08.Enter, un02.Enter, un13.Enter, un07.Enter, un01.Enter, un35.Enter, un26.Enter, un25.Enter, un19.Enter, un22.Enter, un24.Enter, un18.Enter, un21.Enter, un23.Enter, un17.Enter, un20.Enter, un52.Enter, un46.Enter, un51.Enter, un45.Enter, un50.Enter, un44.Enter, un49.Enter, un43.Enter, un48.Enter, un42.Enter, un47.Enter, un54.Enter, un41.Enter
        If Variables.FlagStart Then Return

        ' The handler list mixes numeric and currency editors, so each type is checked and cast
        ' separately.
        If TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then

            Dim editor = TryCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            If editor IsNot Nothing Then
                editor.Editor.SelectAll()
            End If
        ElseIf TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraCurrencyEditor Then
            Dim editor = TryCast(sender, Infragistics.Win.UltraWinEditors.UltraCurrencyEditor)
            If editor IsNot Nothing Then
                editor.Editor.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' sender is used late-bound as Object, so Value and Text are resolved at run time. Delete sets
    ''' the amount to 0 and moves on, a lone "." is turned into 0, and Return acts like Tab.
    ''' </summary>
    Private Sub Return_KeyDown(sender As Object, e As KeyEventArgs) Handles un12.KeyDown, un06.KeyDown, un11.KeyDown, un05.KeyDown, un16.KeyDown, un10.KeyDown, un04.KeyDown, un15.KeyDown, un09.KeyDown, un03.KeyDown, un14.KeyDown, un08.KeyDown, un02.KeyDown, un13.KeyDown, un07.KeyDown, un01.KeyDown, un35.KeyDown, un26.KeyDown, un25.KeyDown, un19.KeyDown, un22.KeyDown, un24.KeyDown, un18.KeyDown, un21.KeyDown, un23.KeyDown, un17.KeyDown, un20.KeyDown, un52.KeyDown, un46.KeyDown, un51.KeyDown, un45.KeyDown, un50.KeyDown, un44.KeyDown, un49.KeyDown, un43.KeyDown, un48.KeyDown, un42.KeyDown, un47.KeyDown, un54.KeyDown, un41.KeyDown
        If e.KeyCode = Keys.Delete Then
            sender.value = "0"
            SendKeys.Send("{TAB}")
        Else
            If Trim(sender.text) = "." Then sender.value = 0
            If e.KeyCode = Keys.Return Then SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FocusUn35(sender As Object, e As EventArgs)
        un35.Focus()
    End Sub

    ''' <summary>
    ''' Editing un35 recalculates the totals on every key release.
    ''' </summary>
    Private Sub SumOther(sender As Object, e As KeyEventArgs) Handles un35.KeyUp
        BalanceOReintegro()
    End Sub

    ''' <summary>
    ''' Obligation editors such as un41 to un54 also trigger the recalculation, although only un01
    ''' to un26 enter the deposit sum.
    ''' </summary>
    Private Sub SumDeposits(sender As Object, e As KeyEventArgs) Handles un12.KeyUp, un06.KeyUp, un11.KeyUp, un05.KeyUp, un16.KeyUp, un10.KeyUp, un04.KeyUp, un15.KeyUp, un09.KeyUp, un03.KeyUp, un14.KeyUp, un08.KeyUp, un02.KeyUp, un13.KeyUp, un07.KeyUp, un01.KeyUp, un26.KeyUp, un25.KeyUp, un19.KeyUp, un22.KeyUp, un24.KeyUp, un18.KeyUp, un21.KeyUp, un23.KeyUp, un17.KeyUp, un20.KeyUp, un52.KeyUp, un46.KeyUp, un51.KeyUp, un45.KeyUp, un50.KeyUp, un44.KeyUp, un49.KeyUp, un43.KeyUp, un48.KeyUp, un42.KeyUp, un47.KeyUp, un54.KeyUp, un41.KeyUp
        BalanceOReintegro()
    End Sub

    ''' <summary>
    ''' un36 is un34 minus un35, and un37 and un27 hold the sum of un01 to un26. The difference goes
    ''' to un38 when un36 is larger, otherwise to un39. Example: un34 = 5000 and un35 = 200 give
    ''' un36 = 4800. Deposits of 5000 put 200 in un39 and enable rbA1 and rbA2. Deposits of 4500 put
    ''' 300 in un38 and disable and uncheck both options.
    ''' </summary>
    Private Sub BalanceOReintegro()
        Variables.valcal = un34.Value - un35.Value
        un36.Value = Variables.valcal

        Variables.valcal = un01.Value + un02.Value + un03.Value + un04.Value + un05.Value + un06.Value +
                           un07.Value + un08.Value + un09.Value + un10.Value + un11.Value

        Variables.valcal = Variables.valcal + un12.Value + un13.Value + un14.Value + un15.Value + un16.Value +
                           un17.Value + un18.Value + un19.Value + un20.Value + un21.Value

        Variables.valcal = Variables.valcal + un22.Value + un23.Value + un24.Value + un25.Value + un26.Value
        ' FormatNumber rounds the deposit sum to two decimals before it is shown in both editors.
        un37.Value = FormatNumber(Variables.valcal, 2)
        un27.Value = FormatNumber(Variables.valcal, 2)

        ' Both results are zeroed first, so a stale figure never stays when neither branch
        ' produces a positive amount.
        un38.Value = 0
        un39.Value = 0

        Variables.valcal = 0
        Variables.valCal1 = 0

        If un36.Value > un37.Value Then
            Variables.valcal = un36.Value - un37.Value
            rbA1.Enabled = False
            rbA2.Enabled = False
            rbA1.Checked = False
            rbA2.Checked = False
        Else
            Variables.valCal1 = un37.Value - un36.Value
            ' When un36 equals un37 neither branch changes rbA1 or rbA2, so they keep their
            ' previous enabled state.
            If Variables.valCal1 > 0 Then
                rbA1.Enabled = True
                rbA2.Enabled = True
            End If
        End If

        If Variables.valcal > 0 Then un38.Value = FormatNumber(Variables.valcal, 2)
        If Variables.valCal1 > 0 Then un39.Value = FormatNumber(Variables.valCal1, 2)
    End Sub

    Private Sub SaveAmounts944()
        Try
            Dim ColumnsList As New List(Of String) From {"p9Ano", "p9Esp", "p9AmtTotal", "p9AmtAjuste", "p9AmtNeto"}
            Dim ValuesList As New List(Of String) From {"@Ano", "@Esp", "@Total", "@Ajuste", "@Neto"}
            Dim UpdateList As New List(Of String)

            ' The array order maps un01 to p9Dep01 through un26 to p9Dep26.
            Dim DepValues() As Decimal = {
                un01.Value, un02.Value, un03.Value, un04.Value, un05.Value, un06.Value, un07.Value, un08.Value,
                un09.Value, un10.Value, un11.Value, un12.Value, un13.Value, un14.Value, un15.Value, un16.Value,
                un17.Value, un18.Value, un19.Value, un20.Value, un21.Value, un22.Value, un23.Value, un24.Value,
                un25.Value, un26.Value
            }

            ' un41 to un52 map to p9Obl01 to p9Obl12 in this order.
            Dim OblValues() As Decimal = {
            un41.Value, un42.Value, un43.Value, un44.Value, un45.Value, un46.Value,
            un47.Value, un48.Value, un49.Value, un50.Value, un51.Value, un52.Value
            }

            Using conn As New MySqlConnection(ConnString)
                conn.Open()
                Using cmd As New MySqlCommand()
                    cmd.Connection = conn
                    cmd.Parameters.AddWithValue("@Ano", CInt(Variables.AnoInUse))
                    ' @Esp is 1 only when rbE2 is checked, and 0 for rbE1 or rbE3.
                    cmd.Parameters.AddWithValue("@Esp", If(rbE2.Checked, 1, 0))
                    cmd.Parameters.AddWithValue("@Total", CDec(un34.Value))
                    cmd.Parameters.AddWithValue("@Ajuste", CDec(un35.Value))
                    cmd.Parameters.AddWithValue("@Neto", CDec(un36.Value))

                    For i = 1 To 26
                        Dim col = "p9Dep" & i.ToString("00")
                        Dim param = "@Dep" & i.ToString("00")

                        ColumnsList.Add(col)
                        ValuesList.Add(param)
                        cmd.Parameters.AddWithValue(param, CDec(DepValues(i - 1)))

                    Next

                    For i = 1 To 12
                        Dim col = "p9Obl" & i.ToString("00")
                        Dim param = "@Obl" & i.ToString("00")

                        ColumnsList.Add(col)
                        ValuesList.Add(param)
                        cmd.Parameters.AddWithValue(param, CDec(OblValues(i - 1)))
                    Next

                    ' Starting at index 1 leaves p9Ano out of the UPDATE part, so an existing row
                    ' for the year keeps its year while every amount is overwritten.
                    For i = 1 To ColumnsList.Count - 1
                        UpdateList.Add(ColumnsList(i) & "=" & ValuesList(i))
                    Next

                    cmd.CommandText = "INSERT INTO f944 (" & String.Join(",", ColumnsList) & ") VALUES (" & String.Join(",", ValuesList) & ") ON DUPLICATE KEY UPDATE " & String.Join(",", UpdateList)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            ' The message is shown here, and the rethrow still lets the caller stop its own work.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Stamps today's date as yyyyMMdd, together with EFile.ConfirmNum and EFile.sbn, on the f944
    ''' row for AnoInUse. The row must already exist (SaveAmounts944 creates it); if the UPDATE
    ''' affects no row, an exception is thrown.
    ''' </summary>
    Private Sub SaveSubmission944()

        Using conn As New MySqlConnection(ConnString)
            conn.Open()

            Dim sqlQuery As String = "UPDATE f944 SET pFecRad=@Fecha, pNumConf=@Confirmacion, " &
                                        "pNumSbn=@Submission WHERE p9Ano=@Ano"
            Using col As New MySqlCommand(sqlQuery, conn)
                col.Parameters.AddWithValue("@Fecha", DateTime.Now.ToString("yyyyMMdd"))
                col.Parameters.AddWithValue("@Confirmacion", EFile.ConfirmNum)
                col.Parameters.AddWithValue("@Submission", EFile.sbn)
                col.Parameters.AddWithValue("@Ano", CInt(Variables.AnoInUse))

                If col.ExecuteNonQuery() = 0 Then
                    Throw New Exception("No existe la planilla 944 para guardar su radicación.")
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The labels are reset first, so a year with no row, or with no valid date, shows "No Sometida
    ''' aún".
    ''' </summary>
    Private Sub LoadSubmission944()
        lbNumSom.Text = "No Sometida aún"
        lbNumSomN.Text = ""
        lbNumConf.Text = ""

        Using conn As New MySqlConnection(ConnString)
            conn.Open()

            Using cmd As New MySqlCommand("SELECT pFecRad, pNumConf, pNumSbn FROM f944 WHERE p9Ano=@Ano", conn)
                cmd.Parameters.AddWithValue("@Ano", CInt(Variables.AnoInUse))
                Using reader As MySqlDataReader = cmd.ExecuteReader()

                    If reader.Read() Then
                        Dim fecha As String = If(IsDBNull(reader("pFecRad")), "", reader("pFecRad").ToString())

                        ' Only an eight-character date is treated as a submission. Returning
                        ' inside the Using blocks still closes the reader and the connection.
                        If fecha.Length <> 8 Then Return

                        lbNumSom.Text = If(IsDBNull(reader("pNumSbn")), "", reader("pNumSbn").ToString())
                        ' Reorders yyyyMMdd as MM/dd/yyyy; for example "20250131" becomes
                        ' "01/31/2025".
                        lbNumSomN.Text = fecha.Substring(4, 2) & "/" & fecha.Substring(6, 2) & "/" & fecha.Substring(0, 4)
                        lbNumConf.Text = If(IsDBNull(reader("pNumConf")), "", reader("pNumConf").ToString())
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Leaving un35 sends focus back to un01, so Tab and Return cycle through the entry fields.
    ''' </summary>
    Private Sub un41_Leave(sender As Object, e As EventArgs) Handles un35.Leave
        un01.Focus()
    End Sub

    Private Sub ClearScreen()
        ' Only direct children of the form are visited, and only UltraNumericEditor controls are
        ' set to 0.
        For Each c As Control In Me.Controls
            If TypeOf c Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
                CType(c, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each option click stores its code in Compdata and saves the XML right away, and _Activated
    ''' reads the codes back on the next activation.
    ''' </summary>
    Private Sub rbF1_Click(sender As Object, e As EventArgs) Handles rbF1.Click
        FilesDef.Compdata.ssImpPersCont = 0
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbF2_Click(sender As Object, e As EventArgs) Handles rbF2.Click
        FilesDef.Compdata.ssImpPersCont = 1
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE1_Click(sender As Object, e As EventArgs) Handles rbE1.Click
        FilesDef.Compdata.ssImpDatosEspSS = 1
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE2_Click(sender As Object, e As EventArgs) Handles rbE2.Click
        FilesDef.Compdata.ssImpDatosEspSS = 2
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE3_Click(sender As Object, e As EventArgs) Handles rbE3.Click
        FilesDef.Compdata.ssImpDatosEspSS = 0
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub ck3_Click(sender As Object, e As EventArgs) Handles ck3.Click
        ' ck3 stores 1 when checked and 0 when unchecked, matching the check _Activated applies on
        ' load.
        If ck3.Checked Then
            FilesDef.Compdata.ssImpPerDiscutir = 1
        Else
            FilesDef.Compdata.ssImpPerDiscutir = 0
        End If

        FilesDef.CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' rbD1, rbD2 and rbD3 store 0, 1 and 2 in ssMensOBiSemanal and save the XML at once.
    ''' </summary>
    Private Sub rbD1_Click(sender As Object, e As EventArgs)
        FilesDef.Compdata.ssMensOBiSemanal = 0
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD2_Click(sender As Object, e As EventArgs)
        FilesDef.Compdata.ssMensOBiSemanal = 1
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD3_Click(sender As Object, e As EventArgs)
        FilesDef.Compdata.ssMensOBiSemanal = 2
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' Remembers the trimmed text on entry so the Leave handler can tell whether it changed. A
    ''' blank field leaves ActualValor1 unchanged.
    ''' </summary>
    Private Sub tbPerCont_Enter(sender As Object, e As EventArgs) Handles tbPerCont.Enter
        If Trim(tbPerCont.Text) <> "" Then
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

    Private Sub tbPerCont_Leave(sender As Object, e As EventArgs) Handles tbPerCont.Leave
        ' The contact data is saved only when the text differs from the value remembered on entry.
        ' Updating ActualValor1 afterwards stops a second exit without edits from saving again,
        ' unless the last save failed.
        If Trim(tbPerCont.Text) <> ActualValor1 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub

    ''' <summary>
    ''' tbPerPos follows the same enter and leave pattern, using ActualValor3.
    ''' </summary>
    Private Sub tbPerPos_Enter(sender As Object, e As EventArgs) Handles tbPerPos.Enter
        If Trim(tbPerPos.Text) <> "" Then
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    Private Sub tbPerPos_Leave(sender As Object, e As EventArgs) Handles tbPerPos.Leave
        If Trim(tbPerPos.Text) <> ActualValor3 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub

    ''' <summary>
    ''' mTelPCont follows the same pattern with ActualValor5.
    ''' </summary>
    Private Sub mTelPCont_Enter(sender As Object, e As EventArgs) Handles mTelPCont.Enter
        If Trim(mTelPCont.Text) <> "" Then
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    Private Sub mTelPCont_Leave(sender As Object, e As EventArgs) Handles mTelPCont.Leave
        If (Trim(mTelPCont.Text) <> ActualValor5 Or ContactoPendiente) And (mTelPCont.Text.Length = 0 Or mTelPCont.Text.Length >= 10) Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub

    ''' <summary>
    ''' mPerPin follows the same pattern with ActualValor8.
    ''' </summary>
    Private Sub mPerpin_Enter(sender As Object, e As EventArgs) Handles mPerPin.Enter
        If Trim(mPerPin.Text) <> "" Then
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    Private Sub mPerpin_Leave(sender As Object, e As EventArgs) Handles mPerPin.Leave
        If Trim(mPerPin.Text) <> ActualValor8 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    ''' <summary>
    ''' tbDuenoRep follows the same pattern with ActualValor2.
    ''' </summary>
    Private Sub tbDuenoRep_Enter(sender As Object, e As EventArgs) Handles tbDuenoRep.Enter
        If Trim(tbDuenoRep.Text) <> "" Then
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub

    Private Sub tbDuenoRep_Leave(sender As Object, e As EventArgs) Handles tbDuenoRep.Leave
        If Trim(tbDuenoRep.Text) <> ActualValor2 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)

        End If
    End Sub

    ''' <summary>
    ''' Stores the trimmed owner title in ActualValor6 for later comparison, but only when it is not
    ''' blank.
    ''' </summary>
    Private Sub tbDuenoTit_Enter(sender As Object, e As EventArgs) Handles tbDuenoTit.Enter
        If Trim(tbDuenoTit.Text) <> "" Then
            ActualValor6 = Trim(tbDuenoTit.Text)
        End If
    End Sub

End Class
