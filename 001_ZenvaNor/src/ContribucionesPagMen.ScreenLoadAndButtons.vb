Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    Private PantallaCargada As Boolean

    ''' <summary>
    ''' Maximizes the window once its handle exists and enables ReSize1.
    ''' </summary>
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
        Me.WindowState = FormWindowState.Maximized 'presentation when screen starts
    End Sub

    ''' <summary>
    ''' Runs on every activation, but wipes the entry lines and loads the years only on the first;
    ''' a later return keeps the lines and only takes back the shown year into the shared
    ''' AnoInUse, which other screens change. FlagStart stays True until Timer1_Tick finishes,
    ''' which keeps Generic_Enter and ComboBox1_SelectedValueChanged from reacting while the year
    ''' list is built.
    ''' </summary>
    Private Sub _Activated(sender As Object, e As EventArgs) Handles Me.Activated
        UseForm = "ContribucionesPM"
        If PantallaCargada Then
            If ComboBox1.Text <> "" Then AnoInUse = ComboBox1.Text
            Exit Sub
        End If
        PantallaCargada = True
        FlagStart = True

        ClearScreen() 'cuando se pilla una opcion
        Me.Timer1.Enabled = True 'se usa para poner un valor inicial
    End Sub

    ''' <summary>
    ''' KeyPreview lets the form see key presses before the focused control.
    ''' </summary>
    Private Sub _Load(sender As Object, e As EventArgs) Handles Me.Load
        KeyPreview = True
        FlagStart = False
    End Sub

    ''' <summary>
    ''' The timer switches itself off first, so the load runs once, and only after the activation
    ''' handler has returned.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        LoadInformation() 'fill the info of the screen
        FlagStart = False
        Exit Sub
    End Sub

    Private Sub LoadInformation()

        Me.Text = SysDatos.sNombrePat
        GetAnoMasReciente() 'load the years of the payments
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Fecha_Enter(sender As Object, e As EventArgs) Handles mFec01.Enter, mFec02.Enter, mFec03.Enter, mFec04.Enter,
        mFec05.Enter, mFec06.Enter, mFec07.Enter, mFec08.Enter, mFec09.Enter, mFec10.Enter,
        mFec11.Enter, mFec12.Enter, mFec13.Enter, mFec14.Enter, mFec15.Enter, mFec16.Enter
        CurValue = sender.Text
    End Sub
    ''' <summary>
    ''' Fills the year list from the newest stored date down to the oldest, using the first four
    ''' characters of each. Example: if those prefixes are five apart, the loop adds six entries,
    ''' newest first.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        GetAnoMasRecienteYAntiguo()
        ' On either exit the combo keeps whatever it held before.
        If answer = 255 OrElse FechaMasReciente = "" Then Exit Sub 'error or table empty
        valor1 = Mid(FechaMasReciente, 1, 4)
        valor2 = Mid(FechaMasVieja, 1, 4)
        AnoInUse = valor1
        ComboBox1.Items.Clear()
        For i = CInt(valor1) To CInt(valor2) Step -1
            ComboBox1.Items.Add(String.Concat(i.ToString())) 'populate the box of years
        Next
        ' AnoDefault survives reloads, so the year the user last picked is selected again;
        ' otherwise index 0, the newest year, is used. Setting Text or SelectedIndex here raises
        ' SelectedValueChanged, which returns at once because FlagStart is still True on this
        ' path.
        If AnoDefault <> "" AndAlso ComboBox1.Items.Contains(AnoDefault) Then
            ComboBox1.Text = AnoDefault
            AnoInUse = AnoDefault
        Else
            ComboBox1.SelectedIndex = 0 ' if no year in use
            AnoDefault = ComboBox1.Text
            AnoInUse = AnoDefault
        End If
    End Sub
    ''' <summary>
    ''' Selecting the whole number on entry makes typing replace it rather than append to it.
    ''' </summary>
    Private Sub Generic_Enter(sender As Object, e As EventArgs) Handles un01.Enter, un02.Enter, un03.Enter, un04.Enter, un05.Enter, un06.Enter, un07.Enter, un08.Enter, un09.Enter, un10.Enter, un11.Enter, un12.Enter, un13.Enter, un14.Enter, un15.Enter, un16.Enter
        If FlagStart Then Exit Sub
        If TypeOf sender Is UltraNumericEditor Then
            CType(sender, UltraNumericEditor)?.Editor.SelectAll() 'is a number make easier
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Delete zeroes the field and moves on. A field holding only "." is turned into 0. Enter
    ''' behaves like Tab.
    ''' </summary>
    Private Sub Return_KeyDown(sender As Object, e As KeyEventArgs) Handles un01.KeyDown, un02.KeyDown, un03.KeyDown, un04.KeyDown, un05.KeyDown, un06.KeyDown, un07.KeyDown, un08.KeyDown, un09.KeyDown, un10.KeyDown, un11.KeyDown, un12.KeyDown, un13.KeyDown, un14.KeyDown, un15.KeyDown, un16.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            sender.value = "0" 'set the value to zero
            SendKeys.Send("{TAB}") 'jump to next field
            Exit Sub
        End If
        If Trim(sender.text) = "." Then sender.value = 0
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Numeric editors go to 0 and text boxes, masked boxes and combos are emptied, except
    ''' ComboBox1, so the chosen year stays. Resetting Flg means later close or clear actions no
    ''' longer warn about changes.
    ''' </summary>
    Private Sub ClearScreen()
        Dim ctl As Control
        For Each c As Object In Panel1.Controls
            ctl = CType(c, Control)
            If TypeOf ctl Is UltraNumericEditor Then c.Value = 0
            If TypeOf ctl Is ComboBox Then
                If c.Name = "ComboBox1" Then Continue For 'no clear screen the year
            End If
            If TypeOf ctl Is ComboBox Then c.Text = ""
            If TypeOf ctl Is MaskedTextBox Then c.Text = ""
            If TypeOf ctl Is TextBox Then c.Text = ""
        Next
        Flg = False
    End Sub
    ''' <summary>
    ''' Asks for confirmation before deleting; answer 1 is the refusal. After DeleteAllOfSayTrim the
    ''' lines are cleared and ResetRbx runs, with focus returned to the first date.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        If un17.Value = 0 Then 'there is no data in screen
            mFec01.Focus()
            Exit Sub
        End If
        MsgId = "SeguroBorrarPagos"
        ErrMsgDialog.ShowDialog()
        If answer = 1 Then 'no
            mFec01.Focus()
            Exit Sub
        End If

        DeleteAllOfSayTrim()
        ClearScreen()
        ResetRbx()
        mFec01.Focus()
    End Sub

    ''' <summary>
    ''' Warns only when Flg is set; answer 1 keeps the form open.
    ''' </summary>
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click

        If Flg Then
            MsgId = "hizocambiosPagos"
            ErrMsgDialog.ShowDialog()
            If answer = 1 Then Exit Sub
        End If

        ' The parent is held in a local before Dispose so MostrarPantallaPrincipal can still be
        ' called on it afterward.
        Dim mdiObj = DirectCast(Me.MdiParent, MdiMain)
        Me.Dispose()
        mdiObj.MostrarPantallaPrincipal()
        Exit Sub
    End Sub

    ''' <summary>
    ''' When Flg is set, VerifyDataInLines leaves its result in answer. Only 117 triggers the
    ''' prompt, and answer 0 there cancels the clear.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        If Flg Then
            VerifyDataInLines()
            If answer = 117 Then
                MsgId = "SalirHayData"
                ErrMsgDialog.ShowDialog()
                If answer = 0 Then Exit Sub
            End If
        End If
        ClearScreen()
        ResetRbx()
    End Sub

    ''' <summary>
    ''' VerificarParaSalvar reports through answer. 117 shows PagosNoSalvados, 118 or above stops
    ''' without a message here, and any lower value counts as saved.
    ''' </summary>
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        If un17.Value = 0 Then 'there is no data in screen
            mFec01.Focus()
            Exit Sub
        End If

        VerificarParaSalvar()

        If answer = 117 Then 'there are paychecks not paid
            MsgId = "PagosNoSalvados"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If answer >= 118 Then
            Exit Sub
        End If
        MsgId = "PagosSalvados"
        ErrMsgDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Leaving the last entry field sends focus back to un01, so tabbing cycles through the sixteen
    ''' fields.
    ''' </summary>
    Private Sub un16_Leave(sender As Object, e As EventArgs) Handles un16.Leave
        un01.Focus()
    End Sub

    ''' <summary>
    ''' Changing the year discards the current lines. It also stores the new year in AnoDefault, so
    ''' the next opening reselects it.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        If FlagStart Then Exit Sub
        ClearScreen() 'reset the screen
        ResetRbx() 'reset the controls in the screen
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        mFec01.Focus()
    End Sub

End Class
