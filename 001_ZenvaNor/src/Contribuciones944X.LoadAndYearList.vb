Imports Infragistics.Win.UltraWinEditors
Imports MySqlConnector

Partial Public Class Contribuciones944X
    Inherits System.Windows.Forms.Form

    'Constructor
    Public Sub New()
        ' The connection string is set before InitializeComponent and is read later by
        ' GetAnoMasReciente when the first timer fires, so it must exist before any database work
        ' starts.
        ConnString = GetMariaDBConnString()
        ' This call is required by the designer.
        InitializeComponent()
        ReSize1.Enabled = True
        ReSize1.HostContainer = Me
    End Sub

    ''' <summary>
    ''' Maximizing once the window handle exists makes the form open full-screen, with ReSize1
    ''' scaling the controls to the new size.
    ''' </summary>
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles MyBase.HandleCreated
        WindowState = FormWindowState.Maximized

    End Sub

    Private Sub _Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' FlagStart stays True until LoadInformation finishes, so Generic_Enter skips its
        ' select-all while controls get focus during loading.
        Variables.UseForm = "Contribuciones944PRX"
        Variables.FlagStart = True
        ClearScreen()

        ' The stored codes map 0 to rbE3, 1 to rbE1 and 2 to rbE2; any other value leaves these
        ' radio buttons as ClearScreen set them.
        If FilesDef.Compdata.ssImpDatosEspSS = 0 Then rbE3.Checked = True
        If FilesDef.Compdata.ssImpDatosEspSS = 1 Then rbE1.Checked = True
        If FilesDef.Compdata.ssImpDatosEspSS = 2 Then rbE2.Checked = True

        If FilesDef.Compdata.ssImpPersCont = 0 Then rbF1.Checked = True
        If FilesDef.Compdata.ssImpPersCont = 1 Then rbF2.Checked = True

        If FilesDef.Compdata.ssImpPerDiscutir = 1 Then ck3.Checked = True

        tbPerCont.Text = Trim(FilesDef.SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(FilesDef.SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(FilesDef.SysDatos.sPerPosi)
        mPerPin.Text = Trim(FilesDef.SysDatos.sPerPin)
        tbNumPtin.Text = FilesDef.DatosPrep.EspPTIN
        mTelPCont.Text = Trim(FilesDef.SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(FilesDef.SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(FilesDef.SysDatos.sDuenoTel)

        Me.Text = FilesDef.SysDatos.sNombrePat

        ' The database query runs from a timer tick instead of here, so Load returns and the form
        ' can paint before the query.
        Timer1.Enabled = True

        ' AnoInUse here still holds the year from before this form loaded, because
        ' GetAnoMasReciente has not run yet. Timer2 shows the dialog after the form is visible.
        If AnoInUse = 2020 Or AnoInUse = 2022 Then
            Timer2.Enabled = True
        End If

        ' KeyPreview makes the form receive key events before the focused control does.
        Me.KeyPreview = True

    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is switched off first because Tick repeats, which makes this a one-shot
        ' deferred call.
        Timer1.Enabled = False
        LoadInformation()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Like Timer1, this fires only once, so the warning dialog is shown a single time per
        ' load.
        Timer2.Enabled = False
        MsgId = "NoListaParaEsteAnoX"
        ErrMsgDialog.ShowDialog()
    End Sub

    Private Sub LoadInformation()
        GetAnoMasReciente()
        Me.Cursor = Cursors.Default
        ' Select-all on entry (Generic_Enter) becomes active only from this point on.
        FlagStart = False
    End Sub
    ''' <summary>
    ''' Reads the newest and oldest payroll dates and fills ComboBox1 with every year between them,
    ''' newest first. It then chooses the selected year and builds the print font.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Dim TempAnoInUse As String
        Dim answer2 As Integer

        'Buscando el año más reciente
        sql = "SELECT Max(FechaNM) AS FechaMayor, Min(FechaNM) AS FechaMenor " &
            "FROM Nominas"
        Try
            Using md6 As New MySqlConnection(ConnString)
                md6.Open()
                Using cmmd6 As MySqlCommand = New MySqlCommand(sql, md6)
                    Using drd6 As MySqlDataReader = cmmd6.ExecuteReader
                        If drd6.Read Then
                            FechaMasReciente = drd6.Item("FechaMayor").ToString
                            ' The year is taken as the first four characters of the date's string
                            ' form, so the date text must begin with a four-digit year. For
                            ' example, text starting "2023" gives "2023".
                            AnoInUse = Mid(FechaMasReciente, 1, 4)
                            ' An empty Nominas table still returns one row, but Max and Min are
                            ' NULL and their ToString gives empty strings.
                            FechaMasVieja = drd6.Item("FechaMenor").ToString
                        End If
                    End Using
                End Using
            End Using
        Catch myerror As Exception
            ' On failure answer is set to 255 and the method returns early, so the combo list and
            ' font are left unchanged.
            RenvoDor.Show(myerror.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
        valor1 = Mid(FechaMasReciente, 1, 4)
        valor2 = Mid(FechaMasVieja, 1, 4)

        'Primero despliega los años hacia abajo
        ComboBox1.Items.Clear()
        TempAnoInUse = AnoInUse
        ' For newest year 2023 and oldest 2020, the limit is 2019, so 2023, 2022, 2021 and 2020
        ' are added. Index 0 is therefore the most recent year.
        While TempAnoInUse > valor2 - 1
            ComboBox1.Items.Add(TempAnoInUse)
            TempAnoInUse = TempAnoInUse - 1
        End While

        ' A previously chosen AnoDefault overrides the year read from the database. Otherwise the
        ' newest year is selected and remembered as the default.
        If AnoDefault <> "" Then
            ComboBox1.Text = AnoDefault
            AnoInUse = AnoDefault
        Else
            ComboBox1.SelectedIndex = 0
            AnoDefault = ComboBox1.Text
        End If

        answer2 = 11 'Preparar Archivos de datos
        ' The font name and size come from the company settings.
        FontDef = New Font(FilesDef.Compdata.CkFuentes, FilesDef.Compdata.CkPitchs)

    End Sub
    Private Sub Generic_Enter(sender As Object, e As EventArgs) Handles un01.Enter, un02.Enter, un03.Enter,
                                                un04.Enter, un05.Enter, un06.Enter, un07.Enter, un08.Enter

        If FlagStart Then Exit Sub
        'Entro al objeto y selecciona todo

        If TypeOf sender Is UltraNumericEditor Then
            ' Selecting the whole contents makes typed digits replace the current value instead of
            ' being inserted into it.
            CType(sender, UltraNumericEditor).Editor.SelectAll()
        ElseIf TypeOf sender Is UltraCurrencyEditor Then
            CType(sender, UltraCurrencyEditor).Editor.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' sender is used late-bound, so value and text are resolved at run time on whichever editor
    ''' raised the event.
    ''' </summary>
    Private Sub Return_KeyDown(sender As Object, e As KeyEventArgs) Handles un01.KeyDown, un02.KeyDown, un03.KeyDown,
        un04.KeyDown, un05.KeyDown, un06.KeyDown, un07.KeyDown, un08.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete zeroes the field and moves on. Exit Sub keeps the Return and "." checks from
            ' also running for this key.
            sender.value = "0"
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
        ' A field holding only a decimal point is turned into 0, so no half-typed number is left
        ' in it.
        If Trim(sender.text) = "." Then sender.value = 0
        If e.KeyCode = Keys.Return Then
            ' SendKeys queues a Tab, which moves focus to the next control in tab order, the same
            ' as pressing Tab.
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
