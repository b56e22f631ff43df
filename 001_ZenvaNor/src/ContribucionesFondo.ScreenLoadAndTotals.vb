Partial Public Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Private yaCargado As Boolean

    Public Sub New()
        ' The connection string and noLeave are set before InitializeComponent, so both already
        ' hold values when the designer code creates the controls.
        ConnString = Database.GetMariaDBConnString()
        noLeave = True
        InitializeComponent()
        ' ReSize1 can only get its host after InitializeComponent has created it. Its Enabled flag
        ' is switched on at handle creation and off again in the Shown handler.
        ReSize1.HostContainer = Me
        ' Any designer-time entries are dropped, so the list only ever shows what
        ' MostrarEmpleadosSinClasificacion puts in it.
        ListBox1.Items.Clear()
    End Sub
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ' Resizing is on from the moment the window handle exists until the form is first shown,
        ' so it covers only the initial layout.
        ReSize1.Enabled = True

    End Sub

    Private Sub ContribucionesFondo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' ReSize1 is switched off before Panel2, ListBox1 and the two buttons get fixed sizes and
        ' positions, so these hand-set pixel values are not scaled afterwards.
        ReSize1.Enabled = False
        Me.AutoScroll = False
        ' Panel2 is placed at left 700 and top 5 and given a size of 344 by 555. ListBox1 (320 by
        ' 435) and the buttons at y 515 fit inside that area.
        Panel2.Size = New Size(344, 555)
        Panel2.Top = 5
        Panel2.Left = 700

        ListBox1.Size = New Size(320, 435)
        ub8.Location = New Point(190, 515)
        ub9.Location = New Point(20, 515)
    End Sub

    ' Cambia 09/04/2018
    Private Sub _Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Cambio 1/31/2019
        UseForm = "ContribucionesFondo"
        If yaCargado Then
            If ComboBox1.Text <> "" Then Variables.AnoInUse = ComboBox1.Text
            Exit Sub
        End If
        yaCargado = True
        ' FlagStart stays True until LoadInformation finishes. Until then Generic_Enter,
        ' SumPreliminar and SumarNetoActual return at once, so the zeroing in ClearScreen does not
        ' trigger totals or text selection.
        FlagStart = True

        ' Activated runs every time the form regains focus, but the panel is cleared and the saved
        ' options and names are loaded only on the first activation.
        ClearScreen()

        ' Cambio 4/16/12 Datos Especiales para el S.S.
        If Compdata.ssImpDatosEspSS = 0 Then
            ' ssImpDatosEspSS maps 0 to rbE3, 1 to rbE1 and 2 to rbE2; any other value leaves all
            ' three as they were. Setting Checked in code does not raise Click, so these
            ' assignments do not save the settings again.
            rbE3.Checked = True
        End If
        If Compdata.ssImpDatosEspSS = 1 Then
            rbE1.Checked = True
        End If
        If Compdata.ssImpDatosEspSS = 2 Then
            rbE2.Checked = True
        End If

        ' Persona Contacto o Dueno
        If Compdata.ssImpPersCont = 0 Then
            ' ssImpPersCont maps 0 to rbF1 and 1 to rbF2, mirroring the values the rbF1 and rbF2
            ' Click handlers store.
            rbF1.Checked = True
        End If
        If Compdata.ssImpPersCont = 1 Then
            rbF2.Checked = True
        End If

        ' Each field is filled from SysDatos with Trim, so the Enter/Leave pairs below compare
        ' trimmed text against trimmed text. The PTIN instead comes from DatosPrep and is not
        ' trimmed.
        tbPerCont.Text = Trim(SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(SysDatos.sPerPosi)
        mPerPin.Text = Trim(SysDatos.sPerPin)
        tbNumPtin.Text = DatosPrep.EspPTIN ' 04/01/2019
        mTelPCont.Text = Trim(SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(SysDatos.sDuenoTel)
        ' The label shows SysDatos.sNumPatSS after SSFormatP, and the window caption shows
        ' SysDatos.sNombrePat.
        lbNumFed.Text = SSFormatP(SysDatos.sNumPatSS)
        Me.Text = SysDatos.sNombrePat
        ' Carga Default Year, esto da la oportunidad de
        ' programar el Default, diferente a la Fecha Mas Reciente
        ' Default revisar en My Settings
        Timer1.Enabled = True

    End Sub ' Cambio 09/04/2018 30-01-2021
    ''' <summary>
    ''' The timer fires once: it disables itself before calling LoadInformation. Loading therefore
    ''' runs from the message loop after the Activated handler has returned.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' Carga la Fecha 
        LoadInformation()
    End Sub
    ''' <summary>
    ''' Fills ComboBox1 with years from newest down to no earlier than 2021, then selects the saved
    ''' default year if it is listed, or else the newest. At the end it clears FlagStart and answer,
    ''' which turns the summing and selection handlers back on.
    ''' </summary>
    Private Sub LoadInformation()
        ' Kept from before the recent-date lookup, which overwrites Variables.AnoInUse.
        Dim SaveAnoDefault As String
        Dim i As Integer
        ' Hace saver cual Default
        SaveAnoDefault = Variables.AnoInUse

        ' Get Fecha Mas Reciente
        NomProcess.GetAnoMasRecienteYAntiguo()
        ' When the lookup leaves answer at 255, loading stops here. ComboBox1 then keeps its old
        ' items, and FlagStart stays True, so the totals and select-all handlers stay inactive.
        If answer = 255 Then
            Exit Sub
        End If
        ' The first four characters of each date are taken as its year. The newest year becomes
        ' the year in use and the top of the list.
        Variables.AnoInUse = Mid(FechaMasReciente, 1, 4)
        valor1 = Mid(FechaMasReciente, 1, 4)
        valor2 = Mid(FechaMasVieja, 1, 4)

        ComboBox1.Items.Clear() ' Cambio 1/28/2021 02/01/2021
        ' Carga los años
        For i = CInt(Variables.AnoInUse) To Math.Max(CInt(Variables.valor2), 2021) Step -1 ' Change 24/09/2024
            ComboBox1.Items.Add(i)
        Next

        ' The saved default is used only when it is non-empty, 2021 or later, and one of the
        ' listed years. For example, a default of "2022" with the list above is selected and
        ' becomes the year in use.
        If Variables.AnoDefault <> "" AndAlso Val(Variables.AnoDefault) >= 2021 AndAlso ComboBox1.Items.Contains(CInt(Variables.AnoDefault)) Then ' 24/09/2024
            ComboBox1.Text = Variables.AnoDefault
            Variables.AnoInUse = Variables.AnoDefault
        ElseIf ComboBox1.Items.Count > 0 Then ' Si no hay valor, selecciona el 0
            ' Index 0 is the newest year, because the list was built counting down. It is written
            ' back as the new default, so the next load finds it in the list.
            ComboBox1.SelectedIndex = 0 ' Cambio 02/01/2021
            ' La fecha default es la primera en la lista, la mas reciente
            Variables.AnoDefault = ComboBox1.Text
            Variables.AnoInUse = ComboBox1.Text
        End If


        ' Pitch and Font
        PrintForms.FontDef = New Drawing.Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
        Me.Cursor = Cursors.Default
        Variables.FlagStart = False
        ' answer is reset so a 156 left by earlier processing no longer blocks SumPreliminar and
        ' SumarNetoActual.
        answer = 0

    End Sub ' Cambio 09/04/2018
    Private Sub ReconstruirMessage()
        ' MsgId selects which message ErrMsgDialog shows. The dialog is modal, so the form is
        ' disposed only after the user closes it.
        MsgId = "ReconstruirFaltanTotales"
        ErrMsgDialog.ShowDialog()

        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Zeroes every numeric editor and empties every TextBox and MaskedTextBox that sits directly
    ''' in Panel1. Controls nested in containers inside Panel1 are not reached by this loop, which
    ''' is why the Clave and Grupo editors are set by name.
    ''' </summary>
    Private Sub ClearScreen()
        Dim ctl As Control

        For Each ctl In Panel1.Controls
            If TypeOf ctl Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
                CType(ctl, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 0
            End If
            If TypeOf ctl Is TextBox Then
                CType(ctl, TextBox).Text = ""
            End If
            If TypeOf ctl Is MaskedTextBox Then
                CType(ctl, MaskedTextBox).Text = ""
            End If
        Next
        ' Cambio 02-02-2024
        unClave01.Value = -1
        unClave02.Value = -1
        unClave03.Value = -1
        unClave04.Value = -1
        unClave05.Value = -1
        unClave06.Value = -1
        unClave07.Value = -1
        unClave08.Value = -1
        unClave09.Value = -1
        unClave10.Value = -1

        unGrupo01.Value = -1
        unGrupo02.Value = -1
        unGrupo03.Value = -1
        unGrupo04.Value = -1
        unGrupo05.Value = -1
        unGrupo06.Value = -1
        unGrupo07.Value = -1
        unGrupo08.Value = -1
        unGrupo09.Value = -1
        unGrupo10.Value = -1

    End Sub

    ''' <summary>
    ''' Each entry is a string array, and the list shows its first two elements joined by "  |  ".
    ''' An array with fewer than two elements throws IndexOutOfRangeException.
    ''' </summary>
    Private Sub MostrarEmpleadosSinClasificacion(ByVal empleados As List(Of String()))
        ListBox1.Items.Clear()
        For Each emp As String() In empleados
            ListBox1.Items.Add(emp(0) & "  |  " & emp(1))
        Next
        ' Panel2 appears only when there is at least one entry, and is brought to the front so it
        ' covers the controls it overlaps at left 700.
        Panel2.Visible = ListBox1.Items.Count > 0
        If Panel2.Visible Then Panel2.BringToFront()

    End Sub

    ''' <summary>
    ''' Selecting all the text on focus lets the user overwrite a value by typing. This is skipped
    ''' while FlagStart is set, during loading.
    ''' </summary>
    Private Sub Generic_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles un06.Enter, un23.Enter, un05.Enter, un10.Enter, un04.Enter,
         un09.Enter, un03.Enter, un08.Enter, un02.Enter, un07.Enter, un01.Enter, Clasif01.Enter, tbTipo.Enter, Clasif10.Enter, Clasif07.Enter,
         Clasif09.Enter, Clasif06.Enter, Clasif08.Enter, Clasif05.Enter, Clasif04.Enter, Clasif03.Enter, Clasif02.Enter, un24.Enter, tbDism03.Enter,
         tbDism02.Enter, tbDism01.Enter, mZipP.Enter, tbFonOfic.Enter, tbPaisP.Enter, tbMunP.Enter, tbDir.Enter, tbCanV8.Enter, tbCanC8.Enter,
         tb10D01.Enter, un25.Enter, tb12Nom01.Enter, tbNat9.Enter, m10Zip01.Enter, tb10Pais01.Enter, tb10Mun01.Enter, un15.Enter, un14.Enter,
         un19.Enter, un13.Enter, un18.Enter, un12.Enter, un17.Enter, un11.Enter, un16.Enter, un20.Enter, m10Tel01.Enter, m10Tel10.Enter,
         m10Tel05.Enter, m10Tel09.Enter, m10Tel04.Enter, m10Tel07.Enter, m10Tel02.Enter, m10Tel08.Enter, m10Tel03.Enter, m10Tel06.Enter,
         m10Zip10.Enter, m10Zip05.Enter, m10Zip09.Enter, m10Zip04.Enter, m10Zip07.Enter, m10Zip02.Enter, m10Zip08.Enter, m10Zip03.Enter,
         m10Zip06.Enter, tb10Pais10.Enter, tb10Pais05.Enter, tb10Pais09.Enter, tb10Pais04.Enter, tb10Pais07.Enter, tb10Pais02.Enter,
         tb10Pais08.Enter, tb10Pais03.Enter, tb10Pais06.Enter, tb10Mun10.Enter, tb10Mun05.Enter, tb10Mun09.Enter, tb10Mun04.Enter,
         tb10Mun07.Enter, tb10Mun02.Enter, tb10Mun08.Enter, tb10Mun03.Enter, tb10Mun06.Enter, tb10D10.Enter, tb10D05.Enter, tb10D09.Enter,
         tb10D04.Enter, tb10D07.Enter, tb10D02.Enter, tb10D08.Enter, tb10D03.Enter, tb10D06.Enter, tb11Cue01.Enter, tb11Cuc01.Enter,
         tb11Loc01.Enter, un26.Enter, tb12Clav05.Enter, tb12Clav04.Enter, tb12Clav02.Enter, tb12Clav03.Enter, tb12Clav01.Enter,
         tb12Grup05.Enter, tb12Grup04.Enter, tb12Grup02.Enter, tb12Grup03.Enter, tb12Grup01.Enter, tb12Pues05.Enter, tb12Pues04.Enter,
         tb12Pues02.Enter, tb12Pues03.Enter, tb12Pues01.Enter, tb12Nom05.Enter, tb12Nom04.Enter, tb12Nom02.Enter, tb12Nom03.Enter,
         tb11Cue03.Enter, tb11Cue02.Enter, tb11Cuc03.Enter, tb11Cuc02.Enter, tb11Loc03.Enter, tb11Loc02.Enter, un28.Enter, un27.Enter,
         un33.Enter, un32.Enter, un30.Enter, un31.Enter, un29.Enter, tb13DA05.Enter, tb13DA04.Enter, tb13DA02.Enter, tb13DA03.Enter,
         tb13DA01.Enter, tb13Clas05.Enter, tb13Clas04.Enter, tb13Clas02.Enter, tb13Clas03.Enter, tb13Clas01.Enter, m13Fec05.Enter,
         m13Fec04.Enter, m13Fec03.Enter, m13Fec02.Enter, m13Fec01.Enter, mZipLib.Enter, tb13Lib01.Enter, tb13LIb02.Enter, tb13LIb04.Enter,
         tb13LIb03.Enter, unGrupo01.Enter, unGrupo07.Enter, unClave07.Enter, unGrupo08.Enter, unClave08.Enter, unGrupo10.Enter,
         unClave10.Enter, unGrupo04.Enter, unClave04.Enter, unGrupo06.Enter, unClave06.Enter, unGrupo09.Enter, unClave09.Enter,
         unGrupo03.Enter, unClave03.Enter, unGrupo05.Enter, unClave05.Enter, unGrupo02.Enter, unClave02.Enter, unClave01.Enter,
         un34.Enter, un35.Enter, tbDism04.Enter, tb10Dir10.Enter, tb10Dir05.Enter, tb10Dir09.Enter, tb10Dir04.Enter, tb10Dir07.Enter,
         tb10Dir02.Enter, tb10Dir08.Enter, tb10Dir03.Enter, tb10Dir06.Enter, tb10Dir01.Enter, mLibFax.Enter, mLibVoz.Enter, mNumPol.Enter,
         mNumCont.Enter, unEmp01.Enter, unEmp07.Enter, unEmp08.Enter, unEmp10.Enter, unEmp04.Enter, unEmp06.Enter, unEmp09.Enter,
         unEmp03.Enter, unEmp05.Enter, unEmp02.Enter, unEmpTot.Enter

        ' FlagStart is True from Activated until LoadInformation completes.
        If Variables.FlagStart = True Then
            Exit Sub
        End If

        ' For the numeric editors, the selection is made on the inner Editor, not on the control
        ' itself.
        If TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
            CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)?.Editor.SelectAll()
        End If
        If TypeOf sender Is TextBox Then
            CType(sender, TextBox)?.SelectAll()
        End If
        If TypeOf sender Is MaskedTextBox Then
            CType(sender, MaskedTextBox)?.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The handled controls are the un numeric editors. sender.text is resolved late-bound at run
    ''' time.
    ''' </summary>
    Private Sub Return_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles un06.KeyDown, un23.KeyDown, un05.KeyDown,
                un10.KeyDown, un04.KeyDown, un09.KeyDown, un03.KeyDown, un08.KeyDown, un02.KeyDown, un07.KeyDown, un01.KeyDown, un24.KeyDown,
                un25.KeyDown, un15.KeyDown, un14.KeyDown, un19.KeyDown, un13.KeyDown, un18.KeyDown, un12.KeyDown, un17.KeyDown, un11.KeyDown,
                un16.KeyDown, un20.KeyDown, un26.KeyDown, un28.KeyDown, un27.KeyDown, un33.KeyDown, un32.KeyDown, un30.KeyDown, un31.KeyDown,
                un29.KeyDown, un34.KeyDown, un35.KeyDown

        ' A lone "." is replaced with "0" so the editor holds a number. This check runs on every
        ' key press, not only Enter.
        If Trim(sender.text) = "." Then
            sender.text = "0"
        End If

        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control in tab order, as Tab would.
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub Return_KeydownOther(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbTipo.KeyDown, tbDism03.KeyDown,
            tbDism02.KeyDown, tbDism01.KeyDown, tbFonOfic.KeyDown, tbMunP.KeyDown, tbDir.KeyDown, tbCanV8.KeyDown, tbCanC8.KeyDown, tb10D01.KeyDown,
            tb12Nom01.KeyDown, tbNat9.KeyDown, m10Zip01.KeyDown, tb10Pais01.KeyDown, tb10Mun01.KeyDown, m10Tel01.KeyDown, m10Tel10.KeyDown,
            m10Tel05.KeyDown, m10Tel09.KeyDown, m10Tel04.KeyDown, m10Tel07.KeyDown, m10Tel02.KeyDown, m10Tel08.KeyDown, m10Tel03.KeyDown,
            m10Tel06.KeyDown, m10Zip10.KeyDown, m10Zip05.KeyDown, m10Zip09.KeyDown, m10Zip04.KeyDown, m10Zip07.KeyDown, m10Zip02.KeyDown,
            m10Zip08.KeyDown, m10Zip03.KeyDown, m10Zip06.KeyDown, tb10Pais10.KeyDown, tb10Pais05.KeyDown, tb10Pais09.KeyDown, tb10Pais04.KeyDown,
            tb10Pais07.KeyDown, tb10Pais02.KeyDown, tb10Pais08.KeyDown, tb10Pais03.KeyDown, tb10Pais06.KeyDown, tb10Mun10.KeyDown,
            tb10Mun05.KeyDown, tb10Mun09.KeyDown, tb10Mun04.KeyDown, tb10Mun07.KeyDown, tb10Mun02.KeyDown, tb10Mun08.KeyDown, tb10Mun03.KeyDown,
            tb10Mun06.KeyDown, tb10D10.KeyDown, tb10D05.KeyDown, tb10D09.KeyDown, tb10D04.KeyDown, tb10D07.KeyDown, tb10D02.KeyDown,
            tb10D08.KeyDown, tb10D03.KeyDown, tb10D06.KeyDown, tb11Cue01.KeyDown, tb11Cuc01.KeyDown, tb11Loc01.KeyDown, tb12Clav05.KeyDown,
            tb12Clav04.KeyDown, tb12Clav02.KeyDown, tb12Clav03.KeyDown, tb12Clav01.KeyDown, tb12Grup05.KeyDown, tb12Grup04.KeyDown,
            tb12Grup02.KeyDown, tb12Grup03.KeyDown, tb12Grup01.KeyDown, tb12Pues05.KeyDown, tb12Pues04.KeyDown, tb12Pues02.KeyDown,
            tb12Pues03.KeyDown, tb12Pues01.KeyDown, tb12Nom05.KeyDown, tb12Nom04.KeyDown, tb12Nom02.KeyDown, tb12Nom03.KeyDown,
            tb11Cue03.KeyDown, tb11Cue02.KeyDown, tb11Cuc03.KeyDown, tb11Cuc02.KeyDown, tb11Loc03.KeyDown, tb11Loc02.KeyDown, tb13DA05.KeyDown,
            tb13DA04.KeyDown, tb13DA02.KeyDown, tb13DA03.KeyDown, tb13DA01.KeyDown, tb13Clas05.KeyDown, tb13Clas04.KeyDown, tb13Clas02.KeyDown,
            tb13Clas03.KeyDown, tb13Clas01.KeyDown, m13Fec05.KeyDown, m13Fec04.KeyDown, m13Fec03.KeyDown, m13Fec02.KeyDown, m13Fec01.KeyDown,
            mZipLib.KeyDown, tb13Lib01.KeyDown, tb13LIb02.KeyDown, tb13LIb04.KeyDown, tb13LIb03.KeyDown, unGrupo01.KeyDown, unGrupo07.KeyDown,
            unClave07.KeyDown, unGrupo08.KeyDown, unClave08.KeyDown, unGrupo10.KeyDown, unClave10.KeyDown, unGrupo04.KeyDown, unClave04.KeyDown,
            unGrupo06.KeyDown, unClave06.KeyDown, unGrupo09.KeyDown, unClave09.KeyDown, unGrupo03.KeyDown, unClave03.KeyDown, unGrupo05.KeyDown,
            unClave05.KeyDown, unGrupo02.KeyDown, unClave02.KeyDown, unClave01.KeyDown, tbDism04.KeyDown, tb10Dir10.KeyDown, tb10Dir05.KeyDown,
            tb10Dir09.KeyDown, tb10Dir04.KeyDown, tb10Dir07.KeyDown, tb10Dir02.KeyDown, tb10Dir08.KeyDown, tb10Dir03.KeyDown, tb10Dir06.KeyDown,
            tb10Dir01.KeyDown, mLibFax.KeyDown, mLibVoz.KeyDown, unEmp01.KeyDown, unEmp07.KeyDown, unEmp08.KeyDown, unEmp10.KeyDown,
            unEmp04.KeyDown, unEmp06.KeyDown, unEmp09.KeyDown, unEmp03.KeyDown, unEmp05.KeyDown, unEmp02.KeyDown, unEmpTot.KeyDown
        ' Unlike Return_KeyDown, a lone "." is cleared to empty here, and because of the ElseIf an
        ' Enter on that same keystroke does not move focus.
        If Trim(sender.text) = "." Then
            sender.text = ""
        ElseIf e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub SumPreliminar(ByVal sender As Object, ByVal e As EventArgs) Handles un15.ValueChanged, un14.ValueChanged, un19.ValueChanged,
                un13.ValueChanged, un18.ValueChanged, un12.ValueChanged, un17.ValueChanged, un11.ValueChanged, un16.ValueChanged, un20.ValueChanged

        ' Nothing is summed while loading (FlagStart) or while answer is 156, so values being
        ' loaded do not overwrite un34 and un35.
        If FlagStart Or answer = 156 Then ' Cambio 4/24/2017 Just in case, was loosing Deducciones
            Exit Sub
        End If
        SumarNetoActualYPreliminar()
    End Sub
    ''' <summary>
    ''' Both totals are recomputed whichever group changed. A total is written only when it is
    ''' positive, so a sum of zero or below leaves un34 or un35 with its previous value rather than
    ''' clearing it.
    ''' </summary>
    Private Sub SumarNetoActualYPreliminar()
        ' For example, un01 = 100, un02 = 50 and the others 0 give TNeto = 150, which goes to
        ' un34.
        TNeto = un01.Value + un02.Value + un03.Value + un04.Value +
                un05.Value + un06.Value + un07.Value + un08.Value +
                un09.Value + un10.Value
        If TNeto > 0 Then
            un34.Value = TNeto
        End If

        ' TNeto is reused for the second group: un11 through un20 are summed into un35 under the
        ' same positive-only rule.
        TNeto = un11.Value + un12.Value + un13.Value + un14.Value +
                un15.Value + un16.Value + un17.Value + un18.Value +
                un19.Value + un20.Value
        If TNeto > 0 Then
            un35.Value = TNeto
        End If

    End Sub
    ''' <summary>
    ''' The un01 to un10 editors feed the un34 total; SumPreliminar handles un11 to un20 for un35.
    ''' Both call the same routine, which recalculates both totals.
    ''' </summary>
    Private Sub SumarNetoActual(ByVal sender As Object, ByVal e As EventArgs) Handles un06.ValueChanged, un05.ValueChanged, un10.ValueChanged,
                un04.ValueChanged, un09.ValueChanged, un03.ValueChanged, un08.ValueChanged, un02.ValueChanged, un07.ValueChanged, un01.ValueChanged

        If FlagStart Or answer = 156 Then ' Cambio 4/24/2017 Just in case, was loosing Deducciones
            Exit Sub
        End If
        SumarNetoActualYPreliminar()

    End Sub

    ' Cambio 4/16/12
    Private Sub rbF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbF1.Click
        ' Each radio button writes its code into Compdata and saves Compdata to XML right away, so
        ' the choice is still there the next time Activated restores the buttons.
        Compdata.ssImpPersCont = 0
        FilesDef.CompdataXmlSaveNormal()
    End Sub
    Private Sub rbF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbF2.Click
        Compdata.ssImpPersCont = 1
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE1.Click
        ' These codes, 1 for rbE1, 2 for rbE2 and 0 for rbE3, are the ones Activated reads back to
        ' check the matching button.
        Compdata.ssImpDatosEspSS = 1
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbE2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE2.Click
        Compdata.ssImpDatosEspSS = 2
        CompdataXmlSaveNormal()
    End Sub
    Private Sub rbE3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE3.Click
        Compdata.ssImpDatosEspSS = 0
        CompdataXmlSaveNormal()

    End Sub

    Private Sub tbPerCont_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbPerCont.Enter
        ' The text on entry is remembered only when it is not blank. If the field is blank,
        ' ActualValor1 keeps whatever value it held before.
        If Trim(tbPerCont.Text) <> "" Then
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub
    Private Sub tbPerCont_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbPerCont.Leave
        ' The contact details are saved only when the trimmed text differs from the value seen on
        ' entry. For example, entering "A" and leaving with "A " saves nothing, while leaving with
        ' "AB" saves and makes "AB" the new baseline. After a failed save the next Leave saves again.
        If Trim(tbPerCont.Text) <> ActualValor1 Or ContactoPendiente Then
            SavePersonaContacto()
            ' The baseline is updated after the save, so leaving the field again without editing
            ' it does not save a second time.
            ActualValor1 = Trim(tbPerCont.Text)
        End If
    End Sub
    Private Sub tbPerPos_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbPerPos.Enter
        ' This is the same enter-and-compare pattern, using ActualValor3 for the position field.
        If Trim(tbPerPos.Text) <> "" Then
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub
    Private Sub tbPerPos_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbPerPos.Leave
        If Trim(tbPerPos.Text) <> ActualValor3 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor3 = Trim(tbPerPos.Text)
        End If
    End Sub
    Private Sub mTelPCont_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles mTelPCont.Enter
        ' The phone field uses ActualValor5. Its comparison uses the control's Text value after
        ' Trim.
        If Trim(mTelPCont.Text) <> "" Then
            ActualValor5 = Trim(mTelPCont.Text)
        End If
    End Sub
    Private Sub mTelPCont_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles mTelPCont.Leave
        If Trim(mTelPCont.Text) <> ActualValor5 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor5 = Trim(mTelPCont.Text)

        End If
    End Sub


    Private Sub mPerpin_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles mPerPin.Enter
        ' The PIN field uses ActualValor8 with the same save-on-change rule.
        If Trim(mPerPin.Text) <> "" Then
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub
    Private Sub mPerpin_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles mPerPin.Leave
        If Trim(mPerPin.Text) <> ActualValor8 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor8 = Trim(mPerPin.Text)
        End If
    End Sub

    ''' <summary>
    ''' The owner name field also calls SavePersonaContacto when it changes, so one save routine
    ''' covers both contact and owner fields. Its baseline is ActualValor2.
    ''' </summary>
    Private Sub tbDuenoRep_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbDuenoRep.Enter
        If Trim(tbDuenoRep.Text) <> "" Then
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub
    Private Sub tbDuenoRep_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbDuenoRep.Leave
        If Trim(tbDuenoRep.Text) <> ActualValor2 Or ContactoPendiente Then
            SavePersonaContacto()
            ActualValor2 = Trim(tbDuenoRep.Text)
        End If
    End Sub

End Class
